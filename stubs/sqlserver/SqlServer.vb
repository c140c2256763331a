' Stand-in for SQL Server, for the parts that reach the Books database through System.Data.SqlClient.
' It speaks as much TDS 7.4 as Mono's SqlClient needs: pre-login (no encryption), a SQL login, SQL batches
' and RPC calls of sp_executesql with parameters, result sets of typed columns, and row counts. The SQL
' goes to an in-memory SQLite database that the script given at start (Books.sql) fills.
' Usage: SqlServer.exe PORT SCRIPT USER PASSWORD
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Module SqlServer

    ''' <summary>
    ''' Every login reply reports this size as both the new and the old packet size, so a size the
    ''' client asks for is ignored; SQL Server can agree to other sizes.
    ''' </summary>
    Private Const PacketSize As Integer = 4096
    ' The collation of the server and of every text column: locale 1033 (en-US), sort order 52.
    Private ReadOnly Collation() As Byte = {9, 4, &HD0, 0, &H34}
    Private database As SqliteConnection
    Private user, password As String

    Sub Main(ByVal args() As String)
        user = args(2)
        password = args(3)
        ' Unlike SQL Server, the data lives only in memory: all connections share this one SQLite
        ' database, and every change is lost when the process ends.
        database = New SqliteConnection("Data Source=:memory:")
        database.Open()
        For Each statement As String In SplitStatements(File.ReadAllText(args(1)))
            Using command As New SqliteCommand(Translate(statement), database)
                command.ExecuteNonQuery()
            End Using
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New Threading.Thread(Sub() Serve(client))
            session.IsBackground = True
            session.Start()
        Loop
    End Sub

    ' One client connection: messages in, token streams out, until the client hangs up.
    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Dim reply As New TokenWriter()
                    Select Case type
                        Case &H12 : PreLogin(reply)
                        Case &H10 : Login(message, reply)
                        Case &H1 : Batch(message, reply)
                        Case &H3 : Rpc(message, reply)
                        Case Else : Throw New InvalidDataException("TDS message type " & type & " is not served")
                    End Select
                    WriteMessage(stream, reply.ToArray())
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' A message is one or more packets; the last has the end-of-message bit in its status.
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Do
            Dim header() As Byte = ReadExactly(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            message.Write(ReadExactly(stream, length - 8), 0, length - 8)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal stream As Stream, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        Do While done < count
            Dim read As Integer = stream.Read(buffer, done, count - done)
            If read = 0 Then Return Nothing
            done += read
        Loop
        Return buffer
    End Function

    Private Sub WriteMessage(ByVal stream As Stream, ByVal data() As Byte)
        Dim offset As Integer = 0, packetId As Integer = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + size = data.Length
            Dim header() As Byte = {4, CByte(If(last, 1, 0)), CByte((size + 8) \ 256), CByte((size + 8) Mod 256), 0, 0, CByte(packetId Mod 256), 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            packetId += 1
        Loop Until offset = data.Length
    End Sub

    ' The pre-login answer: server version, and no encryption.
    Private Sub PreLogin(ByVal reply As TokenWriter)
        ' The same fixed answer goes back whatever options the client's pre-login sends.
        Dim options() As Byte = {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 11, 0, 0, 0, 0, 0, 2}
        reply.Bytes(options)
    End Sub

    Private Sub Login(ByVal login() As Byte, ByVal reply As TokenWriter)
        Dim text = Function(at As Integer) Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, at), 2 * BitConverter.ToUInt16(login, at + 2))
        Dim passwordBytes() As Byte = login.Skip(BitConverter.ToUInt16(login, 44)).Take(2 * BitConverter.ToUInt16(login, 46)).
            Select(Function(b) CByte(((b Xor &HA5) And &HF) << 4 Or (b Xor &HA5) >> 4)).ToArray()
        If text(40) <> user OrElse Encoding.Unicode.GetString(passwordBytes) <> password Then
            reply.Error(18456, 14, "Login failed for user '" & text(40) & "'.")
            reply.Done(&HFD, 2, 0, 0)
            Return
        End If
        Dim catalog As String = text(68)
        ' Any database name is accepted and reported as current, with Books when none is given,
        ' although every query runs against the single SQLite database; SQL Server refuses a
        ' database that does not exist.
        reply.EnvChange(1, If(catalog = "", "Books", catalog), "master")
        reply.Byte(&HE3) : reply.UnsignedShort(8) : reply.Byte(7) : reply.Byte(5) : reply.Bytes(Collation) : reply.Byte(0)
        reply.EnvChange(4, CStr(PacketSize), CStr(PacketSize))
        Dim program() As Byte = Encoding.Unicode.GetBytes("SQL Server stand-in")
        reply.Byte(&HAD) : reply.UnsignedShort(10 + program.Length)
        reply.Byte(1) : reply.Bytes({&H74, 0, 0, 4}) : reply.Byte(CByte(program.Length \ 2)) : reply.Bytes(program) : reply.Bytes({11, 0, 0, 0})
        reply.Done(&HFD, 0, 0, 0)
    End Sub

    ' A SQL batch: the headers, then the statements as UTF-16 text.
    Private Sub Batch(ByVal message() As Byte, ByVal reply As TokenWriter)
        Dim headers As Integer = BitConverter.ToInt32(message, 0)
        Run(Encoding.Unicode.GetString(message, headers, message.Length - headers), New List(Of SqliteParameter), reply, False)
    End Sub

    ' An RPC call of sp_executesql: statement, parameter declarations, then the parameters' values.
    Private Sub Rpc(ByVal message() As Byte, ByVal reply As TokenWriter)
        Dim input As New BinaryReader(New MemoryStream(message), Encoding.Unicode)
        input.ReadBytes(input.ReadInt32() - 4)
        Dim nameLength As Integer = input.ReadUInt16()
        Dim procedure As String = If(nameLength = &HFFFF, "#" & input.ReadUInt16(), New String(input.ReadChars(nameLength)))
        ' Only sp_executesql, named or given by its procedure id 10, is run; SQL Server would run
        ' any stored procedure named here.
        If procedure <> "#10" AndAlso Not procedure.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Throw New InvalidDataException("Only sp_executesql is served, not " & procedure)
        End If
        input.ReadUInt16()
        Dim values As New List(Of Object)
        Dim names As New List(Of String)
        Do While input.BaseStream.Position < input.BaseStream.Length
            names.Add(New String(input.ReadChars(input.ReadByte())))
            input.ReadByte()
            values.Add(ReadValue(input))
        Loop
        Dim parameters As New List(Of SqliteParameter)
        For i As Integer = 2 To values.Count - 1
            parameters.Add(New SqliteParameter(names(i), If(values(i), DBNull.Value)))
        Next
        Run(CStr(values(0)), parameters, reply, True)
    End Sub

    ' One parameter's TYPE_INFO and value, for the types SqlClient sends for these parts: INT and (N)VARCHAR.
    Private Function ReadValue(ByVal input As BinaryReader) As Object
        Dim type As Byte = input.ReadByte()
        ' Only INTN, VARCHAR and NVARCHAR parameters are read, and any other type throws, where
        ' SQL Server accepts every TDS type.
        Select Case type
            Case &H26                                               ' INTN
                input.ReadByte()
                Return If(input.ReadByte() = 0, Nothing, CObj(CLng(input.ReadInt32())))
            Case &HA7, &HE7                                         ' VARCHAR, NVARCHAR
                input.ReadBytes(2 + 5)
                Dim length As Integer = input.ReadUInt16()
                If length = &HFFFF Then Return Nothing
                Return If(type = &HE7, Encoding.Unicode, Encoding.GetEncoding(28591)).GetString(input.ReadBytes(length))
        End Select
        Throw New InvalidDataException("Parameter type " & type & " is not served")
    End Function

    ' Runs each statement in SQLite and writes its result set and its DONE token.
    Private Sub Run(ByVal sql As String, ByVal parameters As List(Of SqliteParameter), ByVal reply As TokenWriter, ByVal inProcedure As Boolean)
        Dim statements As List(Of String) = SplitStatements(sql)
        Dim failed As Boolean = False
        SyncLock database
            For i As Integer = 0 To statements.Count - 1
                Dim statement As String = Translate(statements(i))
                Dim verb As String = statement.Split({" "c, vbCr, vbLf, vbTab, "("c}, StringSplitOptions.RemoveEmptyEntries)(0).ToUpperInvariant()
                Dim curCmd As Integer = If(verb = "SELECT", &HC1, If(verb = "INSERT", &HC3, If(verb = "DELETE", &HC4, If(verb = "UPDATE", &HC5, 0))))
                Dim count As Long = 0
                Try
                    Using command As New SqliteCommand(statement, database)
                        For Each parameter As SqliteParameter In parameters
                            If Regex.IsMatch(statement, Regex.Escape(parameter.ParameterName) & "\b", RegexOptions.IgnoreCase) Then
                                command.Parameters.Add(New SqliteParameter(parameter.ParameterName, parameter.Value))
                            End If
                        Next
                        Using reader As SqliteDataReader = command.ExecuteReader()
                            If reader.FieldCount > 0 Then
                                count = WriteResultSet(reader, reply)
                            Else
                                count = Math.Max(reader.RecordsAffected, 0)
                            End If
                        End Using
                    End Using
                Catch ex As SqliteException
                    ' Every SQLite failure comes back as error 50000 at severity 16, and the rest
                    ' of the batch is skipped; SQL Server gives each kind of error its own number
                    ' and goes on after many statement errors, such as a key violation.
                    reply.Error(50000, 16, ex.Message)
                    failed = True
                End Try
                Dim last As Boolean = i = statements.Count - 1 OrElse failed
                Dim status As Integer = If(failed, 2, &H10) Or If(last AndAlso Not inProcedure, 0, 1)
                reply.Done(If(inProcedure, &HFF, &HFD), status, curCmd, count)
                If failed Then Exit For
            Next
        End SyncLock
        If inProcedure Then
            reply.Byte(&H79) : reply.Int(0)
            reply.Done(&HFE, If(failed, 2, 0), &HE0, 0)
        End If
    End Sub

    ' COLMETADATA and the ROW tokens; integer columns go as INT or BIGINT, the rest as NVARCHAR.
    Private Function WriteResultSet(ByVal reader As SqliteDataReader, ByVal reply As TokenWriter) As Long
        Dim rows As New List(Of Object())
        Do While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            rows.Add(row)
        Loop
        Dim sizes(reader.FieldCount - 1) As Integer
        reply.Byte(&H81) : reply.UnsignedShort(reader.FieldCount)
        For column As Integer = 0 To reader.FieldCount - 1
            Dim declared As String = If(reader.GetDataTypeName(column), "").ToUpperInvariant()
            Dim index As Integer = column
            Dim sample As Object = rows.Select(Function(r) r(index)).FirstOrDefault(Function(v) Not IsDBNull(v))
            ' Only integer columns keep a numeric type: INT for a declared INT or INTEGER, and
            ' BIGINT for BIGINT or an untyped column holding integers. Every other column goes as
            ' NVARCHAR text, whereas SQL Server sends each column's own type.
            If declared.Contains("INT") OrElse (declared = "" AndAlso TypeOf sample Is Long) Then
                sizes(column) = If(declared.Contains("BIGINT") OrElse declared = "", 8, 4)
            End If
            reply.Int(0) : reply.UnsignedShort(9)
            If sizes(column) > 0 Then
                reply.Byte(&H26) : reply.Byte(CByte(sizes(column)))
            Else
                reply.Byte(&HE7) : reply.UnsignedShort(8000) : reply.Bytes(Collation)
            End If
            reply.BVarChar(reader.GetName(column))
        Next
        For Each row As Object() In rows
            reply.Byte(&HD1)
            For column As Integer = 0 To row.Length - 1
                If sizes(column) > 0 Then
                    If IsDBNull(row(column)) Then
                        reply.Byte(0)
                    Else
                        reply.Byte(CByte(sizes(column)))
                        reply.Bytes(If(sizes(column) = 4, BitConverter.GetBytes(CInt(row(column))), BitConverter.GetBytes(CLng(row(column)))))
                    End If
                ElseIf IsDBNull(row(column)) Then
                    reply.UnsignedShort(&HFFFF)
                Else
                    Dim text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(row(column), Globalization.CultureInfo.InvariantCulture))
                    reply.UnsignedShort(text.Length) : reply.Bytes(text)
                End If
            Next
        Next
        Return rows.Count
    End Function

    ' Only what the given SQL needs: SQLite has no dbo schema or SCOPE_IDENTITY, and its never-reused
    ' AUTOINCREMENT keys stand for IDENTITY columns.
    Private Function Translate(ByVal statement As String) As String
        statement = Regex.Replace(statement, "\[dbo\]\.|\bdbo\.", "", RegexOptions.IgnoreCase)
        statement = Regex.Replace(statement, "\bSCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        Return Regex.Replace(statement, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
    End Function

    ' Splits a batch at the semicolons that stand outside quotes; comment lines are dropped.
    Private Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim current As New StringBuilder()
        Dim quoted As Boolean = False
        For Each line As String In sql.Split({vbLf}, StringSplitOptions.None)
            If Not quoted AndAlso line.TrimStart().StartsWith("--") Then Continue For
            For Each c As Char In line & vbLf
                If c = "'"c Then quoted = Not quoted
                If c = ";"c AndAlso Not quoted Then
                    statements.Add(current.ToString())
                    current.Clear()
                Else
                    current.Append(c)
                End If
            Next
        Next
        statements.Add(current.ToString())
        Return statements.Where(Function(s) s.Trim() <> "").ToList()
    End Function

    ' The little-endian token stream of one reply.
    Private Class TokenWriter
        Private ReadOnly data As New MemoryStream()

        Public Sub [Byte](ByVal value As Integer)
            data.WriteByte(CByte(value))
        End Sub
        Public Sub Bytes(ByVal values() As Byte)
            data.Write(values, 0, values.Length)
        End Sub
        Public Sub UnsignedShort(ByVal value As Integer)
            Bytes(BitConverter.GetBytes(CUShort(value)))
        End Sub
        Public Sub Int(ByVal value As Integer)
            Bytes(BitConverter.GetBytes(value))
        End Sub
        Public Sub BVarChar(ByVal text As String)
            [Byte](text.Length) : Bytes(Encoding.Unicode.GetBytes(text))
        End Sub
        Public Sub UsVarChar(ByVal text As String)
            UnsignedShort(text.Length) : Bytes(Encoding.Unicode.GetBytes(text))
        End Sub

        Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
            [Byte](token) : UnsignedShort(status) : UnsignedShort(curCmd) : Bytes(BitConverter.GetBytes(count))
        End Sub

        Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
            [Byte](&HE3) : UnsignedShort(3 + 2 * (newValue.Length + oldValue.Length))
            [Byte](type) : BVarChar(newValue) : BVarChar(oldValue)
        End Sub

        Public Sub [Error](ByVal number As Integer, ByVal severity As Integer, ByVal message As String)
            Dim server As String = "127.0.0.1"
            [Byte](&HAA) : UnsignedShort(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4)
            Int(number) : [Byte](1) : [Byte](severity) : UsVarChar(message) : BVarChar(server) : BVarChar("") : Int(1)
        End Sub

        Public Function ToArray() As Byte()
            Return data.ToArray()
        End Function
    End Class

End Module
