Partial Class frmOhmsLaw
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblvalues1 As System.Windows.Forms.Label
    Friend WithEvents lblvalues2 As System.Windows.Forms.Label
    Friend WithEvents lblvalues3 As System.Windows.Forms.Label
    Friend WithEvents lblvalues4 As System.Windows.Forms.Label
    Friend WithEvents txtValues1 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValues4 As System.Windows.Forms.TextBox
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
    Friend WithEvents cmdNumPadC As System.Windows.Forms.Button
    Friend WithEvents timPopupMenu As System.Windows.Forms.Timer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem

    'required by the Windows Form Designer
    'can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblvalues1 = New System.Windows.Forms.Label
        Me.lblvalues2 = New System.Windows.Forms.Label
        Me.lblvalues3 = New System.Windows.Forms.Label
        Me.lblvalues4 = New System.Windows.Forms.Label
        Me.txtValues1 = New System.Windows.Forms.TextBox
        Me.txtValues2 = New System.Windows.Forms.TextBox
        Me.txtValues3 = New System.Windows.Forms.TextBox
        Me.txtValues4 = New System.Windows.Forms.TextBox
        Me.timPopupMenu = New System.Windows.Forms.Timer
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
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Size = New System.Drawing.Size(246, 30)
        Me.lblTitle.Text = "Ohm's Law"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-14, 28)
        Me.Panel1.Size = New System.Drawing.Size(274, 3)
        '
        'lblvalues1
        '
        Me.lblvalues1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvalues1.Location = New System.Drawing.Point(0, 50)
        Me.lblvalues1.Size = New System.Drawing.Size(124, 20)
        Me.lblvalues1.Text = "Voltage (E) ( volts)"
        '
        'lblvalues2
        '
        Me.lblvalues2.Location = New System.Drawing.Point(0, 96)
        Me.lblvalues2.Size = New System.Drawing.Size(124, 20)
        Me.lblvalues2.Text = "Current (I) (amp)"
        '
        'lblvalues3
        '
        Me.lblvalues3.Location = New System.Drawing.Point(0, 142)
        Me.lblvalues3.Size = New System.Drawing.Size(124, 20)
        Me.lblvalues3.Text = "Resistance (R) (ohm)"
        '
        'lblvalues4
        '
        Me.lblvalues4.Location = New System.Drawing.Point(0, 186)
        Me.lblvalues4.Size = New System.Drawing.Size(124, 20)
        Me.lblvalues4.Text = "Power (W) (watt)"
        '
        'txtValues1
        '
        Me.txtValues1.Location = New System.Drawing.Point(146, 48)
        Me.txtValues1.Size = New System.Drawing.Size(88, 22)
        Me.txtValues1.Text = ""
        '
        'txtValues2
        '
        Me.txtValues2.Location = New System.Drawing.Point(146, 94)
        Me.txtValues2.Size = New System.Drawing.Size(88, 22)
        Me.txtValues2.Text = ""
        '
        'txtValues3
        '
        Me.txtValues3.Location = New System.Drawing.Point(146, 140)
        Me.txtValues3.Size = New System.Drawing.Size(88, 22)
        Me.txtValues3.Text = ""
        '
        'txtValues4
        '
        Me.txtValues4.Location = New System.Drawing.Point(144, 184)
        Me.txtValues4.Size = New System.Drawing.Size(88, 22)
        Me.txtValues4.Text = ""
        '
        'cmdNumPad1
        '
        Me.cmdNumPad1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad1.Location = New System.Drawing.Point(0, 230)
        Me.cmdNumPad1.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad1.Text = "1"
        '
        'cmdNumPad2
        '
        Me.cmdNumPad2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad2.Location = New System.Drawing.Point(18, 230)
        Me.cmdNumPad2.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad2.Text = "2"
        '
        'cmdNumPad3
        '
        Me.cmdNumPad3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad3.Location = New System.Drawing.Point(36, 230)
        Me.cmdNumPad3.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad3.Text = "3"
        '
        'cmdNumPad4
        '
        Me.cmdNumPad4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad4.Location = New System.Drawing.Point(54, 230)
        Me.cmdNumPad4.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad4.Text = "4"
        '
        'cmdNumPad5
        '
        Me.cmdNumPad5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad5.Location = New System.Drawing.Point(72, 230)
        Me.cmdNumPad5.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad5.Text = "5"
        '
        'cmdNumPad6
        '
        Me.cmdNumPad6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad6.Location = New System.Drawing.Point(90, 230)
        Me.cmdNumPad6.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad6.Text = "6"
        '
        'cmdNumPad7
        '
        Me.cmdNumPad7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad7.Location = New System.Drawing.Point(108, 230)
        Me.cmdNumPad7.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad7.Text = "7"
        '
        'cmdNumPad8
        '
        Me.cmdNumPad8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad8.Location = New System.Drawing.Point(126, 230)
        Me.cmdNumPad8.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad8.Text = "8"
        '
        'cmdNumPad9
        '
        Me.cmdNumPad9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad9.Location = New System.Drawing.Point(144, 230)
        Me.cmdNumPad9.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad9.Text = "9"
        '
        'cmdNumPad0
        '
        Me.cmdNumPad0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPad0.Location = New System.Drawing.Point(162, 230)
        Me.cmdNumPad0.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPad0.Text = "0"
        '
        'cmdNumPadDot
        '
        Me.cmdNumPadDot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPadDot.Location = New System.Drawing.Point(180, 230)
        Me.cmdNumPadDot.Size = New System.Drawing.Size(17, 20)
        Me.cmdNumPadDot.Text = "."
        '
        'cmdNumPadC
        '
        Me.cmdNumPadC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdNumPadC.Location = New System.Drawing.Point(198, 230)
        Me.cmdNumPadC.Size = New System.Drawing.Size(41, 20)
        Me.cmdNumPadC.Text = "<-"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem4)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Calculate|"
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
        Me.MenuItem4.Text = "Help"
        '
        'frmOhmsLaw
        '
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
        Me.Controls.Add(Me.txtValues4)
        Me.Controls.Add(Me.txtValues3)
        Me.Controls.Add(Me.txtValues2)
        Me.Controls.Add(Me.txtValues1)
        Me.Controls.Add(Me.lblvalues4)
        Me.Controls.Add(Me.lblvalues3)
        Me.Controls.Add(Me.lblvalues2)
        Me.Controls.Add(Me.lblvalues1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Menu = Me.MainMenu1
        Me.Text = "Ohm's Law - EngCalc"

    End Sub
End Class
