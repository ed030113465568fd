Partial Class frmMotorAmpRatingTable
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents lblval1 As System.Windows.Forms.Label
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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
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
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitle.Size = New System.Drawing.Size(248, 22)
        Me.lblTitle.Text = "Motor Ampere Rating Table"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-16, 28)
        Me.Panel1.Size = New System.Drawing.Size(272, 2)
        '
        'lblval0
        '
        Me.lblval0.Location = New System.Drawing.Point(2, 34)
        Me.lblval0.Size = New System.Drawing.Size(142, 20)
        Me.lblval0.Text = "HP"
        '
        'lblval1
        '
        Me.lblval1.Location = New System.Drawing.Point(2, 62)
        Me.lblval1.Size = New System.Drawing.Size(142, 20)
        Me.lblval1.Text = "RPM"
        '
        'lblval2
        '
        Me.lblval2.Location = New System.Drawing.Point(2, 94)
        Me.lblval2.Size = New System.Drawing.Size(142, 20)
        Me.lblval2.Text = "Single Phase 115 V"
        '
        'lblval3
        '
        Me.lblval3.Location = New System.Drawing.Point(2, 124)
        Me.lblval3.Size = New System.Drawing.Size(142, 20)
        Me.lblval3.Text = "Single Phase 230 V"
        '
        'lblval4
        '
        Me.lblval4.Location = New System.Drawing.Point(2, 154)
        Me.lblval4.Size = New System.Drawing.Size(142, 28)
        Me.lblval4.Text = "Three Phase 200 V 208 V"
        '
        'lblval5
        '
        Me.lblval5.Location = New System.Drawing.Point(2, 186)
        Me.lblval5.Size = New System.Drawing.Size(142, 28)
        Me.lblval5.Text = "Three Phase 220 V 230 V"
        '
        'lblval6
        '
        Me.lblval6.Location = New System.Drawing.Point(2, 216)
        Me.lblval6.Size = New System.Drawing.Size(142, 26)
        Me.lblval6.Text = "Three Phase 440 V 460 V"
        '
        'lblval7
        '
        Me.lblval7.Location = New System.Drawing.Point(2, 248)
        Me.lblval7.Size = New System.Drawing.Size(142, 20)
        Me.lblval7.Text = "Three Phase 480" & ChrW(160) & "V"
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(150, 34)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(150, 62)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(150, 92)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(150, 122)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(150, 154)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(150, 186)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(150, 216)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(150, 246)
        Me.cboval7.Size = New System.Drawing.Size(88, 22)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Help"
        '
        'frmMotorAmpRatingTable
        '
        Me.ClientSize = New System.Drawing.Size(240, 272)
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
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Text = "Motor Ampere Rating Table - EngCalc"

    End Sub

End Class
