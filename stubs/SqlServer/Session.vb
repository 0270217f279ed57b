' Stand-in for Microsoft SQL Server: a small TDS server that hands the work to PostgreSQL.
' This file serves one client connection over its own PostgreSQL connection.
Imports System.Data
Imports System.Net.Sockets

Namespace Global.ValneFen.SqlServer

    ''' <summary>
    ''' Serves one TDS client connection. Each request message read from the socket gets one reply
    ''' message, built in a TdsWriter. The SQL itself runs on a PostgreSQL connection opened at
    ''' login, which lasts for the whole session along with any open transaction; SQL Server would
    ''' run those statements itself.
    ''' </summary>
    Friend Class Session
        Private ReadOnly _client As TcpClient
        Private ReadOnly _tds As TdsStream
        Private ReadOnly _pgBase As String
        Private _pg As NpgsqlConnection
        Private _tx As NpgsqlTransaction
        Private _txId As Long
        Private _rowCount As Long

        Public Sub New(client As TcpClient, pgBase As String)
            _client = client
            _tds = New TdsStream(client.GetStream())
            _pgBase = pgBase
        End Sub

        Public Sub Run()
            Try
                Do
                    Dim type As Byte, status As Byte
                    Dim msg = _tds.ReadMessage(type, status)
                    If msg Is Nothing Then Exit Do
                    ' A pooled connection taken again asks for a reset: an open transaction is rolled back.
                    If (status And &H8) <> 0 Then EndTransaction(False)
                    Dim w As New TdsWriter
                    Select Case type
                        Case 18 : PreLogin(w)
                        Case 16 : Login(msg, w)
                        Case 1 : Batch(msg, w)
                        Case 3 : Rpc(msg, w)
                        Case 14 : TransactionRequest(msg, w)
                        Case 6 : w.Done(&HFD, &H20, 0, 0) : w.Finish()
                        Case Else
                            w.Error(50000, 16, "Unsupported TDS message type " & type & ".")
                            w.Done(&HFD, 2, 0, 0) : w.Finish()
                    End Select
                    _tds.WriteMessage(4, w.ToArray())
                Loop
            Catch ex As IOException
            Catch ex As SocketException
            Catch ex As Exception
                Console.Error.WriteLine(ex)
            Finally
                Try
                    EndTransaction(False)
                Catch
                End Try
                _pg?.Dispose()
                _client.Dispose()
            End Try
        End Sub

        Private Sub PreLogin(w As TdsWriter)
            ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS; then their data.
            Dim opts = {New Byte() {16, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
            Dim off = opts.Length * 5 + 1
            For i = 0 To opts.Length - 1
                w.U8(i) : w.U8(off >> 8) : w.U8(off) : w.U8(0) : w.U8(opts(i).Length)
                off += opts(i).Length
            Next
            w.U8(&HFF)
            For Each o In opts : w.Raw(o) : Next
        End Sub

        Private Sub Login(msg As Byte(), w As TdsWriter)
            Dim r As New TdsReader(msg)
            ' The user name and password in the login record are never read, so in this stub any
            ' login succeeds once the database opens; SQL Server authenticates them.
            Dim packetSize = BitConverter.ToInt32(msg, 8)
            Dim dbOffset = BitConverter.ToUInt16(msg, 68)
            Dim dbLength = BitConverter.ToUInt16(msg, 70)
            r.Pos = dbOffset
            Dim database = r.Ucs2(dbLength)
            Try
                Dim pgName = If(database = "", "postgres", database.ToLowerInvariant())
                If database <> "" Then Schema.Ensure(_pgBase, pgName)
                Dim csb As New NpgsqlConnectionStringBuilder(_pgBase) With {.Database = pgName, .Pooling = False}
                _pg = New NpgsqlConnection(csb.ConnectionString)
                _pg.Open()
            Catch ex As Exception
                w.Error(4060, 11, "Cannot open database """ & database & """ requested by the login. " & ex.Message)
                w.Done(&HFD, 2, 0, 0)
                w.Finish()
                Return
            End Try
            If packetSize >= 512 AndAlso packetSize <= 32767 Then _tds.PacketSize = packetSize
            w.EnvChange(1, If(database = "", "master", database), "master")
            w.EnvChangeBytes(7, TdsWriter.Collation, New Byte() {})
            w.EnvChange(2, "us_english", "")
            w.LoginAck()
            w.EnvChange(4, _tds.PacketSize.ToString(), "4096")
            w.Done(&HFD, 0, 0, 0)
            w.Finish()
        End Sub

        Private Sub Batch(msg As Byte(), w As TdsWriter)
            Dim r As New TdsReader(msg)
            r.SkipAllHeaders()
            Dim sql = Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos)
            Execute(sql, New Dictionary(Of String, Tok)(StringComparer.OrdinalIgnoreCase), w, &HFD)
            w.Finish()
        End Sub

        Private Sub Rpc(msg As Byte(), w As TdsWriter)
            Dim r As New TdsReader(msg)
            r.SkipAllHeaders()
            Do
                Dim nameLen = r.U16()
                Dim proc = If(nameLen = &HFFFF, "#" & r.U16(), r.Ucs2(nameLen))
                r.U16() ' option flags
                Dim values As New List(Of KeyValuePair(Of String, Tok))
                Dim failed As String = Nothing
                Try
                    While Not r.AtEnd AndAlso r.Data(r.Pos) <> &H80 AndAlso r.Data(r.Pos) <> &HFF
                        Dim name = r.Ucs2(r.U8())
                        ' Status flags are dropped, so output parameters never come back; SQL
                        ' Server returns their values in RETURNVALUE tokens.
                        r.U8() ' status flags
                        Dim type As String = Nothing
                        Dim v = r.TypedValue(type)
                        values.Add(New KeyValuePair(Of String, Tok)(name, TSql.ValueTok(v, type)))
                    End While
                Catch ex As Exception
                    failed = ex.Message
                End Try
                If failed IsNot Nothing Then
                    w.Error(50000, 16, failed)
                    w.Done(&HFE, 2, 0, 0)
                    Exit Do
                End If
                If proc = "#10" OrElse proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                    Dim vars As New Dictionary(Of String, Tok)(StringComparer.OrdinalIgnoreCase)
                    ' The second argument, the parameter declarations such as '@p0 int', is
                    ' skipped, so each value keeps the type it was sent with; SQL Server converts
                    ' each value to the type declared there.
                    For Each p In values.Skip(2)
                        vars(p.Key) = p.Value
                    Next
                    Execute(values(0).Value.Text, vars, w, &HFF)
                    w.ReturnStatus(0)
                    w.Done(&HFE, 0, 0, 0)
                Else
                    w.Error(2812, 16, "Could not find stored procedure '" & proc & "'.")
                    w.Done(&HFE, 2, 0, 0)
                End If
                If r.AtEnd Then Exit Do
                r.Pos += 1
            Loop
            w.Finish()
        End Sub

        Private Sub TransactionRequest(msg As Byte(), w As TdsWriter)
            Dim r As New TdsReader(msg)
            r.SkipAllHeaders()
            Dim request = r.U16()
            Dim id = BitConverter.GetBytes(_txId)
            Select Case request
                Case 5 ' begin
                    If _tx Is Nothing Then
                        _tx = _pg.BeginTransaction()
                        _txId += 1
                    End If
                    w.EnvChangeBytes(8, BitConverter.GetBytes(_txId), New Byte() {})
                Case 7, 8 ' commit, rollback
                    If _tx Is Nothing Then
                        w.Error(3902, 16, "The " & If(request = 7, "COMMIT", "ROLLBACK") & " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                        w.Done(&HFD, 2, 0, 0)
                        w.Finish()
                        Return
                    End If
                    EndTransaction(request = 7)
                    w.EnvChangeBytes(If(request = 7, 9, 10), New Byte() {}, id)
                Case Else
                    w.Error(50000, 16, "Unsupported transaction request " & request & ".")
            End Select
            w.Done(&HFD, 0, 0, 0)
            w.Finish()
        End Sub

        Private Sub EndTransaction(commit As Boolean)
            If _tx Is Nothing Then Return
            Try
                If commit Then _tx.Commit() Else _tx.Rollback()
            Finally
                _tx.Dispose()
                _tx = Nothing
            End Try
        End Sub

        ''' <summary>Runs a T-SQL batch statement by statement; the first error ends it.</summary>
        Private Sub Execute(sql As String, vars As Dictionary(Of String, Tok), w As TdsWriter, doneToken As Integer)
            ' Any caught error ends the rest of the batch and is sent as number 50000. SQL Server
            ' keeps its own numbers (2627 for a duplicate key, for one). After many statement
            ' errors, that one included, it also goes on with the next statement.
            Try
                For Each s In TSql.Parse(sql)
                    RunStmt(s, vars, w, doneToken)
                Next
            Catch ex As Exception When TypeOf ex Is SqlError OrElse TypeOf ex Is NpgsqlException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Dim pgEx = TryCast(ex, Npgsql.PostgresException)
                w.Error(50000, 16, If(pgEx IsNot Nothing, pgEx.MessageText, ex.Message))
                w.Done(doneToken, 2, 0, 0)
            End Try
        End Sub

        Private Sub RunStmt(s As Stmt, vars As Dictionary(Of String, Tok), w As TdsWriter, doneToken As Integer)
            Select Case s.Kind
                Case "declare"
                    For Each d In s.Decls
                        vars(d.Key) = New Tok(TokKind.Word, "NULL", d.Value)
                    Next
                Case "set"
                    If Not vars.ContainsKey(s.Name) Then Throw New SqlError("Must declare the scalar variable """ & s.Name & """.")
                    Dim v = TSql.Substitute(s.Toks, vars, _rowCount)
                    Dim value = If(v.Count = 2, New Tok(TokKind.Num, "-" & v(1).Text), v(0))
                    vars(s.Name) = TSql.ToType(value, vars(s.Name).Type)
                Case "if"
                    Dim cond = TSql.Rewrite(TSql.Substitute(s.Toks, vars, _rowCount))
                    Dim yes As Boolean
                    Using cmd As New NpgsqlCommand("SELECT " & TSql.Render(cond), _pg, _tx)
                        yes = CBool(cmd.ExecuteScalar())
                    End Using
                    If yes Then
                        RunStmt(s.ThenStmt, vars, w, doneToken)
                    ElseIf s.ElseStmt IsNot Nothing Then
                        RunStmt(s.ElseStmt, vars, w, doneToken)
                    End If
                Case Else
                    Dim first = s.Toks(0).Text.ToUpperInvariant()
                    ' Session options are ignored, so after SET NOCOUNT ON the replies still carry
                    ' row counts, where SQL Server stops sending them.
                    If first = "SET" Then Return ' session options (NOCOUNT and the like)
                    Dim toks = TSql.Rewrite(TSql.Substitute(s.Toks, vars, _rowCount))
                    Dim sql = If(first = "SELECT" OrElse first = "WITH", UnionSql(toks), TSql.Render(toks))
                    Dim curCmd = If(first = "INSERT", &HC3, If(first = "DELETE", &HC4, If(first = "UPDATE", &HC5, &HC1)))
                    RunPg(sql, w, doneToken, curCmd)
            End Select
        End Sub

        ''' <summary>
        ''' A query whose UNION branches give a column different kinds of type (text, number, date) has
        ''' those branches converted the way SQL Server's type precedence converts them.
        ''' </summary>
        Private Function UnionSql(toks As List(Of Tok)) As String
            Dim seps As List(Of List(Of Tok)) = Nothing
            Dim orderBy As List(Of Tok) = Nothing
            Dim branches = TSql.UnionBranches(toks, seps, orderBy)
            If branches.Count < 2 Then Return TSql.Render(toks)
            Dim types As New List(Of String())
            For Each b In branches
                Using cmd As New NpgsqlCommand(TSql.Render(b), _pg, _tx)
                    Using rd = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                        types.Add(Enumerable.Range(0, rd.FieldCount).Select(Function(i) BaseName(rd.GetDataTypeName(i))).ToArray())
                    End Using
                End Using
            Next
            Dim joined As New List(Of Tok)
            For bi = 0 To branches.Count - 1
                Dim b = branches(bi)
                Dim first, last As Integer
                Dim items = TSql.SelectItems(b, first, last)
                Dim out As New List(Of Tok)(b.GetRange(0, first))
                For ci = 0 To items.Count - 1
                    If ci > 0 Then out.Add(New Tok(TokKind.Sym, ","))
                    Dim target = 0, targetType = ""
                    For Each ts In types
                        If ci < ts.Length AndAlso Rank(ts(ci)) >= target Then
                            target = Rank(ts(ci))
                            targetType = ts(ci)
                        End If
                    Next
                    Dim mine = If(ci < types(bi).Length, Rank(types(bi)(ci)), target)
                    If Category(mine) <> Category(target) Then
                        out.AddRange(TSql.ConvertItem(items(ci), If(Category(target) = 2, "datetime", "number"), targetType))
                    Else
                        out.AddRange(items(ci))
                    End If
                Next
                out.AddRange(b.GetRange(last + 1, b.Count - last - 1))
                If bi > 0 Then joined.AddRange(seps(bi - 1))
                joined.AddRange(out)
            Next
            joined.AddRange(orderBy)
            Return TSql.Render(joined)
        End Function

        ''' <summary>A PostgreSQL type name without its modifiers: numeric(18,2) is numeric.</summary>
        Private Shared Function BaseName(pgType As String) As String
            Return Text.RegularExpressions.Regex.Replace(pgType, "\(.*?\)", "")
        End Function

        ''' <summary>SQL Server's data type precedence, low to high, for PostgreSQL type names.</summary>
        Private Shared Function Rank(pgType As String) As Integer
            Select Case pgType
                Case "boolean" : Return 1
                Case "smallint", "integer" : Return 2
                Case "bigint" : Return 3
                Case "numeric" : Return 4
                Case "real", "double precision" : Return 5
                Case "date" : Return 6
                Case "timestamp without time zone", "timestamp with time zone" : Return 7
                Case Else : Return 0
            End Select
        End Function

        Private Shared Function Category(rank As Integer) As Integer
            Return If(rank = 0, 0, If(rank >= 6, 2, 1))
        End Function

        ''' <summary>Runs one PostgreSQL statement and writes its rows or its count.</summary>
        Private Sub RunPg(sql As String, w As TdsWriter, doneToken As Integer, curCmd As Integer)
            If _tx IsNot Nothing Then _tx.Save("tsql")
            Try
                Using cmd As New NpgsqlCommand(sql, _pg, _tx)
                    Using rd = cmd.ExecuteReader()
                        If rd.FieldCount > 0 Then
                            WriteRows(rd, w, doneToken)
                        Else
                            Dim n = rd.RecordsAffected
                            _rowCount = Math.Max(n, 0)
                            w.Done(doneToken, If(n >= 0 AndAlso curCmd <> &HC1, &H10, 0), curCmd, _rowCount)
                        End If
                    End Using
                End Using
                If _tx IsNot Nothing Then _tx.Release("tsql")
            Catch ex As Exception
                If _tx IsNot Nothing Then
                    Try
                        _tx.Rollback("tsql")
                    Catch
                    End Try
                End If
                If TypeOf ex Is NpgsqlException Then Console.Error.WriteLine(ex.Message & " -- " & sql)
                Throw
            End Try
        End Sub

        Private Sub WriteRows(rd As NpgsqlDataReader, w As TdsWriter, doneToken As Integer)
            Dim colSchema = rd.GetColumnSchema()
            Dim cols As New List(Of ColumnInfo)
            For i = 0 To rd.FieldCount - 1
                Dim name = rd.GetName(i)
                ' Names come back upper-cased; SQL Server keeps the case of the column or alias as
                ' written. As here, it gives an unnamed expression an empty name.
                Dim c As New ColumnInfo With {.Name = If(name = "?column?", "", name.ToUpperInvariant())}
                Dim schemaType As String = Nothing
                Schema.Columns.TryGetValue(name, schemaType)
                Select Case BaseName(rd.GetDataTypeName(i))
                    Case "integer" : c.Kind = ColKind.Int
                    Case "smallint" : c.Kind = If(schemaType = "bit", ColKind.Bit, ColKind.Int)
                    Case "bigint" : c.Kind = ColKind.BigInt
                    Case "boolean" : c.Kind = ColKind.Bit
                    Case "numeric"
                        c.Kind = ColKind.Numeric
                        If colSchema(i).NumericPrecision.HasValue AndAlso colSchema(i).NumericPrecision.Value > 0 Then
                            c.Precision = Math.Min(38, colSchema(i).NumericPrecision.Value)
                            c.Scale = If(colSchema(i).NumericScale, -1)
                        Else
                            c.Scale = -1
                        End If
                    Case "real", "double precision" : c.Kind = ColKind.Float
                    Case "timestamp without time zone", "timestamp with time zone" : c.Kind = ColKind.DateTime
                    Case "date" : c.Kind = ColKind.Date
                    Case Else : c.Kind = ColKind.NVarChar
                End Select
                cols.Add(c)
            Next
            Dim rows As New List(Of Object())
            While rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                For i = 0 To rd.FieldCount - 1
                    If rd.IsDBNull(i) Then
                        v(i) = DBNull.Value
                    ElseIf cols(i).Kind = ColKind.Date Then
                        v(i) = rd.GetFieldValue(Of DateTime)(i)
                    ElseIf cols(i).Kind = ColKind.Numeric Then
                        Try
                            v(i) = rd.GetDecimal(i)
                        Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                            v(i) = CDec(rd.GetFieldValue(Of Double)(i))
                        End Try
                    ElseIf cols(i).Kind = ColKind.NVarChar Then
                        v(i) = rd.GetValue(i).ToString()
                    Else
                        v(i) = rd.GetValue(i)
                    End If
                Next
                rows.Add(v)
            End While
            For i = 0 To cols.Count - 1
                Dim c = cols(i)
                Dim ci = i
                ' Here the scale comes from the data (values 1.5 and 2.125 give scale 3). SQL
                ' Server derives a result's scale from the operand types alone.
                If c.Kind = ColKind.Numeric AndAlso c.Scale < 0 Then
                    ' No declared scale (sums, products): the largest scale among the values, at most 12.
                    Dim sc = 0
                    For Each row In rows
                        If TypeOf row(i) Is Decimal Then sc = Math.Max(sc, (Decimal.GetBits(CDec(row(i)))(3) >> 16) And 255)
                    Next
                    c.Scale = Math.Min(sc, 12)
                End If
                ' A bigint column whose values all fit in 32 bits is sent as int, so its type
                ' depends on the rows returned; SQL Server sends bigint for a bigint expression
                ' such as COUNT_BIG(*) whatever the values.
                If c.Kind = ColKind.BigInt AndAlso rows.All(Function(row) TypeOf row(ci) Is DBNull OrElse (CLng(row(ci)) >= Integer.MinValue AndAlso CLng(row(ci)) <= Integer.MaxValue)) Then c.Kind = ColKind.Int
            Next
            w.ColMetadata(cols)
            For Each row In rows
                w.Row(cols, row)
            Next
            _rowCount = rows.Count
            w.Done(doneToken, &H10, &HC1, rows.Count)
        End Sub
    End Class

End Namespace
