Partial Class frmNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents rbutGroup As System.Windows.Forms.RadioButton
    Friend WithEvents rButProperty As System.Windows.Forms.RadioButton
    Friend WithEvents rbutUnit As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbProperty As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitValue As System.Windows.Forms.TextBox
    Friend WithEvents cbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmdNumPad1 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad2 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad3 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad4 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad5 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad6 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad7 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad8 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad9 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPad0 As System.Windows.Forms.Button
    Friend WithEvents cmdNumPadDot As System.Windows.Forms.Button
    Friend WithEvents cmdBackspc As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.rbutGroup = New System.Windows.Forms.RadioButton
        Me.rButProperty = New System.Windows.Forms.RadioButton
        Me.rbutUnit = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbProperty = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUnitValue = New System.Windows.Forms.TextBox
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
        Me.cmdBackspc = New System.Windows.Forms.Button
        Me.cbUnit = New System.Windows.Forms.ComboBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        '
        'rbutGroup
        '
        Me.rbutGroup.Enabled = False
        Me.rbutGroup.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.rbutGroup.Location = New System.Drawing.Point(38, 2)
        Me.rbutGroup.Size = New System.Drawing.Size(52, 20)
        Me.rbutGroup.Text = "Group"
        Me.rbutGroup.Visible = False
        '
        'rButProperty
        '
        Me.rButProperty.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.rButProperty.Location = New System.Drawing.Point(36, 2)
        Me.rButProperty.Size = New System.Drawing.Size(66, 20)
        Me.rButProperty.Text = "Property"
        '
        'rbutUnit
        '
        Me.rbutUnit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.rbutUnit.Location = New System.Drawing.Point(142, 2)
        Me.rbutUnit.Size = New System.Drawing.Size(42, 20)
        Me.rbutUnit.Text = "Unit"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-14, 24)
        Me.Panel1.Size = New System.Drawing.Size(268, 3)
        '
        'cbProperty
        '
        Me.cbProperty.Location = New System.Drawing.Point(0, 30)
        Me.cbProperty.Size = New System.Drawing.Size(240, 22)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(2, 56)
        Me.Label5.Size = New System.Drawing.Size(236, 20)
        Me.Label5.Text = " Unit Name"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(0, 80)
        Me.txtValue.Multiline = True
        Me.txtValue.Size = New System.Drawing.Size(240, 32)
        Me.txtValue.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(2, 120)
        Me.Label1.Size = New System.Drawing.Size(56, 20)
        Me.Label1.Text = "Base Unit"
        '
        'txtUnitValue
        '
        Me.txtUnitValue.Location = New System.Drawing.Point(62, 118)
        Me.txtUnitValue.Size = New System.Drawing.Size(178, 22)
        Me.txtUnitValue.Text = ""
        '
        'cmdNumPad1
        '
        Me.cmdNumPad1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad1.Location = New System.Drawing.Point(4, 152)
        Me.cmdNumPad1.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad1.Text = "1"
        '
        'cmdNumPad2
        '
        Me.cmdNumPad2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad2.Location = New System.Drawing.Point(22, 152)
        Me.cmdNumPad2.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad2.Text = "2"
        '
        'cmdNumPad3
        '
        Me.cmdNumPad3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad3.Location = New System.Drawing.Point(40, 152)
        Me.cmdNumPad3.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad3.Text = "3"
        '
        'cmdNumPad4
        '
        Me.cmdNumPad4.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad4.Location = New System.Drawing.Point(58, 152)
        Me.cmdNumPad4.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad4.Text = "4"
        '
        'cmdNumPad5
        '
        Me.cmdNumPad5.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad5.Location = New System.Drawing.Point(76, 152)
        Me.cmdNumPad5.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad5.Text = "5"
        '
        'cmdNumPad6
        '
        Me.cmdNumPad6.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad6.Location = New System.Drawing.Point(94, 152)
        Me.cmdNumPad6.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad6.Text = "6"
        '
        'cmdNumPad7
        '
        Me.cmdNumPad7.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad7.Location = New System.Drawing.Point(112, 152)
        Me.cmdNumPad7.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad7.Text = "7"
        '
        'cmdNumPad8
        '
        Me.cmdNumPad8.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad8.Location = New System.Drawing.Point(130, 152)
        Me.cmdNumPad8.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad8.Text = "8"
        '
        'cmdNumPad9
        '
        Me.cmdNumPad9.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad9.Location = New System.Drawing.Point(148, 152)
        Me.cmdNumPad9.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad9.Text = "9"
        '
        'cmdNumPad0
        '
        Me.cmdNumPad0.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad0.Location = New System.Drawing.Point(166, 152)
        Me.cmdNumPad0.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPad0.Text = "0"
        '
        'cmdNumPadDot
        '
        Me.cmdNumPadDot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPadDot.Location = New System.Drawing.Point(184, 152)
        Me.cmdNumPadDot.Size = New System.Drawing.Size(16, 20)
        Me.cmdNumPadDot.Text = "."
        '
        'cmdBackspc
        '
        Me.cmdBackspc.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold)
        Me.cmdBackspc.Location = New System.Drawing.Point(202, 152)
        Me.cmdBackspc.Size = New System.Drawing.Size(32, 20)
        Me.cmdBackspc.Text = "<-"
        '
        'cbUnit
        '
        Me.cbUnit.Location = New System.Drawing.Point(0, 184)
        Me.cbUnit.Size = New System.Drawing.Size(240, 22)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Add"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Help"
        '
        'frmNew
        '
        Me.Controls.Add(Me.cbUnit)
        Me.Controls.Add(Me.cmdBackspc)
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
        Me.Controls.Add(Me.txtUnitValue)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbProperty)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rbutUnit)
        Me.Controls.Add(Me.rButProperty)
        Me.Controls.Add(Me.rbutGroup)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Menu = Me.MainMenu1
        Me.Text = "New Values"

    End Sub
End Class
