Partial Public Class frmSolarRadiation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents cbo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents cbo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo6 As System.Windows.Forms.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl1 = New System.Windows.Forms.Label
        Me.cbo1 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.lbl6 = New System.Windows.Forms.Label
        Me.cbo2 = New System.Windows.Forms.ComboBox
        Me.cbo3 = New System.Windows.Forms.ComboBox
        Me.cbo4 = New System.Windows.Forms.ComboBox
        Me.cbo5 = New System.Windows.Forms.ComboBox
        Me.cbo6 = New System.Windows.Forms.ComboBox
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Size = New System.Drawing.Size(240, 20)
        Me.lblTitle.Text = "Solar Radiation"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-34, 18)
        Me.Panel1.Size = New System.Drawing.Size(296, 3)
        '
        'lbl1
        '
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl1.Location = New System.Drawing.Point(0, 36)
        Me.lbl1.Size = New System.Drawing.Size(150, 20)
        Me.lbl1.Text = "City , State"
        '
        'cbo1
        '
        Me.cbo1.Location = New System.Drawing.Point(152, 36)
        Me.cbo1.Size = New System.Drawing.Size(88, 22)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-8, 70)
        Me.Panel2.Size = New System.Drawing.Size(258, 3)
        '
        'lbl2
        '
        Me.lbl2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(2, 78)
        Me.lbl2.Size = New System.Drawing.Size(150, 28)
        Me.lbl2.Text = "Latitude  "
        '
        'lbl3
        '
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl3.Location = New System.Drawing.Point(2, 112)
        Me.lbl3.Size = New System.Drawing.Size(150, 28)
        Me.lbl3.Text = "Longitude   "
        '
        'lbl4
        '
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl4.Location = New System.Drawing.Point(2, 146)
        Me.lbl4.Size = New System.Drawing.Size(150, 28)
        Me.lbl4.Text = "Global Horizontal(Wh/m2/day)  "
        '
        'lbl5
        '
        Me.lbl5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl5.Location = New System.Drawing.Point(2, 184)
        Me.lbl5.Size = New System.Drawing.Size(150, 28)
        Me.lbl5.Text = "Direct Normal(Wh/m2/day)"
        '
        'lbl6
        '
        Me.lbl6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lbl6.Location = New System.Drawing.Point(2, 214)
        Me.lbl6.Size = New System.Drawing.Size(150, 28)
        Me.lbl6.Text = "Diffuse Horizontal (Wh/m2/day)  "
        '
        'cbo2
        '
        Me.cbo2.Location = New System.Drawing.Point(152, 80)
        Me.cbo2.Size = New System.Drawing.Size(88, 22)
        '
        'cbo3
        '
        Me.cbo3.Location = New System.Drawing.Point(152, 114)
        Me.cbo3.Size = New System.Drawing.Size(88, 22)
        '
        'cbo4
        '
        Me.cbo4.Location = New System.Drawing.Point(152, 148)
        Me.cbo4.Size = New System.Drawing.Size(88, 22)
        '
        'cbo5
        '
        Me.cbo5.Location = New System.Drawing.Point(152, 182)
        Me.cbo5.Size = New System.Drawing.Size(88, 22)
        '
        'cbo6
        '
        Me.cbo6.Location = New System.Drawing.Point(152, 216)
        Me.cbo6.Size = New System.Drawing.Size(88, 22)
        '
        'frmSolarRadiation
        '
        Me.ClientSize = New System.Drawing.Size(240, 279)
        Me.Controls.Add(Me.cbo6)
        Me.Controls.Add(Me.cbo5)
        Me.Controls.Add(Me.cbo4)
        Me.Controls.Add(Me.cbo3)
        Me.Controls.Add(Me.cbo2)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cbo1)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Text = "Solar Radiations  - EngCalc"

    End Sub

End Class
