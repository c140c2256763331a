Namespace Global.DisplayQueryResult

    ' Shows the rows of the Books database's Titles table that the chosen query returns.
    Public Class FrmDisplayQueryResult

        Private Sub FrmDisplayQueryResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            queriesComboBox.SelectedIndex = 0
        End Sub

        ' The combo box's items follow the adapter's three queries.
        Private Sub queriesComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles queriesComboBox.SelectedIndexChanged
            Select Case queriesComboBox.SelectedIndex
                Case 0
                    TitlesTableAdapter.Fill(BooksDataSet.Titles)
                Case 1
                    TitlesTableAdapter.FillWithCopyright2006(BooksDataSet.Titles)
                Case 2
                    TitlesTableAdapter.FillWithHowToProgramBooks(BooksDataSet.Titles)
            End Select
        End Sub

    End Class

End Namespace
