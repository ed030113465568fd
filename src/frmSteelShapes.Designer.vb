Partial Class frmSteelShapes
#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblVal5 As System.Windows.Forms.Label
    Friend WithEvents lblVal6 As System.Windows.Forms.Label
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVal0 As System.Windows.Forms.Label
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVal7 As System.Windows.Forms.Label
    Friend WithEvents lblVal4 As System.Windows.Forms.Label
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents lblVal1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVal3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVal2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lstProperty = New System.Windows.Forms.ListBox
        Me.cboval7 = New System.Windows.Forms.ComboBox
        Me.cboval6 = New System.Windows.Forms.ComboBox
        Me.cboval5 = New System.Windows.Forms.ComboBox
        Me.cboval4 = New System.Windows.Forms.ComboBox
        Me.cboval3 = New System.Windows.Forms.ComboBox
        Me.cboval2 = New System.Windows.Forms.ComboBox
        Me.cboval1 = New System.Windows.Forms.ComboBox
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.lblVal6 = New System.Windows.Forms.Label
        Me.lblVal5 = New System.Windows.Forms.Label
        Me.lblVal2 = New System.Windows.Forms.Label
        Me.lblVal1 = New System.Windows.Forms.Label
        Me.lblVal7 = New System.Windows.Forms.Label
        Me.lblVal4 = New System.Windows.Forms.Label
        Me.lblVal3 = New System.Windows.Forms.Label
        Me.lblVal0 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        '
        'lstProperty
        '
        Me.lstProperty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lstProperty.Location = New System.Drawing.Point(0, 24)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(150, 242)
        Me.cboval7.Size = New System.Drawing.Size(88, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(150, 216)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(150, 192)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(150, 168)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(150, 144)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(150, 120)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(150, 96)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(150, 72)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'lblVal6
        '
        Me.lblVal6.Location = New System.Drawing.Point(2, 218)
        Me.lblVal6.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal5
        '
        Me.lblVal5.Location = New System.Drawing.Point(2, 194)
        Me.lblVal5.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal2
        '
        Me.lblVal2.Location = New System.Drawing.Point(2, 122)
        Me.lblVal2.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal1
        '
        Me.lblVal1.Location = New System.Drawing.Point(2, 98)
        Me.lblVal1.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal7
        '
        Me.lblVal7.Location = New System.Drawing.Point(2, 244)
        Me.lblVal7.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal4
        '
        Me.lblVal4.Location = New System.Drawing.Point(2, 170)
        Me.lblVal4.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal3
        '
        Me.lblVal3.Location = New System.Drawing.Point(2, 146)
        Me.lblVal3.Size = New System.Drawing.Size(142, 16)
        '
        'lblVal0
        '
        Me.lblVal0.Location = New System.Drawing.Point(2, 74)
        Me.lblVal0.Size = New System.Drawing.Size(142, 16)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-10, 68)
        Me.Panel2.Size = New System.Drawing.Size(406, 3)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-6, 22)
        Me.Panel1.Size = New System.Drawing.Size(378, 3)
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(-2, 2)
        Me.lblTitle.Size = New System.Drawing.Size(254, 20)
        Me.lblTitle.Text = "Steel Shapes"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmSteelShapes
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cboval7)
        Me.Controls.Add(Me.cboval6)
        Me.Controls.Add(Me.cboval5)
        Me.Controls.Add(Me.cboval4)
        Me.Controls.Add(Me.cboval3)
        Me.Controls.Add(Me.cboval2)
        Me.Controls.Add(Me.cboval1)
        Me.Controls.Add(Me.cboval0)
        Me.Controls.Add(Me.lblVal6)
        Me.Controls.Add(Me.lblVal5)
        Me.Controls.Add(Me.lblVal2)
        Me.Controls.Add(Me.lblVal1)
        Me.Controls.Add(Me.lstProperty)
        Me.Controls.Add(Me.lblVal7)
        Me.Controls.Add(Me.lblVal4)
        Me.Controls.Add(Me.lblVal3)
        Me.Controls.Add(Me.lblVal0)
        Me.Text = "Steel Shapes - EngCalc"

    End Sub

#End Region


End Class
