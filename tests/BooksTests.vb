Imports DisplayQueryResult.BooksDataSetTableAdapters
Imports Xunit

''' <summary>001 and 026 against the SQL Server stand-in that ./test starts with Books.sql.</summary>
Public Class BooksTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test. It passes
    ''' UseTestSettings the settings type of each tested assembly, looked up by its full name in the
    ''' assembly of a type from that project.
    ''' </summary>
    Public Sub New()
        UseTestSettings(GetType(TitlesTableAdapter).Assembly.GetType("DisplayQueryResult.BooksDataSetTableAdapters.My.MySettings"))
        UseTestSettings(GetType(DisplayTable.FrmDisplayTable).Assembly.GetType("DisplayTable.My.MySettings"))
    End Sub

    ''' <summary>
    ''' Returns one grid column as strings. DoEvents first lets pending window messages run, so the
    ''' grid shows the current data before it is read. The row kept for new entries is skipped, so
    ''' only real rows come back.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As List(Of String)
        Application.DoEvents()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToList()
    End Function

    <Fact>
    Public Sub DisplayQueryResult_EachQueryShowsItsRows()
        Using form As New DisplayQueryResult.FrmDisplayQueryResult()
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "TitlesDataGridView"), queries = Find(Of ComboBox)(form, "queriesComboBox")
            ' The default query shows all six titles. OrderBy makes the check independent of the
            ' order in which rows arrive.
            Assert.Equal({"0000000101", "0000000102", "0000000103", "0000000104", "0000000105", "0000000106"}, Column(grid, "ISBN").OrderBy(Function(i) i))
            ' Setting SelectedIndex switches the query. Index 1 keeps only the 2006 titles, which
            ' are ISBNs 101, 103 and 106.
            queries.SelectedIndex = 1
            Assert.Equal({"0000000101", "0000000103", "0000000106"}, Column(grid, "ISBN").OrderBy(Function(i) i))
            Assert.All(Column(grid, "Copyright"), Sub(year) Assert.Equal("2006", year))
            queries.SelectedIndex = 2
            ' There is no OrderBy here, so the query at index 2 must itself return these titles in
            ' alphabetical order.
            Assert.Equal({"Ada How to Program", "Pascal How to Program", "Visual Basic How to Program"}, Column(grid, "Title"))
            ' Row 2 is Visual Basic How to Program, which is expected to be edition 3.
            Assert.Equal("3", CStr(grid.Rows(2).Cells("EditionNumber").Value))
        End Using
    End Sub

    <Fact>
    Public Sub TitlesAdapter_InsertUpdateAndDeleteReachTheDatabase()
        Dim adapter As New TitlesTableAdapter()
        ' The lambda queries the database again on every call and returns "ISBN Title" strings.
        ' Each check therefore sees the state left by the call just before it.
        Dim isbn = Function() adapter.GetData().Rows.Cast(Of DisplayQueryResult.BooksDataSet.TitlesRow)().Select(Function(r) r.ISBN & " " & r.Title).ToList()
        ' Insert and Update return the number of rows they affected.
        Assert.Equal(1, adapter.Insert("0000000999", "A Test Title", 1, "1999"))
        Assert.Contains("0000000999 A Test Title", isbn())
        ' Update takes the new values first and the original values after them. The row still
        ' matches the originals, so 1 row is changed.
        Assert.Equal(1, adapter.Update("0000000999", "A Changed Title", 2, "1999", "0000000999", "A Test Title", 1, "1999"))
        ' The same originals are now stale because the title changed, so no row matches and 0
        ' comes back. The row keeps "A Changed Title".
        Assert.Equal(0, adapter.Update("0000000999", "Lost", 2, "1999", "0000000999", "A Test Title", 1, "1999"))
        Assert.Contains("0000000999 A Changed Title", isbn())
        ' A Nothing key or original value is rejected with ArgumentNullException, and ParamName
        ' names the parameter that was Nothing.
        Assert.Equal("ISBN", Assert.Throws(Of ArgumentNullException)(Function() adapter.Insert(Nothing, "No ISBN", 1, "1999")).ParamName)
        Assert.Equal("Original_Title", Assert.Throws(Of ArgumentNullException)(Function() adapter.Delete("0000000999", Nothing, 2, "1999")).ParamName)
        ' Delete matches the row on every original value. Removing it lets the next run start from
        ' the same six titles.
        Assert.Equal(1, adapter.Delete("0000000999", "A Changed Title", 2, "1999"))
        Assert.False(isbn().Any(Function(t) t.StartsWith("0000000999")))
    End Sub

    <Fact>
    Public Sub DisplayTable_AddedEditedAndDeletedAuthorsAreSaved()
        Using form As New DisplayTable.FrmDisplayTable()
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "AuthorsDataGridView")
            ' Judged by the values, DataGridViewTextBoxColumn2 holds first names,
            ' DataGridViewTextBoxColumn3 last names and DataGridViewTextBoxColumn1 ids.
            Assert.Equal({"Ann", "Bob", "Carla"}, Column(grid, "DataGridViewTextBoxColumn2"))
            Dim source = DirectCast(Field(form, "_AuthorsBindingSource"), BindingSource)
            Dim navigator = Find(Of BindingNavigator)(form, "AuthorsBindingNavigator")
            Dim click = Sub(item As String) navigator.Items(item).PerformClick()
            ' Makes a cell current, opens its editor and changes the editor's text without ending
            ' the edit, as a user part-way through typing would.
            Dim typeIn = Sub(row As Integer, column As String, text As String)
                             grid.CurrentCell = grid.Rows(row).Cells(column)
                             grid.BeginEdit(True)
                             grid.EditingControl.Text = text
                         End Sub
            ' Position 2 is Carla, the third row, so the delete button removes her.
            source.Position = 2
            click("BindingNavigatorDeleteItem")
            typeIn(1, "DataGridViewTextBoxColumn2", "Robert")   ' Save while the cell is still in edit
            ' Save has to commit the open "Robert" edit as well as the deletion.
            click("AuthorsBindingNavigatorSaveItem")
            click("BindingNavigatorAddNewItem")
            ' After the deletion only Ann and Robert remain, so the added row sits at index 2.
            typeIn(2, "DataGridViewTextBoxColumn2", "Dora")
            typeIn(2, "DataGridViewTextBoxColumn3", "Newcomer")
            click("AuthorsBindingNavigatorSaveItem")
            Assert.Equal(3, grid.Rows.Count)
        End Using
        ' A new form loads from the database again, which shows the changes were saved rather than
        ' only held in memory.
        Using form As New DisplayTable.FrmDisplayTable()
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "AuthorsDataGridView")
            Assert.Equal({"Ann", "Robert", "Dora"}, Column(grid, "DataGridViewTextBoxColumn2"))
            Assert.Equal({"Example", "Sample", "Newcomer"}, Column(grid, "DataGridViewTextBoxColumn3"))
            ' Dora gets id 4 rather than Carla's freed 3.
            Assert.Equal({"1", "2", "4"}, Column(grid, "DataGridViewTextBoxColumn1"))
        End Using
    End Sub

End Class
