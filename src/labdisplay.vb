''' <summary>
''' Lists the stored lab test heads and opens LABTestHeading for a new or a changed head, handing it
''' the mode and key through glob, whose fields are Shared. Delete finds the selected row by its
''' FHHeadID key, removes it from the table and the database, then rechecks which controls stay
''' enabled.
''' </summary>
Public Class labdisplay
    Dim G As New glob

    Private Sub labdisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FHdesignTableAdapter.Fill(Me.DS.FHdesign)
        EnableRows()
    End Sub

    Private Sub EnableRows()
        ' With no rows there is nothing to modify or delete; LABTestHeading's Save enables them again.
        Dim Any As Boolean = DS.FHdesign.Rows.Count > 0
        ModifyToolStripButton.Enabled = Any
        DeleteToolStripButton.Enabled = Any
        DataGridView1.Enabled = Any
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        G.FD = 0
        LABTestHeading.Show()
    End Sub

    Private Sub ModifyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyToolStripButton.Click
        G.FD = 1
        ' Column 0 of the bound current row is FHHeadID, the key the change form needs.
        G.od = BindingContext(DS, "FHdesign").Current(0)
        LABTestHeading.Show()
    End Sub

    Private Sub DeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton.Click
        DS.FHdesign.Rows.Find(BindingContext(DS, "FHdesign").Current(0)).Delete()
        FHdesignTableAdapter.Update(DS.FHdesign)
        EnableRows()
    End Sub
End Class
