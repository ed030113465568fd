<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAluminiumShapes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstProperty = New System.Windows.Forms.ListBox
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-4, 24)
        Me.Panel1.Size = New System.Drawing.Size(256, 2)
        Me.lstProperty.Location = New System.Drawing.Point(0, 28)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-6, 74)
        Me.Panel2.Size = New System.Drawing.Size(254, 3)
        Me.lblval0.Location = New System.Drawing.Point(2, 78)
        Me.lblval0.Size = New System.Drawing.Size(146, 26)
        Me.lblval1.Location = New System.Drawing.Point(2, 106)
        Me.lblval1.Size = New System.Drawing.Size(146, 22)
        Me.lblval2.Location = New System.Drawing.Point(2, 128)
        Me.lblval2.Size = New System.Drawing.Size(146, 22)
        Me.lblval3.Location = New System.Drawing.Point(2, 152)
        Me.lblval3.Size = New System.Drawing.Size(146, 22)
        Me.lblval4.Location = New System.Drawing.Point(2, 176)
        Me.lblval4.Size = New System.Drawing.Size(146, 22)
        Me.lblval5.Location = New System.Drawing.Point(2, 200)
        Me.lblval5.Size = New System.Drawing.Size(146, 22)
        Me.lblval6.Location = New System.Drawing.Point(2, 224)
        Me.lblval6.Size = New System.Drawing.Size(146, 22)
        Me.lblval7.Location = New System.Drawing.Point(2, 248)
        Me.lblval7.Size = New System.Drawing.Size(146, 22)
        Me.cboval0.Location = New System.Drawing.Point(152, 80)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        Me.cboval1.Location = New System.Drawing.Point(152, 104)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        Me.cboval2.Location = New System.Drawing.Point(152, 128)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        Me.cboval3.Location = New System.Drawing.Point(152, 152)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        Me.cboval4.Location = New System.Drawing.Point(152, 176)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        Me.cboval5.Location = New System.Drawing.Point(152, 200)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        Me.cboval6.Location = New System.Drawing.Point(152, 224)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        Me.cboval7.Location = New System.Drawing.Point(152, 248)
        Me.cboval7.Size = New System.Drawing.Size(88, 22)
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblTitle.Size = New System.Drawing.Size(236, 20)
        Me.lblTitle.Text = "Aluminium Shapes"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmAluminiumShapes
        '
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
        Me.Controls.Add(Me.lstProperty)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Text = "Aluminum Shapes - EngCalc"

    End Sub
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents lblval1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblval2 As System.Windows.Forms.Label
    Friend WithEvents lblval3 As System.Windows.Forms.Label
    Friend WithEvents lblval4 As System.Windows.Forms.Label
    Friend WithEvents lblval5 As System.Windows.Forms.Label
    Friend WithEvents lblval6 As System.Windows.Forms.Label
    Friend WithEvents lblval7 As System.Windows.Forms.Label
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox

End Class
