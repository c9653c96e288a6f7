''' <summary>
''' Adds or edits a row of labdisplay's FHdesign table in a dialog. The choice rests on G.FD: 1
''' edits the row keyed by G.od, and any other value adds a new row with a generated code. Load
''' fills the boxes from that row or from defaults. Save_Click checks the heading and then calls
''' Editentry or Newentry, each of which writes through FHdesignTableAdapter.Update and undoes
''' pending table changes if it fails. Detail's focus handlers swap a "-- NA --" placeholder in and
''' out, and closing the form resets G.FD to 0.
''' </summary>
Public Class LABTestHeading
    Dim G As New glob
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub Cancel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.LostFocus
        ' Tabbing past Cancel wraps focus back to the heading box.
        Me.THeading.Focus()
    End Sub

    Private Sub LABTestHeading_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Reset so the next opening defaults to new-entry mode.
        G.FD = 0
        Save.Text = "Save"
    End Sub

    Private Sub LABTestHeading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If G.FD = 1 Then
            LID.Text = G.od
            Save.Text = "Update"
            ' Find looks up by primary key; column 1 is the heading and column 2 the details.
            Dim DR As DataRow = labdisplay.DS.FHdesign.Rows.Find(G.od)
            THeading.Text = DR(1)
            Detail.Text = DR(2)
        Else
            ' Refill before generating the code so GenerateID sees the rows already saved.
            labdisplay.FHdesignTableAdapter.Fill(labdisplay.DS.FHdesign)
            THeading.Text = String.Empty
            Detail.Text = "-- NA --"
            LID.Text = labdisplay.DS.GenerateID("FHdesign", "FHHeadID")
        End If
    End Sub
    Private Function Newentry() As Boolean
        Try
            Dim DR As DataRow = labdisplay.DS.FHdesign.NewRow()
            DR(0) = LID.Text
            DR(1) = THeading.Text
            DR(2) = Detail.Text
            ' Rows added from this form always get 2 in column 3.
            DR(3) = 2

            labdisplay.DS.FHdesign.Rows.Add(DR)
            labdisplay.FHdesignTableAdapter.Update(labdisplay.DS.FHdesign)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges drops every uncommitted change in FHdesign, not just this row, so the
            ' table goes back to its last saved state.
            labdisplay.DS.FHdesign.RejectChanges()
            Return False

        End Try
    End Function
    Private Function Editentry() As Boolean
        Try
            ' If G.od matches no key, Find returns Nothing, and the error from DR(1) is caught and
            ' shown like a failed save.
            Dim DR As DataRow = labdisplay.DS.FHdesign.Rows.Find(G.od)

            DR(1) = THeading.Text
            DR(2) = Detail.Text

            labdisplay.FHdesignTableAdapter.Update(labdisplay.DS.FHdesign)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            labdisplay.DS.FHdesign.RejectChanges()
            Return False

        End Try
    End Function

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        If THeading.Text = String.Empty Then
            MsgBox("Please Fill Test Type !!!")
            Me.THeading.Focus()
            Exit Sub
        End If
        If G.FD = 1 Then
            ' On a failed save the method exits before the grid and toolbar buttons below are
            ' re-enabled.
            If Not Editentry() Then Exit Sub
            MsgBox("Record Updated")
            ' Edit mode closes the form after an update, while add mode stays open for the next
            ' entry.
            Me.Dispose()
        Else
            If Not Newentry() Then Exit Sub
            MsgBox("Record Successfully saved")
            THeading.Text = String.Empty
            Detail.Text = "-- NA --"
            Me.THeading.Focus()
            ' The text is converted to a number, so "07" becomes 8 and is shown as "08"; 99
            ' becomes "100".
            LID.Text = Format(LID.Text + 1, "00")
        End If
        labdisplay.ModifyToolStripButton.Enabled = True
        labdisplay.DeleteToolStripButton.Enabled = True
        labdisplay.DataGridView1.Enabled = True
        ' Points G.od back at the first grid row's key.
        G.od = labdisplay.DataGridView1.Item(0, 0).Value

    End Sub


    Private Sub Detail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.GotFocus
        ' The placeholder is cleared so typing starts in an empty box.
        If Detail.Text = "-- NA --" Then
            Detail.Text = String.Empty
        End If
    End Sub

    Private Sub Detail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.LostFocus
        ' Clicking Save takes focus from Detail first, so emptied details are saved as "-- NA --".
        If Detail.Text = String.Empty Then
            Detail.Text = "-- NA --"
        End If
    End Sub
End Class
