''' <summary>
''' Edits the FeedTypes table through bound controls: the table is filled on load, written back on
''' save, and HydraMain.LoadRSS is called on close.
''' </summary>
Public Class frmRSSCategories

    Private Sub frmRSSCategories_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        HydraMain.LoadRSS()

    End Sub

    Private Sub frmRSSCategories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FeedTypesTableAdapter.Fill(Me.HydraDBDataSet.FeedTypes)
    End Sub

    Private Sub FeedTypesBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedTypesBindingNavigatorSaveItem.Click
        ' Validate and EndEdit commit any pending edit into the dataset first, so Update does not
        ' miss it.
        Me.Validate()
        Me.FeedTypesBindingSource.EndEdit()
        Me.FeedTypesTableAdapter.Update(Me.HydraDBDataSet.FeedTypes)

    End Sub

End Class
