Partial Class frmNemaStarterSize
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval8 As System.Windows.Forms.ComboBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboval0 = New System.Windows.Forms.ComboBox()
        Me.cboval1 = New System.Windows.Forms.ComboBox()
        Me.cboval2 = New System.Windows.Forms.ComboBox()
        Me.cboval3 = New System.Windows.Forms.ComboBox()
        Me.cboval4 = New System.Windows.Forms.ComboBox()
        Me.cboval5 = New System.Windows.Forms.ComboBox()
        Me.cboval6 = New System.Windows.Forms.ComboBox()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboval7 = New System.Windows.Forms.ComboBox()
        Me.cboval8 = New System.Windows.Forms.ComboBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Size = New System.Drawing.Size(240, 20)
        Me.Label1.Text = "Nema Starter Sizes for AC Motors"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(148, 24)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(148, 48)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(148, 72)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(148, 96)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(148, 120)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(148, 144)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(148, 168)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        '
        'lbl0
        '
        Me.lbl0.Location = New System.Drawing.Point(8, 24)
        Me.lbl0.Size = New System.Drawing.Size(122, 20)
        Me.lbl0.Text = "HP"
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(8, 48)
        Me.lbl1.Size = New System.Drawing.Size(122, 20)
        Me.lbl1.Text = "115/1/60"
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(8, 72)
        Me.lbl2.Size = New System.Drawing.Size(122, 20)
        Me.lbl2.Text = "230/1/60"
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(8, 96)
        Me.lbl3.Size = New System.Drawing.Size(122, 20)
        Me.lbl3.Text = "230/3/60"
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(8, 120)
        Me.lbl4.Size = New System.Drawing.Size(122, 20)
        Me.lbl4.Text = "380/3/60"
        '
        'lbl5
        '
        Me.lbl5.Location = New System.Drawing.Point(8, 144)
        Me.lbl5.Size = New System.Drawing.Size(122, 20)
        Me.lbl5.Text = "460/3/60"
        '
        'lbl6
        '
        Me.lbl6.Location = New System.Drawing.Point(8, 168)
        Me.lbl6.Size = New System.Drawing.Size(122, 20)
        Me.lbl6.Text = "575/3/60"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 206)
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.Visible = False
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(142, 200)
        Me.cboval7.Visible = False
        '
        'cboval8
        '
        Me.cboval8.Location = New System.Drawing.Point(128, 236)
        Me.cboval8.Visible = False
        '
        'frmNemaStarterSize
        '
        Me.Controls.Add(Me.cboval8)
        Me.Controls.Add(Me.cboval7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.cboval6)
        Me.Controls.Add(Me.cboval5)
        Me.Controls.Add(Me.cboval4)
        Me.Controls.Add(Me.cboval3)
        Me.Controls.Add(Me.cboval2)
        Me.Controls.Add(Me.cboval1)
        Me.Controls.Add(Me.cboval0)
        Me.Controls.Add(Me.Label1)
        Me.Menu = Me.MainMenu1
        Me.Text = "Nema Starter Sizes for AC Motors  - EngCalc"

    End Sub

#End Region
End Class
