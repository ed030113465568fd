''' <summary>
''' About box opened from the main screen's Help menu: the program's name and version, and OK to
''' close it.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label1 holds the name and version text that the Help menu test checks.
    ''' </summary>
    Friend WithEvents Label1 As New System.Windows.Forms.Label
    Friend WithEvents cmdOK As New System.Windows.Forms.Button

    ''' <summary>
    ''' Lays the two controls out by hand: the label across the top and OK below it, both as wide as
    ''' the 240-pixel client area.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 20)
        Me.Label1.Size = New System.Drawing.Size(240, 40)
        Me.Label1.Text = "EngCalc Lite v 1.1" & ControlChars.CrLf & "CYVELOR Technologies"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(0, 80)
        Me.cmdOK.Size = New System.Drawing.Size(240, 24)
        Me.cmdOK.Text = "OK"
        Me.ClientSize = New System.Drawing.Size(240, 110)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdOK)
        Me.Text = "About - EngCalc"
    End Sub

    ''' <summary>
    ''' OK only closes the box and sets no result.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
