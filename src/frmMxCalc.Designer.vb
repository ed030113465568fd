Partial Public Class frmMxCalc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtVal As System.Windows.Forms.TextBox
    Friend WithEvents cmdBS As System.Windows.Forms.Button
    Friend WithEvents cmdInfo As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmd10 As System.Windows.Forms.Button
    Friend WithEvents cmd11 As System.Windows.Forms.Button
    Friend WithEvents cmd12 As System.Windows.Forms.Button
    Friend WithEvents cmd13 As System.Windows.Forms.Button
    Friend WithEvents cmd14 As System.Windows.Forms.Button
    Friend WithEvents cmd15 As System.Windows.Forms.Button
    Friend WithEvents cmd16 As System.Windows.Forms.Button
    Friend WithEvents cmd17 As System.Windows.Forms.Button
    Friend WithEvents cmdBracketOpen As System.Windows.Forms.Button
    Friend WithEvents cmdBracketClose As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmd00 As System.Windows.Forms.Button
    Friend WithEvents cmddecimal As System.Windows.Forms.Button
    Friend WithEvents cmdplus As System.Windows.Forms.Button
    Friend WithEvents cmdminus As System.Windows.Forms.Button
    Friend WithEvents cmddivide As System.Windows.Forms.Button
    Friend WithEvents cmdmultiply As System.Windows.Forms.Button
    Friend WithEvents cmdEqualTo As System.Windows.Forms.Button
    Friend WithEvents cmd18 As System.Windows.Forms.Button
    Friend WithEvents cmd20 As System.Windows.Forms.Button
    Friend WithEvents cmd19 As System.Windows.Forms.Button
    Friend WithEvents cmd21 As System.Windows.Forms.Button
    Friend WithEvents cmdPercent As System.Windows.Forms.Button
    Friend WithEvents cmdMemoryCancel As System.Windows.Forms.Button
    Friend WithEvents cmdMemoryRecall As System.Windows.Forms.Button
    Friend WithEvents cmdMemorySet As System.Windows.Forms.Button
    Friend WithEvents cmdMemoryplus As System.Windows.Forms.Button
    Friend WithEvents cmdinverse As System.Windows.Forms.Button
    Friend WithEvents cmdpi As System.Windows.Forms.Button
    Friend WithEvents cmdInfi As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lstinfo As System.Windows.Forms.ListBox
    Friend WithEvents lstBack As System.Windows.Forms.ListBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtVal = New System.Windows.Forms.TextBox
        Me.cmdBS = New System.Windows.Forms.Button
        Me.cmdInfo = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmd10 = New System.Windows.Forms.Button
        Me.cmd11 = New System.Windows.Forms.Button
        Me.cmd12 = New System.Windows.Forms.Button
        Me.cmd13 = New System.Windows.Forms.Button
        Me.cmd14 = New System.Windows.Forms.Button
        Me.cmd15 = New System.Windows.Forms.Button
        Me.cmd16 = New System.Windows.Forms.Button
        Me.cmd17 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdPercent = New System.Windows.Forms.Button
        Me.cmdMemoryCancel = New System.Windows.Forms.Button
        Me.cmdMemoryRecall = New System.Windows.Forms.Button
        Me.cmdMemorySet = New System.Windows.Forms.Button
        Me.cmdMemoryplus = New System.Windows.Forms.Button
        Me.cmdinverse = New System.Windows.Forms.Button
        Me.cmdpi = New System.Windows.Forms.Button
        Me.cmdInfi = New System.Windows.Forms.Button
        Me.cmdBracketOpen = New System.Windows.Forms.Button
        Me.cmdBracketClose = New System.Windows.Forms.Button
        Me.cmd7 = New System.Windows.Forms.Button
        Me.cmd8 = New System.Windows.Forms.Button
        Me.cmd9 = New System.Windows.Forms.Button
        Me.cmd4 = New System.Windows.Forms.Button
        Me.cmd5 = New System.Windows.Forms.Button
        Me.cmd6 = New System.Windows.Forms.Button
        Me.cmd1 = New System.Windows.Forms.Button
        Me.cmd2 = New System.Windows.Forms.Button
        Me.cmd3 = New System.Windows.Forms.Button
        Me.cmd0 = New System.Windows.Forms.Button
        Me.cmd00 = New System.Windows.Forms.Button
        Me.cmddecimal = New System.Windows.Forms.Button
        Me.cmdplus = New System.Windows.Forms.Button
        Me.cmdminus = New System.Windows.Forms.Button
        Me.cmddivide = New System.Windows.Forms.Button
        Me.cmdmultiply = New System.Windows.Forms.Button
        Me.cmdEqualTo = New System.Windows.Forms.Button
        Me.cmd18 = New System.Windows.Forms.Button
        Me.cmd20 = New System.Windows.Forms.Button
        Me.cmd19 = New System.Windows.Forms.Button
        Me.cmd21 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lstinfo = New System.Windows.Forms.ListBox
        Me.lstBack = New System.Windows.Forms.ListBox
        Me.txtVal.Multiline = True
        Me.txtVal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVal.Size = New System.Drawing.Size(192, 54)
        Me.txtVal.Text = ""
        Me.cmdBS.Font = New System.Drawing.Font("Symbol", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdBS.Location = New System.Drawing.Point(192, 0)
        Me.cmdBS.Size = New System.Drawing.Size(48, 26)
        Me.cmdBS.Text = "<-"
        Me.cmdInfo.Location = New System.Drawing.Point(192, 28)
        Me.cmdInfo.Size = New System.Drawing.Size(48, 26)
        Me.cmdInfo.Text = "OK"
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem4)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.Text = "Math|"
        Me.MenuItem2.Text = "Trig|"
        Me.MenuItem3.Text = "Hyp|"
        Me.MenuItem4.Text = "InvHyp|"
        Me.MenuItem5.Text = "Help"
        Me.Option1.Location = New System.Drawing.Point(0, 60)
        Me.Option1.Size = New System.Drawing.Size(70, 20)
        Me.Option1.Text = "Degrees"
        Me.Option2.Location = New System.Drawing.Point(72, 60)
        Me.Option2.Size = New System.Drawing.Size(64, 20)
        Me.Option2.Text = "Radians"
        Me.Option3.Location = New System.Drawing.Point(138, 60)
        Me.Option3.Size = New System.Drawing.Size(54, 20)
        Me.Option3.Text = "Grads"
        Me.cmdClear.Location = New System.Drawing.Point(192, 60)
        Me.cmdClear.Size = New System.Drawing.Size(48, 20)
        Me.cmdClear.Text = "C"
        Me.cmd10.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd10.Location = New System.Drawing.Point(0, 82)
        Me.cmd10.Size = New System.Drawing.Size(40, 22)
        Me.cmd11.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd11.Location = New System.Drawing.Point(40, 82)
        Me.cmd11.Size = New System.Drawing.Size(40, 22)
        Me.cmd11.Text = "aCosH"
        Me.cmd12.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd12.Location = New System.Drawing.Point(80, 82)
        Me.cmd12.Size = New System.Drawing.Size(40, 22)
        Me.cmd13.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd13.Location = New System.Drawing.Point(120, 82)
        Me.cmd13.Size = New System.Drawing.Size(40, 22)
        Me.cmd14.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd14.Location = New System.Drawing.Point(0, 106)
        Me.cmd14.Size = New System.Drawing.Size(40, 22)
        Me.cmd15.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd15.Location = New System.Drawing.Point(40, 106)
        Me.cmd15.Size = New System.Drawing.Size(40, 22)
        Me.cmd15.Text = "aCotH"
        Me.cmd16.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd16.Location = New System.Drawing.Point(80, 106)
        Me.cmd16.Size = New System.Drawing.Size(40, 22)
        Me.cmd16.Text = "Log10"
        Me.cmd17.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd17.Location = New System.Drawing.Point(120, 106)
        Me.cmd17.Size = New System.Drawing.Size(40, 22)
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-16, 128)
        Me.Panel1.Size = New System.Drawing.Size(268, 3)
        Me.cmdPercent.Location = New System.Drawing.Point(0, 132)
        Me.cmdPercent.Size = New System.Drawing.Size(38, 22)
        Me.cmdPercent.Text = "%"
        Me.cmdMemoryCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdMemoryCancel.Location = New System.Drawing.Point(0, 156)
        Me.cmdMemoryCancel.Size = New System.Drawing.Size(38, 26)
        Me.cmdMemoryCancel.Text = "MC"
        Me.cmdMemoryRecall.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdMemoryRecall.Location = New System.Drawing.Point(0, 184)
        Me.cmdMemoryRecall.Size = New System.Drawing.Size(38, 26)
        Me.cmdMemoryRecall.Text = "MR"
        Me.cmdMemorySet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdMemorySet.Location = New System.Drawing.Point(0, 212)
        Me.cmdMemorySet.Size = New System.Drawing.Size(38, 26)
        Me.cmdMemorySet.Text = "MS"
        Me.cmdMemoryplus.Location = New System.Drawing.Point(0, 240)
        Me.cmdMemoryplus.Size = New System.Drawing.Size(38, 26)
        Me.cmdMemoryplus.Text = "M+"
        Me.cmdinverse.Location = New System.Drawing.Point(40, 132)
        Me.cmdinverse.Size = New System.Drawing.Size(38, 22)
        Me.cmdinverse.Text = "1/x"
        Me.cmdpi.Location = New System.Drawing.Point(80, 132)
        Me.cmdpi.Size = New System.Drawing.Size(38, 22)
        Me.cmdpi.Text = "Pi"
        Me.cmdInfi.Location = New System.Drawing.Point(120, 132)
        Me.cmdInfi.Size = New System.Drawing.Size(38, 22)
        Me.cmdInfi.Text = "e"
        Me.cmdBracketOpen.Location = New System.Drawing.Point(160, 132)
        Me.cmdBracketOpen.Size = New System.Drawing.Size(38, 32)
        Me.cmdBracketOpen.Text = "("
        Me.cmdBracketClose.Location = New System.Drawing.Point(200, 132)
        Me.cmdBracketClose.Size = New System.Drawing.Size(38, 32)
        Me.cmdBracketClose.Text = ")"
        Me.cmd7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.Location = New System.Drawing.Point(40, 156)
        Me.cmd7.Size = New System.Drawing.Size(38, 26)
        Me.cmd7.Text = "7"
        Me.cmd8.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.Location = New System.Drawing.Point(80, 156)
        Me.cmd8.Size = New System.Drawing.Size(38, 26)
        Me.cmd8.Text = "8"
        Me.cmd9.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.Location = New System.Drawing.Point(120, 156)
        Me.cmd9.Size = New System.Drawing.Size(38, 26)
        Me.cmd9.Text = "9"
        Me.cmd4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.Location = New System.Drawing.Point(40, 184)
        Me.cmd4.Size = New System.Drawing.Size(38, 26)
        Me.cmd4.Text = "4"
        Me.cmd5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.Location = New System.Drawing.Point(80, 184)
        Me.cmd5.Size = New System.Drawing.Size(38, 26)
        Me.cmd5.Text = "5"
        Me.cmd6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.Location = New System.Drawing.Point(120, 184)
        Me.cmd6.Size = New System.Drawing.Size(38, 26)
        Me.cmd6.Text = "6"
        Me.cmd1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.Location = New System.Drawing.Point(40, 212)
        Me.cmd1.Size = New System.Drawing.Size(38, 26)
        Me.cmd1.Text = "1"
        Me.cmd2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.Location = New System.Drawing.Point(80, 212)
        Me.cmd2.Size = New System.Drawing.Size(38, 26)
        Me.cmd2.Text = "2"
        Me.cmd3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.Location = New System.Drawing.Point(120, 212)
        Me.cmd3.Size = New System.Drawing.Size(38, 26)
        Me.cmd3.Text = "3"
        Me.cmd0.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.Location = New System.Drawing.Point(40, 240)
        Me.cmd0.Size = New System.Drawing.Size(38, 26)
        Me.cmd0.Text = "0"
        Me.cmd00.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmd00.Location = New System.Drawing.Point(80, 240)
        Me.cmd00.Size = New System.Drawing.Size(38, 26)
        Me.cmd00.Text = "00"
        Me.cmddecimal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmddecimal.Location = New System.Drawing.Point(120, 240)
        Me.cmddecimal.Size = New System.Drawing.Size(38, 26)
        Me.cmddecimal.Text = "."
        Me.cmdplus.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmdplus.Location = New System.Drawing.Point(160, 166)
        Me.cmdplus.Size = New System.Drawing.Size(38, 32)
        Me.cmdplus.Text = "+"
        Me.cmdminus.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmdminus.Location = New System.Drawing.Point(200, 166)
        Me.cmdminus.Size = New System.Drawing.Size(38, 32)
        Me.cmdminus.Text = "-"
        Me.cmddivide.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmddivide.Location = New System.Drawing.Point(160, 200)
        Me.cmddivide.Size = New System.Drawing.Size(38, 32)
        Me.cmddivide.Text = "/"
        Me.cmdmultiply.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmdmultiply.Location = New System.Drawing.Point(200, 200)
        Me.cmdmultiply.Size = New System.Drawing.Size(38, 32)
        Me.cmdmultiply.Text = "*"
        Me.cmdEqualTo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.cmdEqualTo.Location = New System.Drawing.Point(160, 234)
        Me.cmdEqualTo.Size = New System.Drawing.Size(78, 32)
        Me.cmdEqualTo.Text = "="
        Me.cmd18.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd18.Location = New System.Drawing.Point(160, 82)
        Me.cmd18.Size = New System.Drawing.Size(40, 22)
        Me.cmd20.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd20.Location = New System.Drawing.Point(160, 106)
        Me.cmd20.Size = New System.Drawing.Size(40, 22)
        Me.cmd19.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd19.Location = New System.Drawing.Point(200, 82)
        Me.cmd19.Size = New System.Drawing.Size(40, 22)
        Me.cmd21.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.cmd21.Location = New System.Drawing.Point(200, 106)
        Me.cmd21.Size = New System.Drawing.Size(40, 22)
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-14, 56)
        Me.Panel2.Size = New System.Drawing.Size(278, 3)
        Me.lstinfo.Location = New System.Drawing.Point(0, 58)
        Me.lstinfo.Size = New System.Drawing.Size(240, 212)
        Me.lstBack.Location = New System.Drawing.Point(128, 270)
        Me.lstBack.Size = New System.Drawing.Size(40, 16)
        Me.Controls.Add(Me.lstBack)
        Me.Controls.Add(Me.lstinfo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmd21)
        Me.Controls.Add(Me.cmd19)
        Me.Controls.Add(Me.cmd20)
        Me.Controls.Add(Me.cmd18)
        Me.Controls.Add(Me.cmdEqualTo)
        Me.Controls.Add(Me.cmdmultiply)
        Me.Controls.Add(Me.cmddivide)
        Me.Controls.Add(Me.cmdminus)
        Me.Controls.Add(Me.cmdplus)
        Me.Controls.Add(Me.cmddecimal)
        Me.Controls.Add(Me.cmd00)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmdBracketClose)
        Me.Controls.Add(Me.cmdBracketOpen)
        Me.Controls.Add(Me.cmdInfi)
        Me.Controls.Add(Me.cmdpi)
        Me.Controls.Add(Me.cmdinverse)
        Me.Controls.Add(Me.cmdMemoryplus)
        Me.Controls.Add(Me.cmdMemorySet)
        Me.Controls.Add(Me.cmdMemoryRecall)
        Me.Controls.Add(Me.cmdMemoryCancel)
        Me.Controls.Add(Me.cmdPercent)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmd17)
        Me.Controls.Add(Me.cmd16)
        Me.Controls.Add(Me.cmd15)
        Me.Controls.Add(Me.cmd14)
        Me.Controls.Add(Me.cmd13)
        Me.Controls.Add(Me.cmd12)
        Me.Controls.Add(Me.cmd11)
        Me.Controls.Add(Me.cmd10)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.Option3)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.cmdInfo)
        Me.Controls.Add(Me.cmdBS)
        Me.Controls.Add(Me.txtVal)
        Me.Font = New System.Drawing.Font("Lucida Console", 20.25!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Text = "MxCalc  -  EngCalc"

    End Sub

End Class
