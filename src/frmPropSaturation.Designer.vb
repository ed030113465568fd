Partial Public Class frmPropSaturation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents lblVal0 As System.Windows.Forms.Label
    Friend WithEvents lblVal1 As System.Windows.Forms.Label
    Friend WithEvents lblVal2 As System.Windows.Forms.Label
    Friend WithEvents lblVal3 As System.Windows.Forms.Label
    Friend WithEvents lblVal4 As System.Windows.Forms.Label
    Friend WithEvents lblVal5 As System.Windows.Forms.Label
    Friend WithEvents lblVal6 As System.Windows.Forms.Label
    Friend WithEvents lblVal7 As System.Windows.Forms.Label
    Friend WithEvents cbval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbval7 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lstProperty = New System.Windows.Forms.ListBox
        Me.lblVal0 = New System.Windows.Forms.Label
        Me.lblVal1 = New System.Windows.Forms.Label
        Me.lblVal2 = New System.Windows.Forms.Label
        Me.lblVal3 = New System.Windows.Forms.Label
        Me.lblVal4 = New System.Windows.Forms.Label
        Me.lblVal5 = New System.Windows.Forms.Label
        Me.lblVal6 = New System.Windows.Forms.Label
        Me.lblVal7 = New System.Windows.Forms.Label
        Me.cbval0 = New System.Windows.Forms.ComboBox
        Me.cbval1 = New System.Windows.Forms.ComboBox
        Me.cbval2 = New System.Windows.Forms.ComboBox
        Me.cbval3 = New System.Windows.Forms.ComboBox
        Me.cbval4 = New System.Windows.Forms.ComboBox
        Me.cbval5 = New System.Windows.Forms.ComboBox
        Me.cbval6 = New System.Windows.Forms.ComboBox
        Me.cbval7 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Size = New System.Drawing.Size(240, 20)
        Me.lblTitle.Text = "Saturation Properties"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstProperty
        '
        Me.lstProperty.Location = New System.Drawing.Point(0, 24)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        '
        'lblVal0
        '
        Me.lblVal0.Location = New System.Drawing.Point(0, 74)
        Me.lblVal0.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal1
        '
        Me.lblVal1.Location = New System.Drawing.Point(0, 98)
        Me.lblVal1.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal2
        '
        Me.lblVal2.Location = New System.Drawing.Point(0, 122)
        Me.lblVal2.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal3
        '
        Me.lblVal3.Location = New System.Drawing.Point(0, 146)
        Me.lblVal3.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal4
        '
        Me.lblVal4.Location = New System.Drawing.Point(0, 172)
        Me.lblVal4.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal5
        '
        Me.lblVal5.Location = New System.Drawing.Point(0, 196)
        Me.lblVal5.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal6
        '
        Me.lblVal6.Location = New System.Drawing.Point(0, 220)
        Me.lblVal6.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal7
        '
        Me.lblVal7.Location = New System.Drawing.Point(0, 244)
        Me.lblVal7.Size = New System.Drawing.Size(144, 16)
        '
        'cbval0
        '
        Me.cbval0.Location = New System.Drawing.Point(150, 72)
        Me.cbval0.Size = New System.Drawing.Size(90, 22)
        '
        'cbval1
        '
        Me.cbval1.Location = New System.Drawing.Point(150, 96)
        Me.cbval1.Size = New System.Drawing.Size(90, 22)
        '
        'cbval2
        '
        Me.cbval2.Location = New System.Drawing.Point(150, 120)
        Me.cbval2.Size = New System.Drawing.Size(90, 22)
        '
        'cbval3
        '
        Me.cbval3.Location = New System.Drawing.Point(150, 144)
        Me.cbval3.Size = New System.Drawing.Size(90, 22)
        '
        'cbval4
        '
        Me.cbval4.Location = New System.Drawing.Point(150, 168)
        Me.cbval4.Size = New System.Drawing.Size(90, 22)
        '
        'cbval5
        '
        Me.cbval5.Location = New System.Drawing.Point(150, 192)
        Me.cbval5.Size = New System.Drawing.Size(90, 22)
        '
        'cbval6
        '
        Me.cbval6.Location = New System.Drawing.Point(150, 216)
        Me.cbval6.Size = New System.Drawing.Size(90, 22)
        '
        'cbval7
        '
        Me.cbval7.Location = New System.Drawing.Point(150, 240)
        Me.cbval7.Size = New System.Drawing.Size(90, 22)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-36, 68)
        Me.Panel1.Size = New System.Drawing.Size(322, 3)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-20, 20)
        Me.Panel2.Size = New System.Drawing.Size(320, 3)
        '
        'frmPropSaturation
        '
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbval7)
        Me.Controls.Add(Me.cbval6)
        Me.Controls.Add(Me.cbval5)
        Me.Controls.Add(Me.cbval4)
        Me.Controls.Add(Me.cbval3)
        Me.Controls.Add(Me.cbval2)
        Me.Controls.Add(Me.cbval1)
        Me.Controls.Add(Me.cbval0)
        Me.Controls.Add(Me.lblVal7)
        Me.Controls.Add(Me.lblVal6)
        Me.Controls.Add(Me.lblVal5)
        Me.Controls.Add(Me.lblVal4)
        Me.Controls.Add(Me.lblVal3)
        Me.Controls.Add(Me.lblVal2)
        Me.Controls.Add(Me.lblVal1)
        Me.Controls.Add(Me.lblVal0)
        Me.Controls.Add(Me.lstProperty)
        Me.Controls.Add(Me.lblTitle)
        Me.Text = "Saturation Properties  - EngCalc"

    End Sub

End Class
