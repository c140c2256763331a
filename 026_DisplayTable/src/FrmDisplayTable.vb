Public Class FrmDisplayTable

    Private Sub AuthorsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthorsBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.AuthorsDataGridView.EndEdit()
        ' Commit the row still being edited, or Update below would not save it.
        Me.AuthorsBindingSource.EndEdit()
        ' Under Mono the committed new row is announced as added once more; a reset shows the rows the table holds.
        Me.AuthorsBindingSource.ResetBindings(False)
        Me.AuthorsTableAdapter.Update(Me.BooksDataSet.Authors)

    End Sub

    Private Sub FrmDisplayTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearBeforeFill is set, so this replaces the rows rather than appending.
        Me.AuthorsTableAdapter.Fill(Me.BooksDataSet.Authors)

    End Sub
End Class
