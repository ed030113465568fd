Partial Public Class FrmSteelShape
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents lblval1 As System.Windows.Forms.Label
    Friend WithEvents lblval2 As System.Windows.Forms.Label
    Friend WithEvents lblval3 As System.Windows.Forms.Label
    Friend WithEvents lblval4 As System.Windows.Forms.Label
    Friend WithEvents lblval5 As System.Windows.Forms.Label
    Friend WithEvents lblval6 As System.Windows.Forms.Label
    Friend WithEvents lblval7 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstProperty = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblval0 = New System.Windows.Forms.Label
        Me.lblval1 = New System.Windows.Forms.Label
        Me.lblval2 = New System.Windows.Forms.Label
        Me.lblval3 = New System.Windows.Forms.Label
        Me.lblval4 = New System.Windows.Forms.Label
        Me.lblval5 = New System.Windows.Forms.Label
        Me.lblval6 = New System.Windows.Forms.Label
        Me.lblval7 = New System.Windows.Forms.Label
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.cboval1 = New System.Windows.Forms.ComboBox
        Me.cboval2 = New System.Windows.Forms.ComboBox
        Me.cboval3 = New System.Windows.Forms.ComboBox
        Me.cboval4 = New System.Windows.Forms.ComboBox
        Me.cboval5 = New System.Windows.Forms.ComboBox
        Me.cboval6 = New System.Windows.Forms.ComboBox
        Me.cboval7 = New System.Windows.Forms.ComboBox
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 2)
        Me.Label1.Size = New System.Drawing.Size(240, 24)
        Me.Label1.Text = "Steel  Shapes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstProperty
        '
        Me.lstProperty.Location = New System.Drawing.Point(0, 28)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Size = New System.Drawing.Size(312, 3)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 72)
        Me.Panel2.Size = New System.Drawing.Size(258, 3)
        '
        'lblval0
        '
        Me.lblval0.Location = New System.Drawing.Point(2, 84)
        Me.lblval0.Size = New System.Drawing.Size(142, 16)
        '
        'lblval1
        '
        Me.lblval1.Location = New System.Drawing.Point(2, 110)
        Me.lblval1.Size = New System.Drawing.Size(142, 16)
        '
        'lblval2
        '
        Me.lblval2.Location = New System.Drawing.Point(2, 136)
        Me.lblval2.Size = New System.Drawing.Size(142, 16)
        '
        'lblval3
        '
        Me.lblval3.Location = New System.Drawing.Point(2, 162)
        Me.lblval3.Size = New System.Drawing.Size(142, 16)
        '
        'lblval4
        '
        Me.lblval4.Location = New System.Drawing.Point(2, 188)
        Me.lblval4.Size = New System.Drawing.Size(142, 16)
        '
        'lblval5
        '
        Me.lblval5.Location = New System.Drawing.Point(2, 214)
        Me.lblval5.Size = New System.Drawing.Size(142, 16)
        '
        'lblval6
        '
        Me.lblval6.Location = New System.Drawing.Point(2, 240)
        Me.lblval6.Size = New System.Drawing.Size(142, 16)
        '
        'lblval7
        '
        Me.lblval7.Location = New System.Drawing.Point(2, 266)
        Me.lblval7.Size = New System.Drawing.Size(142, 16)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(150, 82)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(150, 108)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(150, 134)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(150, 160)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(150, 186)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(150, 212)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(150, 238)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(150, 264)
        Me.cboval7.Size = New System.Drawing.Size(88, 22)
        '
        'FrmSteelShape
        '
        Me.ClientSize = New System.Drawing.Size(240, 293)
        Me.Controls.Add(Me.cboval7)
        Me.Controls.Add(Me.cboval6)
        Me.Controls.Add(Me.cboval5)
        Me.Controls.Add(Me.cboval4)
        Me.Controls.Add(Me.cboval3)
        Me.Controls.Add(Me.cboval2)
        Me.Controls.Add(Me.cboval1)
        Me.Controls.Add(Me.cboval0)
        Me.Controls.Add(Me.lblval7)
        Me.Controls.Add(Me.lblval6)
        Me.Controls.Add(Me.lblval5)
        Me.Controls.Add(Me.lblval4)
        Me.Controls.Add(Me.lblval3)
        Me.Controls.Add(Me.lblval2)
        Me.Controls.Add(Me.lblval1)
        Me.Controls.Add(Me.lblval0)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lstProperty)
        Me.Controls.Add(Me.Label1)
        Me.Text = "Steel Shapes - EngCalc"

    End Sub

End Class
