Partial Class frmFormulaDisp1
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtValues4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues7 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtValues6 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues5 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtValues3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtValues2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtValues1 As System.Windows.Forms.TextBox
    Friend WithEvents lblValues8 As System.Windows.Forms.Label
    Friend WithEvents lblValues7 As System.Windows.Forms.Label
    Friend WithEvents lblValues6 As System.Windows.Forms.Label
    Friend WithEvents lblValues5 As System.Windows.Forms.Label
    Friend WithEvents lblValues4 As System.Windows.Forms.Label
    Friend WithEvents lblValues2 As System.Windows.Forms.Label
    Friend WithEvents lblValues3 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdNumPadDot As System.Windows.Forms.Button
    Friend WithEvents lblValues1 As System.Windows.Forms.Label
    Friend WithEvents txtValOP1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdNumPadC As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad1 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad2 As System.Windows.Forms.Button
    Friend WithEvents lblValO1 As System.Windows.Forms.Label
    Friend WithEvents cmdNumPad3 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad4 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad5 As System.Windows.Forms.Button
    Friend WithEvents lblValO2 As System.Windows.Forms.Label
    Friend WithEvents cmdNumPad6 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad7 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad8 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad9 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad0 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblValO3 As System.Windows.Forms.Label
    Friend WithEvents txtValOP8 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP7 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues8 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP6 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP5 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValOP2 As System.Windows.Forms.TextBox
    Friend WithEvents lblValO8 As System.Windows.Forms.Label
    Friend WithEvents lblValO7 As System.Windows.Forms.Label
    Friend WithEvents lblValO6 As System.Windows.Forms.Label
    Friend WithEvents lblValO4 As System.Windows.Forms.Label
    Friend WithEvents lblValO5 As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdNumPad1 = New System.Windows.Forms.Button
        Me.cmdNumPad2 = New System.Windows.Forms.Button
        Me.cmdNumPad3 = New System.Windows.Forms.Button
        Me.cmdNumPad4 = New System.Windows.Forms.Button
        Me.cmdNumPad5 = New System.Windows.Forms.Button
        Me.cmdNumPad6 = New System.Windows.Forms.Button
        Me.cmdNumPad7 = New System.Windows.Forms.Button
        Me.cmdNumPad8 = New System.Windows.Forms.Button
        Me.cmdNumPad9 = New System.Windows.Forms.Button
        Me.cmdNumPad0 = New System.Windows.Forms.Button
        Me.cmdNumPadDot = New System.Windows.Forms.Button
        Me.cmdNumPadC = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblValues1 = New System.Windows.Forms.Label
        Me.lblValues3 = New System.Windows.Forms.Label
        Me.lblValues4 = New System.Windows.Forms.Label
        Me.lblValues5 = New System.Windows.Forms.Label
        Me.lblValues6 = New System.Windows.Forms.Label
        Me.lblValues7 = New System.Windows.Forms.Label
        Me.lblValues8 = New System.Windows.Forms.Label
        Me.txtValues1 = New System.Windows.Forms.TextBox
        Me.txtValues2 = New System.Windows.Forms.TextBox
        Me.txtValues3 = New System.Windows.Forms.TextBox
        Me.txtValues5 = New System.Windows.Forms.TextBox
        Me.txtValues6 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtValues7 = New System.Windows.Forms.TextBox
        Me.txtValues4 = New System.Windows.Forms.TextBox
        Me.txtValues8 = New System.Windows.Forms.TextBox
        Me.lblValues2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtValOP8 = New System.Windows.Forms.TextBox
        Me.txtValOP7 = New System.Windows.Forms.TextBox
        Me.txtValOP6 = New System.Windows.Forms.TextBox
        Me.txtValOP5 = New System.Windows.Forms.TextBox
        Me.txtValOP4 = New System.Windows.Forms.TextBox
        Me.txtValOP3 = New System.Windows.Forms.TextBox
        Me.txtValOP2 = New System.Windows.Forms.TextBox
        Me.lblValO8 = New System.Windows.Forms.Label
        Me.lblValO7 = New System.Windows.Forms.Label
        Me.lblValO6 = New System.Windows.Forms.Label
        Me.lblValO5 = New System.Windows.Forms.Label
        Me.lblValO4 = New System.Windows.Forms.Label
        Me.lblValO3 = New System.Windows.Forms.Label
        Me.lblValO2 = New System.Windows.Forms.Label
        Me.lblValO1 = New System.Windows.Forms.Label
        Me.txtValOP1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.TextBox
        '
        'cmdNumPad1
        '
        Me.cmdNumPad1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad1.Location = New System.Drawing.Point(0, 250)
        Me.cmdNumPad1.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad1.Text = "1"
        '
        'cmdNumPad2
        '
        Me.cmdNumPad2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad2.Location = New System.Drawing.Point(18, 250)
        Me.cmdNumPad2.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad2.Text = "2"
        '
        'cmdNumPad3
        '
        Me.cmdNumPad3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad3.Location = New System.Drawing.Point(36, 250)
        Me.cmdNumPad3.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad3.Text = "3"
        '
        'cmdNumPad4
        '
        Me.cmdNumPad4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad4.Location = New System.Drawing.Point(54, 250)
        Me.cmdNumPad4.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad4.Text = "4"
        '
        'cmdNumPad5
        '
        Me.cmdNumPad5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad5.Location = New System.Drawing.Point(72, 250)
        Me.cmdNumPad5.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad5.Text = "5"
        '
        'cmdNumPad6
        '
        Me.cmdNumPad6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad6.Location = New System.Drawing.Point(90, 250)
        Me.cmdNumPad6.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad6.Text = "6"
        '
        'cmdNumPad7
        '
        Me.cmdNumPad7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad7.Location = New System.Drawing.Point(108, 250)
        Me.cmdNumPad7.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad7.Text = "7"
        '
        'cmdNumPad8
        '
        Me.cmdNumPad8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad8.Location = New System.Drawing.Point(126, 250)
        Me.cmdNumPad8.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad8.Text = "8"
        '
        'cmdNumPad9
        '
        Me.cmdNumPad9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad9.Location = New System.Drawing.Point(144, 250)
        Me.cmdNumPad9.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad9.Text = "9"
        '
        'cmdNumPad0
        '
        Me.cmdNumPad0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad0.Location = New System.Drawing.Point(162, 250)
        Me.cmdNumPad0.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad0.Text = "0"
        '
        'cmdNumPadDot
        '
        Me.cmdNumPadDot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPadDot.Location = New System.Drawing.Point(180, 250)
        Me.cmdNumPadDot.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPadDot.Text = "."
        '
        'cmdNumPadC
        '
        Me.cmdNumPadC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPadC.Location = New System.Drawing.Point(198, 250)
        Me.cmdNumPadC.Size = New System.Drawing.Size(50, 20)
        Me.cmdNumPadC.Text = "<-"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-22, 248)
        Me.Panel2.Size = New System.Drawing.Size(312, 2)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(248, 248)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblValues1)
        Me.TabPage1.Controls.Add(Me.lblValues3)
        Me.TabPage1.Controls.Add(Me.lblValues4)
        Me.TabPage1.Controls.Add(Me.lblValues5)
        Me.TabPage1.Controls.Add(Me.lblValues6)
        Me.TabPage1.Controls.Add(Me.lblValues7)
        Me.TabPage1.Controls.Add(Me.lblValues8)
        Me.TabPage1.Controls.Add(Me.txtValues1)
        Me.TabPage1.Controls.Add(Me.txtValues2)
        Me.TabPage1.Controls.Add(Me.txtValues3)
        Me.TabPage1.Controls.Add(Me.txtValues5)
        Me.TabPage1.Controls.Add(Me.txtValues6)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.txtValues7)
        Me.TabPage1.Controls.Add(Me.txtValues4)
        Me.TabPage1.Controls.Add(Me.txtValues8)
        Me.TabPage1.Controls.Add(Me.lblValues2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(240, 221)
        Me.TabPage1.Text = "Inputs"
        '
        'lblValues1
        '
        Me.lblValues1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues1.Location = New System.Drawing.Point(2, 28)
        Me.lblValues1.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues3
        '
        Me.lblValues3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues3.Location = New System.Drawing.Point(2, 80)
        Me.lblValues3.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues4
        '
        Me.lblValues4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues4.Location = New System.Drawing.Point(2, 104)
        Me.lblValues4.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues5
        '
        Me.lblValues5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues5.Location = New System.Drawing.Point(2, 128)
        Me.lblValues5.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues6
        '
        Me.lblValues6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues6.Location = New System.Drawing.Point(2, 152)
        Me.lblValues6.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues7
        '
        Me.lblValues7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues7.Location = New System.Drawing.Point(2, 176)
        Me.lblValues7.Size = New System.Drawing.Size(174, 26)
        '
        'lblValues8
        '
        Me.lblValues8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues8.Location = New System.Drawing.Point(2, 202)
        Me.lblValues8.Size = New System.Drawing.Size(174, 26)
        '
        'txtValues1
        '
        Me.txtValues1.Location = New System.Drawing.Point(182, 28)
        Me.txtValues1.Size = New System.Drawing.Size(58, 22)
        Me.txtValues1.Text = ""
        '
        'txtValues2
        '
        Me.txtValues2.Location = New System.Drawing.Point(182, 52)
        Me.txtValues2.Size = New System.Drawing.Size(58, 22)
        Me.txtValues2.Text = ""
        '
        'txtValues3
        '
        Me.txtValues3.Location = New System.Drawing.Point(182, 76)
        Me.txtValues3.Size = New System.Drawing.Size(58, 22)
        Me.txtValues3.Text = ""
        '
        'txtValues5
        '
        Me.txtValues5.Location = New System.Drawing.Point(182, 124)
        Me.txtValues5.Size = New System.Drawing.Size(58, 22)
        Me.txtValues5.Text = ""
        '
        'txtValues6
        '
        Me.txtValues6.Location = New System.Drawing.Point(182, 148)
        Me.txtValues6.Size = New System.Drawing.Size(58, 22)
        Me.txtValues6.Text = ""
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(-5, 26)
        Me.Panel3.Size = New System.Drawing.Size(252, 3)
        '
        'txtValues7
        '
        Me.txtValues7.Location = New System.Drawing.Point(182, 172)
        Me.txtValues7.Size = New System.Drawing.Size(58, 22)
        Me.txtValues7.Text = ""
        '
        'txtValues4
        '
        Me.txtValues4.Location = New System.Drawing.Point(182, 100)
        Me.txtValues4.Size = New System.Drawing.Size(58, 22)
        Me.txtValues4.Text = ""
        '
        'txtValues8
        '
        Me.txtValues8.Location = New System.Drawing.Point(182, 196)
        Me.txtValues8.Size = New System.Drawing.Size(58, 22)
        Me.txtValues8.Text = ""
        '
        'lblValues2
        '
        Me.lblValues2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValues2.Location = New System.Drawing.Point(2, 54)
        Me.lblValues2.Size = New System.Drawing.Size(174, 26)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblTitle)
        Me.TabPage2.Controls.Add(Me.txtValOP8)
        Me.TabPage2.Controls.Add(Me.txtValOP7)
        Me.TabPage2.Controls.Add(Me.txtValOP6)
        Me.TabPage2.Controls.Add(Me.txtValOP5)
        Me.TabPage2.Controls.Add(Me.txtValOP4)
        Me.TabPage2.Controls.Add(Me.txtValOP3)
        Me.TabPage2.Controls.Add(Me.txtValOP2)
        Me.TabPage2.Controls.Add(Me.lblValO8)
        Me.TabPage2.Controls.Add(Me.lblValO7)
        Me.TabPage2.Controls.Add(Me.lblValO6)
        Me.TabPage2.Controls.Add(Me.lblValO5)
        Me.TabPage2.Controls.Add(Me.lblValO4)
        Me.TabPage2.Controls.Add(Me.lblValO3)
        Me.TabPage2.Controls.Add(Me.lblValO2)
        Me.TabPage2.Controls.Add(Me.lblValO1)
        Me.TabPage2.Controls.Add(Me.txtValOP1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(240, 221)
        Me.TabPage2.Text = "Outputs"
        '
        'txtValOP8
        '
        Me.txtValOP8.Location = New System.Drawing.Point(182, 198)
        Me.txtValOP8.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP8.Text = ""
        '
        'txtValOP7
        '
        Me.txtValOP7.Location = New System.Drawing.Point(182, 174)
        Me.txtValOP7.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP7.Text = ""
        '
        'txtValOP6
        '
        Me.txtValOP6.Location = New System.Drawing.Point(182, 150)
        Me.txtValOP6.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP6.Text = ""
        '
        'txtValOP5
        '
        Me.txtValOP5.Location = New System.Drawing.Point(182, 126)
        Me.txtValOP5.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP5.Text = ""
        '
        'txtValOP4
        '
        Me.txtValOP4.Location = New System.Drawing.Point(182, 102)
        Me.txtValOP4.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP4.Text = ""
        '
        'txtValOP3
        '
        Me.txtValOP3.Location = New System.Drawing.Point(182, 78)
        Me.txtValOP3.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP3.Text = ""
        '
        'txtValOP2
        '
        Me.txtValOP2.Location = New System.Drawing.Point(182, 54)
        Me.txtValOP2.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP2.Text = ""
        '
        'lblValO8
        '
        Me.lblValO8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO8.Location = New System.Drawing.Point(2, 198)
        Me.lblValO8.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO7
        '
        Me.lblValO7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValO7.Location = New System.Drawing.Point(2, 176)
        Me.lblValO7.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO6
        '
        Me.lblValO6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO6.Location = New System.Drawing.Point(2, 152)
        Me.lblValO6.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO5
        '
        Me.lblValO5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO5.Location = New System.Drawing.Point(2, 128)
        Me.lblValO5.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO4
        '
        Me.lblValO4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO4.Location = New System.Drawing.Point(2, 104)
        Me.lblValO4.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO3
        '
        Me.lblValO3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValO3.Location = New System.Drawing.Point(2, 80)
        Me.lblValO3.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO2
        '
        Me.lblValO2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO2.Location = New System.Drawing.Point(2, 54)
        Me.lblValO2.Size = New System.Drawing.Size(174, 26)
        '
        'lblValO1
        '
        Me.lblValO1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblValO1.Location = New System.Drawing.Point(2, 28)
        Me.lblValO1.Size = New System.Drawing.Size(174, 26)
        '
        'txtValOP1
        '
        Me.txtValOP1.Location = New System.Drawing.Point(182, 30)
        Me.txtValOP1.Size = New System.Drawing.Size(58, 22)
        Me.txtValOP1.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-5, 26)
        Me.Panel1.Size = New System.Drawing.Size(252, 3)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem4)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Calc|"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Save|"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "Clear|"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "Convert|"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "Help"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.MaxLength = 30
        Me.Label1.Multiline = True
        Me.Label1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitle.MaxLength = 30
        Me.lblTitle.Multiline = True
        Me.lblTitle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblTitle.Size = New System.Drawing.Size(240, 28)
        Me.lblTitle.Text = ""
        '
        'frmFormulaDisp1
        '
        Me.ClientSize = New System.Drawing.Size(248, 272)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdNumPadC)
        Me.Controls.Add(Me.cmdNumPadDot)
        Me.Controls.Add(Me.cmdNumPad0)
        Me.Controls.Add(Me.cmdNumPad9)
        Me.Controls.Add(Me.cmdNumPad8)
        Me.Controls.Add(Me.cmdNumPad7)
        Me.Controls.Add(Me.cmdNumPad6)
        Me.Controls.Add(Me.cmdNumPad5)
        Me.Controls.Add(Me.cmdNumPad4)
        Me.Controls.Add(Me.cmdNumPad3)
        Me.Controls.Add(Me.cmdNumPad2)
        Me.Controls.Add(Me.cmdNumPad1)
        Me.Menu = Me.MainMenu1
        Me.Text = "Calculator - EngCalc"

    End Sub

End Class
