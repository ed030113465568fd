Partial Public Class PropNEMAStandard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cboval4 As System.Windows.Forms.ComboBox
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboval3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboval2 As System.Windows.Forms.ComboBox
   Friend WithEvents cboval1 As System.Windows.Forms.ComboBox
   Friend WithEvents Label2 As System.Windows.Forms.Label


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.Label1 = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.Label3 = New System.Windows.Forms.Label
      Me.Label4 = New System.Windows.Forms.Label
      Me.Label5 = New System.Windows.Forms.Label
      Me.Label6 = New System.Windows.Forms.Label
      Me.cboval0 = New System.Windows.Forms.ComboBox
      Me.cboval1 = New System.Windows.Forms.ComboBox
      Me.cboval2 = New System.Windows.Forms.ComboBox
      Me.cboval3 = New System.Windows.Forms.ComboBox
      Me.cboval4 = New System.Windows.Forms.ComboBox
      '
      'Label1
      '
      Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
      Me.Label1.Size = New System.Drawing.Size(240, 28)
      Me.Label1.Text = "NEMA  STANDARD  FRAME  SIZES  FOR  AC  MOTORS"
      Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
      '
      'Label2
      '
      Me.Label2.Location = New System.Drawing.Point(0, 52)
      Me.Label2.Size = New System.Drawing.Size(140, 20)
      Me.Label2.Text = "HP"
      '
      'Label3
      '
      Me.Label3.Location = New System.Drawing.Point(0, 94)
      Me.Label3.Size = New System.Drawing.Size(140, 20)
      Me.Label3.Text = "3600 RPM"
      '
      'Label4
      '
      Me.Label4.Location = New System.Drawing.Point(0, 136)
      Me.Label4.Size = New System.Drawing.Size(140, 20)
      Me.Label4.Text = "1800 RPM"
      '
      'Label5
      '
      Me.Label5.Location = New System.Drawing.Point(0, 180)
      Me.Label5.Size = New System.Drawing.Size(140, 20)
      Me.Label5.Text = "1200 RPM"
      '
      'Label6
      '
      Me.Label6.Location = New System.Drawing.Point(0, 222)
      Me.Label6.Size = New System.Drawing.Size(140, 20)
      Me.Label6.Text = "900 RPM"
      '
      'cboval0
      '
      Me.cboval0.Location = New System.Drawing.Point(158, 52)
      Me.cboval0.Size = New System.Drawing.Size(70, 22)
      '
      'cboval1
      '
      Me.cboval1.Location = New System.Drawing.Point(158, 94)
      Me.cboval1.Size = New System.Drawing.Size(70, 22)
      '
      'cboval2
      '
      Me.cboval2.Location = New System.Drawing.Point(158, 136)
      Me.cboval2.Size = New System.Drawing.Size(70, 22)
      '
      'cboval3
      '
      Me.cboval3.Location = New System.Drawing.Point(158, 178)
      Me.cboval3.Size = New System.Drawing.Size(70, 22)
      '
      'cboval4
      '
      Me.cboval4.Location = New System.Drawing.Point(160, 220)
      Me.cboval4.Size = New System.Drawing.Size(70, 22)
      '
      'PropNEMAStandard
      '
      Me.Controls.Add(Me.cboval4)
      Me.Controls.Add(Me.cboval3)
      Me.Controls.Add(Me.cboval2)
      Me.Controls.Add(Me.cboval1)
      Me.Controls.Add(Me.cboval0)
      Me.Controls.Add(Me.Label6)
      Me.Controls.Add(Me.Label5)
      Me.Controls.Add(Me.Label4)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.Label1)
      Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
      Me.Text = "PropNEMAStandard"

    End Sub

End Class
