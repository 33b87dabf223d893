' Part of the SQL Server stand-in, which stands in for Microsoft SQL Server (it can't be had here):
' one client connection. Its login opens a PostgreSQL connection with the same user, password and
' database; its SQL batches, RPCs (sp_executesql and stored procedures) and transaction requests
' run there, and the rows, counts, output parameters and errors go back as TDS.

Public Class Session
    Private ReadOnly client As TcpClient
    Private ReadOnly pgHost As String
    Private ReadOnly pgPort As Integer
    Private ReadOnly log As Boolean
    Private channel As TdsChannel
    Private pg As NpgsqlConnection
    Private transaction As Long
    Private Shared lastTransaction As Long
    Private ReadOnly keys As New Dictionary(Of String, IList(Of String))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ByVal client As TcpClient, ByVal pgHost As String, ByVal pgPort As Integer, ByVal log As Boolean)
        Me.client = client
        Me.pgHost = pgHost
        Me.pgPort = pgPort
        Me.log = log
    End Sub

    Public Sub Run()
        Try
            channel = New TdsChannel(client.GetStream())
            Do
                Dim type As Byte, status As Byte
                Dim data As Byte() = channel.Receive(type, status)
                If data Is Nothing Then Exit Do
                ' A pooled connection taken again: what its last user left open is rolled back.
                If (status And &H8) <> 0 AndAlso transaction <> 0 Then
                    ' Only an open transaction is undone here, while SQL Server's reset also
                    ' clears the session's other state.
                    Execute("ROLLBACK")
                    transaction = 0
                End If
                Select Case type
                    Case 18 : PreLogin()
                    Case 16 : If Not Login(data) Then Exit Do
                    Case 1 : SqlBatch(data)
                    Case 3 : Rpc(data)
                    Case 14 : TransactionRequest(data)
                    Case 6 ' attention: the request has already been answered in full
                        Dim w As New TokenWriter()
                        w.Done(&HFD, &H20, 0)
                        channel.Send(4, w.ToArray())
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("SQL Server stand-in: " & ex.ToString())
        Finally
            ' Closing the PostgreSQL connection rolls back a transaction left open.
            If pg IsNot Nothing Then pg.Dispose()
            client.Dispose()
        End Try
    End Sub

    ' No encryption is offered, so none is used.
    Private Sub PreLogin()
        Dim w As New TokenWriter()
        Dim options As Byte()() = {New Byte() {11, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim ids As Integer() = {0, 1, 2, 4} ' version, encryption (not supported), instance, MARS (off)
        Dim offset As Integer = ids.Length * 5 + 1
        For i As Integer = 0 To ids.Length - 1
            w.U8(ids(i))
            w.U8(offset >> 8) : w.U8(offset And &HFF)
            w.U8(0) : w.U8(options(i).Length)
            offset += options(i).Length
        Next
        w.U8(&HFF)
        For Each o As Byte() In options
            w.Bytes(o)
        Next
        channel.Send(4, w.ToArray())
    End Sub

    Private Function Login(ByVal data As Byte()) As Boolean
        Dim tdsVersion As UInteger = BitConverter.ToUInt32(data, 4)
        Dim packetSize As Integer = BitConverter.ToInt32(data, 8)
        Dim user As String = LoginField(data, 40)
        ' The database is taken from the login record. An empty name falls back to a database
        ' named after the user, whereas SQL Server would use the login's default database.
        Dim database As String = LoginField(data, 68)
        ' The password's bytes come with their halves swapped and XORed with A5.
        Dim pwd(BitConverter.ToUInt16(data, 46) * 2 - 1) As Byte
        For i As Integer = 0 To pwd.Length - 1
            Dim b As Integer = data(BitConverter.ToUInt16(data, 44) + i) Xor &HA5
            pwd(i) = CByte(((b << 4) Or (b >> 4)) And &HFF)
        Next
        Dim w As New TokenWriter()
        Try
            Dim csb As New NpgsqlConnectionStringBuilder() With {
                .Host = pgHost, .Port = pgPort, .Username = user, .Password = Encoding.Unicode.GetString(pwd),
                .Database = If(database = "", user, database), .Pooling = False, .ApplicationName = "SQL Server stand-in"}
            pg = New NpgsqlConnection(csb.ConnectionString)
            pg.Open()
        Catch ex As Exception
            ' The PostgreSQL reason is appended to the message, whereas SQL Server tells the
            ' client only that login failed.
            w.ErrorToken(18456, 14, "Login failed for user '" & user & "'. " & Message(ex), "")
            w.Done(&HFD, 2, 0)
            channel.Send(4, w.ToArray())
            Return False
        End Try
        If packetSize >= 512 AndAlso packetSize <= 32767 Then channel.PacketSize = packetSize
        ' The old database is always reported as "master", whatever the client had.
        w.EnvChange(1, pg.Database, "master")
        w.EnvChange(7, TokenWriter.Collation, New Byte() {})
        w.EnvChange(2, "us_english", "")
        w.EnvChange(4, channel.PacketSize.ToString(), channel.PacketSize.ToString())
        w.LoginAck(If(tdsVersion > &H74000004UI, &H74000004UI, tdsVersion))
        w.Done(&HFD, 0, 0)
        channel.Send(4, w.ToArray())
        Return True
    End Function

    Private Shared Function LoginField(ByVal data As Byte(), ByVal at As Integer) As String
        Return Encoding.Unicode.GetString(data, BitConverter.ToUInt16(data, at), BitConverter.ToUInt16(data, at + 2) * 2)
    End Function

    Private Shared Function Message(ByVal ex As Exception) As String
        Dim pgEx As PostgresException = TryCast(ex, PostgresException)
        Return If(pgEx IsNot Nothing, pgEx.MessageText, ex.Message)
    End Function

    Private Sub SqlBatch(ByVal data As Byte())
        Dim r As New PayloadReader(data)
        r.SkipAllHeaders()
        Dim sql As String = r.ReadUcs2((data.Length - r.Position) \ 2)
        Dim w As New TokenWriter()
        Try
            Dim res As Result = RunTSql(sql, New List(Of Param))
            WriteResult(w, res)
            w.Done(&HFD, &H10, res.RowsAffected)
        Catch ex As Exception
            ' Every failure is reported as error 50000 with class 16, whereas SQL Server sends the
            ' specific error number.
            w.ErrorToken(50000, 16, Message(ex), "")
            w.Done(&HFD, 2, 0)
        End Try
        channel.Send(4, w.ToArray())
    End Sub

    Private Sub Rpc(ByVal data As Byte())
        Dim r As New PayloadReader(data)
        r.SkipAllHeaders()
        Dim w As New TokenWriter()
        Do While Not r.AtEnd
            Dim name As String = ""
            Dim procId As Integer = 0
            Dim n As Integer = r.ReadUInt16()
            If n = &HFFFF Then procId = r.ReadUInt16() Else name = r.ReadUcs2(n)
            r.ReadUInt16() ' option flags
            Dim ps As New List(Of Param)
            Do While Not r.AtEnd AndAlso r.PeekByte() < &H80
                Dim p As New Param With {.Name = r.ReadBVarChar(), .IsOutput = (r.ReadByte() And 1) <> 0}
                p.Type = r.ReadTypeInfo()
                p.Value = r.ReadValue(p.Type)
                ps.Add(p)
            Loop
            If Not r.AtEnd Then r.ReadByte() ' the separator of the next RPC
            Dim more As Integer = If(r.AtEnd, 0, 1)
            Try
                If procId = 10 OrElse String.Equals(name, "sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                    ' The second parameter, which holds the declarations, is skipped. The
                    ' remaining parameters keep the client's names, so the declared types are
                    ' never checked, unlike SQL Server.
                    Dim res As Result = RunTSql(CStr(ps(0).Value), ps.Skip(2).ToList())
                    WriteResult(w, res)
                    w.Done(&HFF, &H11, res.RowsAffected)
                    ' The return status is always 0 here, whereas SQL Server returns the
                    ' procedure's RETURN value.
                    w.ReturnStatus(0)
                ElseIf procId <> 0 Then
                    ' Only procedure id 10 (sp_executesql) is run. Any other system procedure
                    ' fails with this error.
                    Throw New NotSupportedException("The stand-in runs no system procedure " & procId & ".")
                Else
                    CallProcedure(name, ps, w)
                End If
                w.Done(&HFE, more, 0)
            Catch ex As Exception
                w.ErrorToken(50000, 16, Message(ex), name.Trim("["c, "]"c))
                w.Done(&HFE, 2 Or more, 0)
            End Try
        Loop
        channel.Send(4, w.ToArray())
    End Sub

    ' The procedure [NAME] is the PostgreSQL function NAME(p jsonb): p holds every parameter by its
    ' name without the @. With output parameters, the columns of the function's one row fill the
    ' output parameters of the same name; otherwise its rows are the result.
    Private Sub CallProcedure(ByVal name As String, ByVal ps As List(Of Param), ByVal w As TokenWriter)
        Dim proc As String = name.Replace("[", "").Replace("]", "")
        If proc.StartsWith("dbo.", StringComparison.OrdinalIgnoreCase) Then proc = proc.Substring(4)
        ' Only a bare name, optionally prefixed by dbo., is accepted. A procedure in any other
        ' schema is reported as not found.
        If Not System.Text.RegularExpressions.Regex.IsMatch(proc, "^[A-Za-z_][A-Za-z0-9_]*$") Then
            Throw New InvalidOperationException("Could not find stored procedure '" & name & "'.")
        End If
        Dim json As New MemoryStream()
        Using j As New Utf8JsonWriter(json)
            j.WriteStartObject()
            For Each p As Param In ps
                Dim key As String = p.Name.TrimStart("@"c)
                Dim v As Object = p.Value
                If v Is Nothing OrElse v Is DBNull.Value Then
                    j.WriteNull(key)
                ElseIf TypeOf v Is Boolean Then
                    j.WriteBoolean(key, CBool(v))
                ElseIf TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long Then
                    j.WriteNumber(key, CLng(v))
                ElseIf TypeOf v Is Decimal Then
                    j.WriteNumber(key, CDec(v))
                ElseIf TypeOf v Is Single OrElse TypeOf v Is Double Then
                    j.WriteNumber(key, CDbl(v))
                Else
                    j.WriteString(key, AsText(v))
                End If
            Next
            j.WriteEndObject()
        End Using
        Dim cmd As New NpgsqlCommand("SELECT * FROM " & proc & "($1::jsonb)", pg)
        cmd.Parameters.Add(New NpgsqlParameter() With {.Value = Encoding.UTF8.GetString(json.ToArray()), .NpgsqlDbType = NpgsqlDbType.Unknown})
        Dim res As Result = Read(cmd, Nothing)
        Dim outputs As List(Of Param) = ps.FindAll(Function(p) p.IsOutput)
        If outputs.Count = 0 Then
            WriteResult(w, res)
            If res.Columns IsNot Nothing Then w.Done(&HFF, &H11, res.RowsAffected)
            w.ReturnStatus(0)
            Return
        End If
        ' Output parameters are sent after the status and always come from the first row. A
        ' function that returns no rows gives NULL for each output parameter.
        w.ReturnStatus(0)
        For Each p As Param In outputs
            Dim v As Object = DBNull.Value
            If res.Columns IsNot Nothing AndAlso res.Rows.Count > 0 Then
                Dim c As Integer = res.Columns.FindIndex(Function(k) String.Equals(k.Name, p.Name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
                If c >= 0 Then v = res.Rows(0)(c)
            End If
            Dim col As Column = OutputColumn(p.Type)
            If v IsNot DBNull.Value Then
                Select Case col.Kind
                    Case ColumnKind.Text
                        v = AsText(v)
                        ' An output value longer than 4000 characters is widened so it goes out as
                        ' nvarchar(max) rather than being cut off.
                        If CStr(v).Length > 4000 Then col.Size = 4001 ' sent as nvarchar(max)
                    Case ColumnKind.Int : v = Convert.ToInt64(v, CultureInfo.InvariantCulture)
                    Case ColumnKind.Float : v = Convert.ToDouble(v, CultureInfo.InvariantCulture)
                    Case ColumnKind.Dec : v = Convert.ToDecimal(v, CultureInfo.InvariantCulture)
                    Case ColumnKind.DateTime : v = Convert.ToDateTime(v, CultureInfo.InvariantCulture)
                    Case ColumnKind.Bit : v = Convert.ToBoolean(v, CultureInfo.InvariantCulture)
                End Select
            End If
            w.ReturnValue(ps.IndexOf(p), p.Name, col, v)
        Next
    End Sub

    ' An output parameter goes back as the kind the client declared.
    Private Shared Function OutputColumn(ByVal t As TypeInfo) As Column
        Select Case t.Id
            Case &H30, &H34, &H38, &H7F, &H26
                Return New Column With {.Kind = ColumnKind.Int, .Size = If(t.Id = &H26, t.MaxLength, If(t.Id = &H30, 1, If(t.Id = &H34, 2, If(t.Id = &H38, 4, 8))))}
            Case &H32, &H68 : Return New Column With {.Kind = ColumnKind.Bit}
            Case &H3B, &H3E, &H6D : Return New Column With {.Kind = ColumnKind.Float, .Size = 8}
            Case &H37, &H3F, &H6A, &H6C, &H3C, &H6E, &H7A : Return New Column With {.Kind = ColumnKind.Dec, .Scale = Math.Min(CInt(t.Scale), 28)}
            Case &H3A, &H3D, &H6F, &H28, &H2A : Return New Column With {.Kind = ColumnKind.DateTime}
            Case &HA5, &HAD, &H22 : Return New Column With {.Kind = ColumnKind.Binary, .Size = 8001}
            Case Else : Return New Column With {.Kind = ColumnKind.Text, .Size = 4000}
        End Select
    End Function

    Private Sub TransactionRequest(ByVal data As Byte())
        Dim r As New PayloadReader(data)
        r.SkipAllHeaders()
        Dim kind As Integer = r.ReadUInt16()
        Dim w As New TokenWriter()
        Try
            Select Case kind
                Case 5 ' begin, with an isolation level
                    ' PostgreSQL treats READ UNCOMMITTED as READ COMMITTED, so dirty reads never
                    ' happen here. An unknown level falls back to READ COMMITTED.
                    Dim levels As String() = {"READ COMMITTED", "READ UNCOMMITTED", "READ COMMITTED", "REPEATABLE READ", "SERIALIZABLE", "REPEATABLE READ"}
                    Dim level As Integer = r.ReadByte()
                    Execute("BEGIN ISOLATION LEVEL " & levels(If(level < levels.Length, level, 0)))
                    transaction = Threading.Interlocked.Increment(lastTransaction)
                    w.EnvChange(8, BitConverter.GetBytes(transaction), New Byte() {})
                Case 7, 8 ' commit, rollback
                    Dim ended As Long = transaction
                    transaction = 0
                    Execute(If(kind = 7, "COMMIT", "ROLLBACK"))
                    w.EnvChange(If(kind = 7, 9, 10), New Byte() {}, BitConverter.GetBytes(ended))
                Case Else
                    ' Only begin, commit and rollback are supported. Every other transaction
                    ' manager request fails here.
                    Throw New NotSupportedException("The stand-in takes no transaction request " & kind & ".")
            End Select
            w.Done(&HFD, 0, 0)
        Catch ex As Exception
            w.ErrorToken(50000, 16, Message(ex), "")
            w.Done(&HFD, 2, 0)
        End Try
        channel.Send(4, w.ToArray())
    End Sub

    Private Sub Execute(ByVal sql As String)
        Using cmd As New NpgsqlCommand(sql, pg)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' The rows of a statement (Columns is Nothing when it gives none) and the rows it changed.
    Private Class Result
        Public Columns As List(Of Column)
        Public Rows As New List(Of Object())
        Public RowsAffected As Long
    End Class

    Private Function RunTSql(ByVal sql As String, ByVal ps As List(Of Param)) As Result
        Return RunBatch(TSql.Translate(sql, AddressOf PrimaryKey), ps)
    End Function

    Private Function RunBatch(ByVal b As Batch, ByVal ps As List(Of Param)) As Result
        If b Is Nothing Then Return New Result()
        If b.Statement IsNot Nothing Then Return RunStatement(b.Statement, ps)
        Dim exists As Result = RunStatement(b.Condition, ps)
        Return RunBatch(If(CBool(exists.Rows(0)(0)), b.ThenPart, b.ElsePart), ps)
    End Function

    ' Every value goes as text of no stated type, so PostgreSQL takes its type from where it stands,
    ' as SQL Server converts implicitly.
    Private Function RunStatement(ByVal st As Statement, ByVal ps As List(Of Param)) As Result
        If log Then Console.Error.WriteLine("SQL Server stand-in: " & st.Text)
        Using cmd As New NpgsqlCommand(st.Text, pg)
            For Each name As String In st.Params
                Dim p As Param = ps.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If p Is Nothing Then Throw New InvalidOperationException("Must declare the scalar variable """ & name & """.")
                Dim np As New NpgsqlParameter() With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = DBNull.Value}
                If TypeOf p.Value Is Byte() Then
                    np.NpgsqlDbType = NpgsqlDbType.Bytea
                    np.Value = p.Value
                ElseIf p.Value IsNot DBNull.Value Then
                    np.Value = AsText(p.Value)
                End If
                cmd.Parameters.Add(np)
            Next
            Return Read(cmd, st.Names)
        End Using
    End Function

    Private Shared Function AsText(ByVal v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        If TypeOf v Is DateTimeOffset Then Return DirectCast(v, DateTimeOffset).ToString("yyyy-MM-dd HH:mm:ss.fffzzz", CultureInfo.InvariantCulture)
        If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    ' Reads every row; a column gets the spelling its name has in names (the T-SQL's own), else
    ' upper case (SELECT * and procedures).
    Private Function Read(ByVal cmd As NpgsqlCommand, ByVal names As Dictionary(Of String, String)) As Result
        Dim res As New Result()
        Using rd As NpgsqlDataReader = cmd.ExecuteReader()
            If rd.FieldCount > 0 AndAlso Not (rd.FieldCount = 1 AndAlso rd.GetDataTypeName(0) = "void") Then
                res.Columns = New List(Of Column)
                Dim types As New List(Of Type)
                For i As Integer = 0 To rd.FieldCount - 1
                    Dim n As String = rd.GetName(i)
                    Dim spelt As String = Nothing
                    ' PostgreSQL names an unnamed expression "?column?". It is sent as an empty
                    ' name, which matches a SQL Server column without an alias.
                    If n = "?column?" Then
                        n = ""
                    ElseIf n = n.ToLowerInvariant() Then
                        n = If(names IsNot Nothing AndAlso names.TryGetValue(n, spelt), spelt, n.ToUpperInvariant())
                    End If
                    res.Columns.Add(New Column With {.Name = n})
                    types.Add(rd.GetFieldType(i))
                Next
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    For i As Integer = 0 To rd.FieldCount - 1
                        row(i) = If(rd.IsDBNull(i), DBNull.Value, rd.GetValue(i))
                        If TypeOf row(i) Is DateOnly Then row(i) = DirectCast(row(i), DateOnly).ToDateTime(TimeOnly.MinValue)
                    Next
                    res.Rows.Add(row)
                End While
                For i As Integer = 0 To res.Columns.Count - 1
                    Describe(res.Columns(i), types(i), res.Rows, i)
                Next
            Else
                While rd.Read()
                End While
            End If
            rd.Close()
            res.RowsAffected = Math.Max(rd.RecordsAffected, 0)
            If res.Columns IsNot Nothing AndAlso res.RowsAffected = 0 Then res.RowsAffected = res.Rows.Count
        End Using
        Return res
    End Function

    ' The TDS kind of a column from its .NET type; the width of a text and the scale of a decimal
    ' from the largest of its values.
    Private Shared Sub Describe(ByVal c As Column, ByVal t As Type, ByVal rows As List(Of Object()), ByVal i As Integer)
        ' SQL Server takes this metadata from the column definitions. Here it comes from the .NET
        ' type and the values actually read, so an empty result gets a text width and a decimal
        ' scale of 0.
        If t Is GetType(Short) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Byte) Then
            c.Kind = ColumnKind.Int
            c.Size = If(t Is GetType(Long), 8, If(t Is GetType(Integer), 4, 2))
        ElseIf t Is GetType(Boolean) Then
            c.Kind = ColumnKind.Bit
        ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
            c.Kind = ColumnKind.Float
            c.Size = 8
        ElseIf t Is GetType(Decimal) Then
            c.Kind = ColumnKind.Dec
            For Each row As Object() In rows
                If TypeOf row(i) Is Decimal Then c.Scale = Math.Max(c.Scale, Math.Min(CInt(CDec(row(i)).Scale), 28))
            Next
        ElseIf t Is GetType(DateTime) OrElse t Is GetType(DateOnly) OrElse t Is GetType(DateTimeOffset) Then
            c.Kind = ColumnKind.DateTime
            For Each row As Object() In rows
                If TypeOf row(i) Is DateTimeOffset Then row(i) = DirectCast(row(i), DateTimeOffset).LocalDateTime
            Next
        ElseIf t Is GetType(Byte()) Then
            c.Kind = ColumnKind.Binary
            For Each row As Object() In rows
                If TypeOf row(i) Is Byte() Then c.Size = Math.Max(c.Size, DirectCast(row(i), Byte()).Length)
            Next
        Else
            c.Kind = ColumnKind.Text
            For Each row As Object() In rows
                If row(i) IsNot DBNull.Value Then
                    row(i) = If(TypeOf row(i) Is String, row(i), AsText(row(i)))
                    c.Size = Math.Max(c.Size, CStr(row(i)).Length)
                End If
            Next
        End If
    End Sub

    Private Shared Sub WriteResult(ByVal w As TokenWriter, ByVal res As Result)
        If res.Columns Is Nothing Then Return
        w.ColMetadata(res.Columns)
        For Each row As Object() In res.Rows
            w.Row(res.Columns, row)
        Next
    End Sub

    ' The primary key of a table, for TOP without ORDER BY.
    Private Function PrimaryKey(ByVal table As String) As IList(Of String)
        Dim found As IList(Of String) = Nothing
        If keys.TryGetValue(table, found) Then Return found
        found = New List(Of String)
        Using cmd As New NpgsqlCommand("SELECT a.attname FROM pg_index i JOIN pg_attribute a ON a.attrelid = i.indrelid AND a.attnum = ANY (i.indkey) " &
                                       "WHERE i.indisprimary AND i.indrelid = to_regclass($1) ORDER BY array_position(i.indkey::int2[], a.attnum)", pg)
            cmd.Parameters.Add(New NpgsqlParameter() With {.Value = table, .NpgsqlDbType = NpgsqlDbType.Text})
            Using rd As NpgsqlDataReader = cmd.ExecuteReader()
                While rd.Read()
                    found.Add(rd.GetString(0))
                End While
            End Using
        End Using
        keys(table) = found
        Return found
    End Function
End Class
