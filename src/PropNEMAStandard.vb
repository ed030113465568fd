' Loads the PropNEMAStandard table into five combo boxes, one column per box, so item i in every
' box comes from row i. Picking an entry in any box copies the same-position item into the other
' four, so all five show one row. The handlers depend on this shared positional layout and on rec1
' and con, which the load step uses. The load must run before any selection handler, because each
' handler indexes all five lists by the chosen position.
Imports InTheHand.AdoceNet

Partial Public Class PropNEMAStandard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

   ''' <summary>
   ''' Walks the recordset from first to last row and appends fields 1 through 5 to cboval0 through
   ''' cboval4; field 0 is never read. The lists are not cleared first, so loading again would
   ''' append a second copy of every row.
   ''' </summary>
   Private Sub PropNEMAStandard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      rec1 = New Recordset
      rec1.Open("select * from PropNEMAStandard ", con)
      Do Until rec1.EOF
         cboval0.Items.Add(rec1.Fields(1).Value)
         cboval1.Items.Add(rec1.Fields(2).Value)
         cboval2.Items.Add(rec1.Fields(3).Value)
         cboval3.Items.Add(rec1.Fields(4).Value)
         cboval4.Items.Add(rec1.Fields(5).Value)
         rec1.MoveNext()
      Loop
      ' Closing releases the recordset so rec1 can be opened again for another query.
      rec1.Close()

   End Sub

   ''' <summary>
   ''' The chosen index picks the matching row in the other lists. For example, choosing item 3 here
   ''' sets each other box's text to its own item 3. In Visual Basic, a string compared with Nothing
   ''' is treated as empty, so a blank cell leaves that box's text unchanged.
   ''' </summary>
   Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
      If cboval0.Items(cboval2.SelectedIndex).ToString <> Nothing Then
         cboval0.Text = cboval0.Items(cboval2.SelectedIndex)
      End If
      If cboval3.Items(cboval2.SelectedIndex).ToString <> Nothing Then
         cboval3.Text = cboval3.Items(cboval2.SelectedIndex)
      End If
      If cboval1.Items(cboval2.SelectedIndex).ToString <> Nothing Then
         cboval1.Text = cboval1.Items(cboval2.SelectedIndex)
      End If
      If cboval4.Items(cboval2.SelectedIndex).ToString <> Nothing Then
         cboval4.Text = cboval4.Items(cboval2.SelectedIndex)
      End If
   End Sub

   ''' <summary>
   ''' Same row sync as the cboval2 handler, driven by cboval3's index and updating the other four
   ''' boxes.
   ''' </summary>
   Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
      If cboval0.Items(cboval3.SelectedIndex).ToString <> Nothing Then
         cboval0.Text = cboval0.Items(cboval3.SelectedIndex)
      End If
      If cboval2.Items(cboval3.SelectedIndex).ToString <> Nothing Then
         cboval2.Text = cboval2.Items(cboval3.SelectedIndex)
      End If
      If cboval1.Items(cboval3.SelectedIndex).ToString <> Nothing Then
         cboval1.Text = cboval1.Items(cboval3.SelectedIndex)
      End If
      If cboval4.Items(cboval3.SelectedIndex).ToString <> Nothing Then
         cboval4.Text = cboval4.Items(cboval3.SelectedIndex)
      End If
   End Sub

   ''' <summary>
   ''' Same row sync, driven by cboval0's index.
   ''' </summary>
   Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
      If cboval1.Items(cboval0.SelectedIndex).ToString <> Nothing Then
         cboval1.Text = cboval1.Items(cboval0.SelectedIndex)
      End If
      If cboval2.Items(cboval0.SelectedIndex).ToString <> Nothing Then
         cboval2.Text = cboval2.Items(cboval0.SelectedIndex)
      End If
      If cboval3.Items(cboval0.SelectedIndex).ToString <> Nothing Then
         cboval3.Text = cboval3.Items(cboval0.SelectedIndex)
      End If
      If cboval4.Items(cboval0.SelectedIndex).ToString <> Nothing Then
         cboval4.Text = cboval4.Items(cboval0.SelectedIndex)
      End If
   End Sub

   ''' <summary>
   ''' Same row sync, driven by cboval1's index.
   ''' </summary>
   Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
      If cboval0.Items(cboval1.SelectedIndex).ToString <> Nothing Then
         cboval0.Text = cboval0.Items(cboval1.SelectedIndex)
      End If
      If cboval2.Items(cboval1.SelectedIndex).ToString <> Nothing Then
         cboval2.Text = cboval2.Items(cboval1.SelectedIndex)
      End If
      If cboval3.Items(cboval1.SelectedIndex).ToString <> Nothing Then
         cboval3.Text = cboval3.Items(cboval1.SelectedIndex)
      End If
      If cboval4.Items(cboval1.SelectedIndex).ToString <> Nothing Then
         cboval4.Text = cboval4.Items(cboval1.SelectedIndex)
      End If
   End Sub

   ''' <summary>
   ''' Same row sync, driven by cboval4's index.
   ''' </summary>
   Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
      If cboval0.Items(cboval4.SelectedIndex).ToString <> Nothing Then
         cboval0.Text = cboval0.Items(cboval4.SelectedIndex)
      End If
      If cboval2.Items(cboval4.SelectedIndex).ToString <> Nothing Then
         cboval2.Text = cboval2.Items(cboval4.SelectedIndex)
      End If
      If cboval3.Items(cboval4.SelectedIndex).ToString <> Nothing Then
         cboval3.Text = cboval3.Items(cboval4.SelectedIndex)
      End If
      If cboval1.Items(cboval4.SelectedIndex).ToString <> Nothing Then
         cboval1.Text = cboval1.Items(cboval4.SelectedIndex)
      End If
   End Sub

End Class
