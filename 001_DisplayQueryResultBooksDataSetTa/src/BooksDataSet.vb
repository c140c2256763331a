Namespace Global.DisplayQueryResult

    ''' <summary>
    ''' The Books database's Titles table, typed, as TitlesTableAdapter fills it.
    ''' </summary>
    <Global.System.Serializable(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class BooksDataSet
        Inherits Global.System.Data.DataSet

        ''' <summary>
        ''' The set's only table. Only the constructor assigns it, so every read of Titles returns
        ''' the same instance that the form passes to each Fill call.
        ''' </summary>
        Private tableTitles As TitlesDataTable

        Public Sub New()
            MyBase.New
            Me.DataSetName = "BooksDataSet"
            ' Adding the table to Tables makes it part of the set, so set-wide operations such as
            ' serialization, GetXml or AcceptChanges also cover its rows.
            Me.tableTitles = New TitlesDataTable
            Me.Tables.Add(Me.tableTitles)
        End Sub

        Public ReadOnly Property Titles() As TitlesDataTable
            Get
                Return Me.tableTitles
            End Get
        End Property

        <Global.System.Serializable()>  _
        Partial Public Class TitlesDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("Titles")
                ' All four columns refuse DBNull, so adding a row that leaves any of them unset
                ' throws NoNullAllowedException.
                Dim columnISBN As Global.System.Data.DataColumn = Me.Columns.Add("ISBN", GetType(String))
                columnISBN.AllowDBNull = false
                Me.Columns.Add("Title", GetType(String)).AllowDBNull = false
                Me.Columns.Add("EditionNumber", GetType(Integer)).AllowDBNull = false
                Me.Columns.Add("Copyright", GetType(String)).AllowDBNull = false
                ' Because a primary key is set, DataAdapter.Fill matches incoming rows by ISBN and
                ' updates the existing ones instead of adding duplicates, and Rows.Add of a second
                ' row with a known ISBN throws ConstraintException.
                Me.PrimaryKey = New Global.System.Data.DataColumn() {columnISBN}
            End Sub

            ''' <summary>
            ''' The index is a position in Rows, not an ISBN, and a position past the last row
            ''' throws IndexOutOfRangeException.
            ''' </summary>
            Default Public ReadOnly Property Item(ByVal index As Integer) As TitlesRow
                Get
                    Return CType(Me.Rows(index), TitlesRow)
                End Get
            End Property

            ''' <summary>
            ''' Because of this override, NewRow and the rows that Fill creates are TitlesRow
            ''' objects, which is what lets Item's cast succeed.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New TitlesRow(builder)
            End Function

            ''' <summary>
            ''' Gives DataTable the typed row class that it uses when it builds arrays of rows.
            ''' </summary>
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(TitlesRow)
            End Function
        End Class

        Partial Public Class TitlesRow
            Inherits Global.System.Data.DataRow

            ''' <summary>
            ''' Friend, so only code in this assembly, such as NewRowFromBuilder, constructs rows;
            ''' other callers get them from NewRow.
            ''' </summary>
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property ISBN() As String
                Get
                    ' A row fresh from NewRow still holds DBNull here, and CType of DBNull to
                    ' String throws InvalidCastException.
                    Return CType(Me("ISBN"), String)
                End Get
                Set
                    Me("ISBN") = value
                End Set
            End Property

            Public Property Title() As String
                Get
                    Return CType(Me("Title"), String)
                End Get
                Set
                    Me("Title") = value
                End Set
            End Property

            Public Property EditionNumber() As Integer
                Get
                    Return CType(Me("EditionNumber"), Integer)
                End Get
                Set
                    Me("EditionNumber") = value
                End Set
            End Property

            Public Property Copyright() As String
                Get
                    Return CType(Me("Copyright"), String)
                End Get
                Set
                    Me("Copyright") = value
                End Set
            End Property
        End Class
    End Class

End Namespace
