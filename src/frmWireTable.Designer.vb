Partial Public Class frmWireTable
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVal6 As System.Windows.Forms.Label
    Friend WithEvents lblVal5 As System.Windows.Forms.Label
    Friend WithEvents lblVal2 As System.Windows.Forms.Label
    Friend WithEvents lblVal1 As System.Windows.Forms.Label
    Friend WithEvents lstProperty As System.Windows.Forms.ListBox
    Friend WithEvents lblVal7 As System.Windows.Forms.Label
    Friend WithEvents lblVal4 As System.Windows.Forms.Label
    Friend WithEvents lblVal3 As System.Windows.Forms.Label
    Friend WithEvents lblVal0 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboval7 = New System.Windows.Forms.ComboBox()
        Me.cboval6 = New System.Windows.Forms.ComboBox()
        Me.cboval5 = New System.Windows.Forms.ComboBox()
        Me.cboval4 = New System.Windows.Forms.ComboBox()
        Me.cboval3 = New System.Windows.Forms.ComboBox()
        Me.cboval2 = New System.Windows.Forms.ComboBox()
        Me.cboval1 = New System.Windows.Forms.ComboBox()
        Me.cboval0 = New System.Windows.Forms.ComboBox()
        Me.lblVal6 = New System.Windows.Forms.Label()
        Me.lblVal5 = New System.Windows.Forms.Label()
        Me.lblVal2 = New System.Windows.Forms.Label()
        Me.lblVal1 = New System.Windows.Forms.Label()
        Me.lstProperty = New System.Windows.Forms.ListBox()
        Me.lblVal7 = New System.Windows.Forms.Label()
        Me.lblVal4 = New System.Windows.Forms.Label()
        Me.lblVal3 = New System.Windows.Forms.Label()
        Me.lblVal0 = New System.Windows.Forms.Label()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(-16, 4)
        Me.lblTitle.Size = New System.Drawing.Size(254, 20)
        Me.lblTitle.Text = "Wire Tables"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Size = New System.Drawing.Size(378, 3)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-8, 71)
        Me.Panel2.Size = New System.Drawing.Size(406, 3)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(150, 244)
        Me.cboval7.Size = New System.Drawing.Size(88, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(150, 220)
        Me.cboval6.Size = New System.Drawing.Size(88, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(150, 196)
        Me.cboval5.Size = New System.Drawing.Size(88, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(150, 172)
        Me.cboval4.Size = New System.Drawing.Size(88, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(150, 148)
        Me.cboval3.Size = New System.Drawing.Size(88, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(150, 124)
        Me.cboval2.Size = New System.Drawing.Size(88, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(150, 100)
        Me.cboval1.Size = New System.Drawing.Size(88, 22)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(150, 76)
        Me.cboval0.Size = New System.Drawing.Size(88, 22)
        '
        'lblVal6
        '
        Me.lblVal6.Location = New System.Drawing.Point(2, 222)
        Me.lblVal6.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal5
        '
        Me.lblVal5.Location = New System.Drawing.Point(2, 198)
        Me.lblVal5.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal2
        '
        Me.lblVal2.Location = New System.Drawing.Point(2, 126)
        Me.lblVal2.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal1
        '
        Me.lblVal1.Location = New System.Drawing.Point(2, 102)
        Me.lblVal1.Size = New System.Drawing.Size(144, 16)
        '
        'lstProperty
        '
        Me.lstProperty.Location = New System.Drawing.Point(0, 27)
        Me.lstProperty.Size = New System.Drawing.Size(240, 44)
        '
        'lblVal7
        '
        Me.lblVal7.Location = New System.Drawing.Point(2, 246)
        Me.lblVal7.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal4
        '
        Me.lblVal4.Location = New System.Drawing.Point(2, 174)
        Me.lblVal4.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal3
        '
        Me.lblVal3.Location = New System.Drawing.Point(2, 150)
        Me.lblVal3.Size = New System.Drawing.Size(144, 16)
        '
        'lblVal0
        '
        Me.lblVal0.Location = New System.Drawing.Point(2, 78)
        Me.lblVal0.Size = New System.Drawing.Size(144, 16)
        '
        'frmWireTable
        '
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
        Me.Text = "Wire Tables"

    End Sub

#End Region

End Class
