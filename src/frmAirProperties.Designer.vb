Partial Public Class frmAirProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents lblval1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblval4 As System.Windows.Forms.Label
    Friend WithEvents lblval3 As System.Windows.Forms.Label
    Friend WithEvents lblval2 As System.Windows.Forms.Label
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lstProperty = New System.Windows.Forms.ListBox()
        Me.lblval0 = New System.Windows.Forms.Label()
        Me.lblval1 = New System.Windows.Forms.Label()
        Me.lblval2 = New System.Windows.Forms.Label()
        Me.lblval3 = New System.Windows.Forms.Label()
        Me.lblval4 = New System.Windows.Forms.Label()
        Me.cboval0 = New System.Windows.Forms.ComboBox()
        Me.cboval1 = New System.Windows.Forms.ComboBox()
        Me.cboval2 = New System.Windows.Forms.ComboBox()
        Me.cboval3 = New System.Windows.Forms.ComboBox()
        Me.cboval4 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboval5 = New System.Windows.Forms.ComboBox()
        Me.cboval6 = New System.Windows.Forms.ComboBox()
        Me.cboval7 = New System.Windows.Forms.ComboBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(2, 8)
        Me.lblTitle.Size = New System.Drawing.Size(236, 20)
        Me.lblTitle.Text = "Air Properties"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstProperty
        '
        Me.lstProperty.Location = New System.Drawing.Point(0, 44)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        '
        'lblval0
        '
        Me.lblval0.Location = New System.Drawing.Point(2, 100)
        Me.lblval0.Size = New System.Drawing.Size(136, 26)
        '
        'lblval1
        '
        Me.lblval1.Location = New System.Drawing.Point(2, 132)
        Me.lblval1.Size = New System.Drawing.Size(136, 26)
        '
        'lblval2
        '
        Me.lblval2.Location = New System.Drawing.Point(2, 164)
        Me.lblval2.Size = New System.Drawing.Size(136, 26)
        '
        'lblval3
        '
        Me.lblval3.Location = New System.Drawing.Point(2, 196)
        Me.lblval3.Size = New System.Drawing.Size(136, 26)
        '
        'lblval4
        '
        Me.lblval4.Location = New System.Drawing.Point(2, 228)
        Me.lblval4.Size = New System.Drawing.Size(136, 24)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(148, 100)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(148, 132)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(148, 164)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(148, 196)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(148, 228)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-16, 36)
        Me.Panel1.Size = New System.Drawing.Size(270, 3)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-16, 92)
        Me.Panel2.Size = New System.Drawing.Size(310, 3)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 278)
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 304)
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 330)
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.Text = "Label3"
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(122, 278)
        Me.cboval5.Size = New System.Drawing.Size(116, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(122, 304)
        Me.cboval6.Size = New System.Drawing.Size(116, 22)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(122, 330)
        Me.cboval7.Size = New System.Drawing.Size(116, 22)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Close |"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Help"
        '
        'frmAirProperties
        '
        Me.ClientSize = New System.Drawing.Size(240, 254)
        Me.Controls.Add(Me.cboval7)
        Me.Controls.Add(Me.cboval6)
        Me.Controls.Add(Me.cboval5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboval4)
        Me.Controls.Add(Me.cboval3)
        Me.Controls.Add(Me.cboval2)
        Me.Controls.Add(Me.cboval1)
        Me.Controls.Add(Me.cboval0)
        Me.Controls.Add(Me.lblval4)
        Me.Controls.Add(Me.lblval3)
        Me.Controls.Add(Me.lblval2)
        Me.Controls.Add(Me.lblval1)
        Me.Controls.Add(Me.lblval0)
        Me.Controls.Add(Me.lstProperty)
        Me.Controls.Add(Me.lblTitle)
        Me.Menu = Me.MainMenu1
        Me.Text = "Air Properties - EngCalc"

    End Sub

End Class
