''' <summary>
''' The Books database's Authors table, typed.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class BooksDataSet
    Inherits Global.System.Data.DataSet

    Private tableAuthors As AuthorsDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "BooksDataSet"
        Me.tableAuthors = New AuthorsDataTable
        Me.Tables.Add(Me.tableAuthors)
    End Sub

    Public ReadOnly Property Authors() As AuthorsDataTable
        Get
            Return Me.tableAuthors
        End Get
    End Property

    ''' <summary>
    ''' AuthorID is the database's identity: new rows count down from -1 until the database numbers them.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class AuthorsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Authors")
            Dim columnAuthorID As Global.System.Data.DataColumn = Me.Columns.Add("AuthorID", GetType(Integer))
            columnAuthorID.AutoIncrement = true
            columnAuthorID.AutoIncrementSeed = -1
            columnAuthorID.AutoIncrementStep = -1
            columnAuthorID.AllowDBNull = false
            columnAuthorID.ReadOnly = true
            Me.Columns.Add("FirstName", GetType(String)).AllowDBNull = false
            Me.Columns.Add("LastName", GetType(String)).AllowDBNull = false
            Me.PrimaryKey = New Global.System.Data.DataColumn() {columnAuthorID}
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As AuthorsRow
            Get
                Return CType(Me.Rows(index), AuthorsRow)
            End Get
        End Property

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AuthorsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AuthorsRow)
        End Function
    End Class

    Partial Public Class AuthorsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property AuthorID() As Integer
            Get
                Return CType(Me("AuthorID"), Integer)
            End Get
        End Property

        Public Property FirstName() As String
            Get
                Return CType(Me("FirstName"), String)
            End Get
            Set
                Me("FirstName") = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return CType(Me("LastName"), String)
            End Get
            Set
                Me("LastName") = value
            End Set
        End Property
    End Class
End Class

Namespace BooksDataSetTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class AuthorsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Private ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New Global.System.Data.SqlClient.SqlConnection
                    Me._connection.ConnectionString = Global.DisplayTable.My.MySettings.Default.BooksConnectionString
                End If
                Return Me._connection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Authors"
            tableMapping.ColumnMappings.Add("AuthorID", "AuthorID")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("LastName", "LastName")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.SelectCommand = New Global.System.Data.SqlClient.SqlCommand("SELECT AuthorID, FirstName, LastName FROM dbo.Authors", Me.Connection)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand("DELETE FROM [dbo].[Authors] WHERE (([AuthorID] = @Original_AuthorID) AND ([FirstName] = @Original_FirstName) AND ([LastName] = @Original_LastName))", Me.Connection)
            Me.AddParameter(Me._adapter.DeleteCommand, "@Original_AuthorID", Global.System.Data.SqlDbType.Int, "AuthorID", Global.System.Data.DataRowVersion.Original)
            Me.AddParameter(Me._adapter.DeleteCommand, "@Original_FirstName", Global.System.Data.SqlDbType.VarChar, "FirstName", Global.System.Data.DataRowVersion.Original)
            Me.AddParameter(Me._adapter.DeleteCommand, "@Original_LastName", Global.System.Data.SqlDbType.VarChar, "LastName", Global.System.Data.DataRowVersion.Original)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand("INSERT INTO [dbo].[Authors] ([FirstName], [LastName]) VALUES (@FirstName, @LastName);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _
                "SELECT AuthorID, FirstName, LastName FROM Authors WHERE (AuthorID = SCOPE_IDENTITY())", Me.Connection)
            Me.AddParameter(Me._adapter.InsertCommand, "@FirstName", Global.System.Data.SqlDbType.VarChar, "FirstName", Global.System.Data.DataRowVersion.Current)
            Me.AddParameter(Me._adapter.InsertCommand, "@LastName", Global.System.Data.SqlDbType.VarChar, "LastName", Global.System.Data.DataRowVersion.Current)
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand("UPDATE [dbo].[Authors] SET [FirstName] = @FirstName, [LastName] = @LastName WHERE (([AuthorID] = @Original_AuthorID) AND ([FirstName] = @Original_FirstName) AND ([LastName] = @Original_LastName));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _
                "SELECT AuthorID, FirstName, LastName FROM Authors WHERE (AuthorID = @AuthorID)", Me.Connection)
            Me.AddParameter(Me._adapter.UpdateCommand, "@FirstName", Global.System.Data.SqlDbType.VarChar, "FirstName", Global.System.Data.DataRowVersion.Current)
            Me.AddParameter(Me._adapter.UpdateCommand, "@LastName", Global.System.Data.SqlDbType.VarChar, "LastName", Global.System.Data.DataRowVersion.Current)
            Me.AddParameter(Me._adapter.UpdateCommand, "@Original_AuthorID", Global.System.Data.SqlDbType.Int, "AuthorID", Global.System.Data.DataRowVersion.Original)
            Me.AddParameter(Me._adapter.UpdateCommand, "@Original_FirstName", Global.System.Data.SqlDbType.VarChar, "FirstName", Global.System.Data.DataRowVersion.Original)
            Me.AddParameter(Me._adapter.UpdateCommand, "@Original_LastName", Global.System.Data.SqlDbType.VarChar, "LastName", Global.System.Data.DataRowVersion.Original)
            Me.AddParameter(Me._adapter.UpdateCommand, "@AuthorID", Global.System.Data.SqlDbType.Int, "AuthorID", Global.System.Data.DataRowVersion.Current)
        End Sub

        Private Sub AddParameter(ByVal command As Global.System.Data.SqlClient.SqlCommand, ByVal name As String, ByVal type As Global.System.Data.SqlDbType, ByVal sourceColumn As String, ByVal version As Global.System.Data.DataRowVersion)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter(name, type, 0, Global.System.Data.ParameterDirection.Input, 0, 0, sourceColumn, version, false, Nothing, "", "", ""))
        End Sub

        Public Overridable Overloads Function Fill(ByVal dataTable As BooksDataSet.AuthorsDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Overridable Overloads Function Update(ByVal dataTable As BooksDataSet.AuthorsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
