Partial Public Class frmPipeSizingProp
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblval0 As System.Windows.Forms.Label
    Friend WithEvents lblval1 As System.Windows.Forms.Label
    Friend WithEvents lblval2 As System.Windows.Forms.Label
    Friend WithEvents lblval3 As System.Windows.Forms.Label
    Friend WithEvents lblval4 As System.Windows.Forms.Label
    Friend WithEvents lblval5 As System.Windows.Forms.Label
    Friend WithEvents lblval6 As System.Windows.Forms.Label
    Friend WithEvents lblval7 As System.Windows.Forms.Label
    Friend WithEvents lblval8 As System.Windows.Forms.Label
    Friend WithEvents lblval9 As System.Windows.Forms.Label
    Friend WithEvents lblval10 As System.Windows.Forms.Label
    Friend WithEvents lblval11 As System.Windows.Forms.Label
    Friend WithEvents lblval12 As System.Windows.Forms.Label
    Friend WithEvents lblval13 As System.Windows.Forms.Label
    Friend WithEvents lblval14 As System.Windows.Forms.Label
    Friend WithEvents lblval15 As System.Windows.Forms.Label
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval15 As System.Windows.Forms.ComboBox
    Friend WithEvents lstProperties As System.Windows.Forms.ListBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblval0 = New System.Windows.Forms.Label
        Me.lblval1 = New System.Windows.Forms.Label
        Me.lblval2 = New System.Windows.Forms.Label
        Me.lblval3 = New System.Windows.Forms.Label
        Me.lblval4 = New System.Windows.Forms.Label
        Me.lblval5 = New System.Windows.Forms.Label
        Me.lblval6 = New System.Windows.Forms.Label
        Me.lblval7 = New System.Windows.Forms.Label
        Me.cboval0 = New System.Windows.Forms.ComboBox
        Me.cboval1 = New System.Windows.Forms.ComboBox
        Me.cboval2 = New System.Windows.Forms.ComboBox
        Me.cboval3 = New System.Windows.Forms.ComboBox
        Me.cboval4 = New System.Windows.Forms.ComboBox
        Me.cboval5 = New System.Windows.Forms.ComboBox
        Me.cboval6 = New System.Windows.Forms.ComboBox
        Me.cboval7 = New System.Windows.Forms.ComboBox
        Me.lblval8 = New System.Windows.Forms.Label
        Me.lblval9 = New System.Windows.Forms.Label
        Me.lblval10 = New System.Windows.Forms.Label
        Me.lblval11 = New System.Windows.Forms.Label
        Me.lblval12 = New System.Windows.Forms.Label
        Me.lblval13 = New System.Windows.Forms.Label
        Me.lblval14 = New System.Windows.Forms.Label
        Me.lblval15 = New System.Windows.Forms.Label
        Me.cboval8 = New System.Windows.Forms.ComboBox
        Me.cboval9 = New System.Windows.Forms.ComboBox
        Me.cboval10 = New System.Windows.Forms.ComboBox
        Me.cboval11 = New System.Windows.Forms.ComboBox
        Me.cboval12 = New System.Windows.Forms.ComboBox
        Me.cboval13 = New System.Windows.Forms.ComboBox
        Me.cboval14 = New System.Windows.Forms.ComboBox
        Me.cboval15 = New System.Windows.Forms.ComboBox
        Me.lstProperties = New System.Windows.Forms.ListBox
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Size = New System.Drawing.Size(246, 18)
        Me.lblTitle.Text = "Pipe Sizing Properties"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(-12, 20)
        Me.Panel1.Size = New System.Drawing.Size(274, 3)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(-16, 66)
        Me.Panel2.Size = New System.Drawing.Size(286, 3)
        '
        'lblval0
        '
        Me.lblval0.Location = New System.Drawing.Point(0, 72)
        Me.lblval0.Size = New System.Drawing.Size(50, 20)
        '
        'lblval1
        '
        Me.lblval1.Location = New System.Drawing.Point(0, 96)
        Me.lblval1.Size = New System.Drawing.Size(50, 20)
        '
        'lblval2
        '
        Me.lblval2.Location = New System.Drawing.Point(0, 120)
        Me.lblval2.Size = New System.Drawing.Size(50, 20)
        '
        'lblval3
        '
        Me.lblval3.Location = New System.Drawing.Point(0, 144)
        Me.lblval3.Size = New System.Drawing.Size(50, 20)
        '
        'lblval4
        '
        Me.lblval4.Location = New System.Drawing.Point(0, 168)
        Me.lblval4.Size = New System.Drawing.Size(50, 20)
        '
        'lblval5
        '
        Me.lblval5.Location = New System.Drawing.Point(0, 192)
        Me.lblval5.Size = New System.Drawing.Size(50, 20)
        '
        'lblval6
        '
        Me.lblval6.Location = New System.Drawing.Point(0, 216)
        Me.lblval6.Size = New System.Drawing.Size(50, 20)
        '
        'lblval7
        '
        Me.lblval7.Location = New System.Drawing.Point(0, 240)
        Me.lblval7.Size = New System.Drawing.Size(50, 20)
        '
        'cboval0
        '
        Me.cboval0.Location = New System.Drawing.Point(52, 72)
        Me.cboval0.Size = New System.Drawing.Size(65, 22)
        '
        'cboval1
        '
        Me.cboval1.Location = New System.Drawing.Point(52, 96)
        Me.cboval1.Size = New System.Drawing.Size(65, 22)
        '
        'cboval2
        '
        Me.cboval2.Location = New System.Drawing.Point(52, 120)
        Me.cboval2.Size = New System.Drawing.Size(65, 22)
        '
        'cboval3
        '
        Me.cboval3.Location = New System.Drawing.Point(52, 144)
        Me.cboval3.Size = New System.Drawing.Size(65, 22)
        '
        'cboval4
        '
        Me.cboval4.Location = New System.Drawing.Point(52, 168)
        Me.cboval4.Size = New System.Drawing.Size(65, 22)
        '
        'cboval5
        '
        Me.cboval5.Location = New System.Drawing.Point(52, 192)
        Me.cboval5.Size = New System.Drawing.Size(65, 22)
        '
        'cboval6
        '
        Me.cboval6.Location = New System.Drawing.Point(52, 216)
        Me.cboval6.Size = New System.Drawing.Size(65, 22)
        '
        'cboval7
        '
        Me.cboval7.Location = New System.Drawing.Point(52, 240)
        Me.cboval7.Size = New System.Drawing.Size(65, 22)
        '
        'lblval8
        '
        Me.lblval8.Location = New System.Drawing.Point(122, 74)
        Me.lblval8.Size = New System.Drawing.Size(50, 20)
        '
        'lblval9
        '
        Me.lblval9.Location = New System.Drawing.Point(122, 98)
        Me.lblval9.Size = New System.Drawing.Size(50, 20)
        '
        'lblval10
        '
        Me.lblval10.Location = New System.Drawing.Point(122, 122)
        Me.lblval10.Size = New System.Drawing.Size(50, 20)
        '
        'lblval11
        '
        Me.lblval11.Location = New System.Drawing.Point(122, 146)
        Me.lblval11.Size = New System.Drawing.Size(50, 20)
        '
        'lblval12
        '
        Me.lblval12.Location = New System.Drawing.Point(122, 170)
        Me.lblval12.Size = New System.Drawing.Size(50, 20)
        '
        'lblval13
        '
        Me.lblval13.Location = New System.Drawing.Point(122, 194)
        Me.lblval13.Size = New System.Drawing.Size(50, 20)
        '
        'lblval14
        '
        Me.lblval14.Location = New System.Drawing.Point(122, 218)
        Me.lblval14.Size = New System.Drawing.Size(50, 20)
        '
        'lblval15
        '
        Me.lblval15.Location = New System.Drawing.Point(122, 242)
        Me.lblval15.Size = New System.Drawing.Size(50, 20)
        '
        'cboval8
        '
        Me.cboval8.Location = New System.Drawing.Point(174, 72)
        Me.cboval8.Size = New System.Drawing.Size(65, 22)
        '
        'cboval9
        '
        Me.cboval9.Location = New System.Drawing.Point(174, 96)
        Me.cboval9.Size = New System.Drawing.Size(65, 22)
        '
        'cboval10
        '
        Me.cboval10.Location = New System.Drawing.Point(174, 120)
        Me.cboval10.Size = New System.Drawing.Size(65, 22)
        '
        'cboval11
        '
        Me.cboval11.Location = New System.Drawing.Point(174, 144)
        Me.cboval11.Size = New System.Drawing.Size(65, 22)
        '
        'cboval12
        '
        Me.cboval12.Location = New System.Drawing.Point(174, 168)
        Me.cboval12.Size = New System.Drawing.Size(65, 22)
        '
        'cboval13
        '
        Me.cboval13.Location = New System.Drawing.Point(174, 192)
        Me.cboval13.Size = New System.Drawing.Size(65, 22)
        '
        'cboval14
        '
        Me.cboval14.Location = New System.Drawing.Point(174, 216)
        Me.cboval14.Size = New System.Drawing.Size(65, 22)
        '
        'cboval15
        '
        Me.cboval15.Location = New System.Drawing.Point(174, 240)
        Me.cboval15.Size = New System.Drawing.Size(65, 22)
        '
        'lstProperties
        '
        Me.lstProperties.Location = New System.Drawing.Point(0, 22)
        Me.lstProperties.Size = New System.Drawing.Size(240, 44)
        '
        'frmPipeSizingProp
        '
        Me.Controls.Add(Me.lstProperties)
        Me.Controls.Add(Me.cboval15)
        Me.Controls.Add(Me.cboval14)
        Me.Controls.Add(Me.cboval13)
        Me.Controls.Add(Me.cboval12)
        Me.Controls.Add(Me.cboval11)
        Me.Controls.Add(Me.cboval10)
        Me.Controls.Add(Me.cboval9)
        Me.Controls.Add(Me.cboval8)
        Me.Controls.Add(Me.lblval15)
        Me.Controls.Add(Me.lblval14)
        Me.Controls.Add(Me.lblval13)
        Me.Controls.Add(Me.lblval12)
        Me.Controls.Add(Me.lblval11)
        Me.Controls.Add(Me.lblval10)
        Me.Controls.Add(Me.lblval9)
        Me.Controls.Add(Me.lblval8)
        Me.Controls.Add(Me.cboval7)
        Me.Controls.Add(Me.cboval6)
        Me.Controls.Add(Me.cboval5)
        Me.Controls.Add(Me.cboval4)
        Me.Controls.Add(Me.cboval3)
        Me.Controls.Add(Me.cboval2)
        Me.Controls.Add(Me.cboval1)
        Me.Controls.Add(Me.cboval0)
        Me.Controls.Add(Me.lblval7)
        Me.Controls.Add(Me.lblval6)
        Me.Controls.Add(Me.lblval5)
        Me.Controls.Add(Me.lblval4)
        Me.Controls.Add(Me.lblval3)
        Me.Controls.Add(Me.lblval2)
        Me.Controls.Add(Me.lblval1)
        Me.Controls.Add(Me.lblval0)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTitle)
        Me.Text = "Pipe Sizing Properties  - EngCalc"

    End Sub

#End Region

End Class
