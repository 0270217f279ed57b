' Stand-in for Microsoft SQL Server: a small TDS server that hands the work to PostgreSQL.
' This file splits a T-SQL batch into statements and rewrites each one for PostgreSQL.
Imports System.Text.RegularExpressions

Namespace Global.ValneFen.SqlServer

    ''' <summary>
    ''' Turns a T-SQL batch into tokens and groups them into statements: DECLARE, SET of a variable,
    ''' IF with one or two branches, and plain statements bound for PostgreSQL. It converts values
    ''' to declared types and rewrites plain statements token by token into PostgreSQL. The rewrite
    ''' matches fixed token patterns rather than T-SQL's grammar, so SQL Server constructs outside
    ''' those patterns pass on as written.
    ''' </summary>
    Friend Enum TokKind
        Word
        Str
        Num
        Param
        Sym
    End Enum

    ''' <summary>One T-SQL token. Values (strings, numbers, NULL) may carry the T-SQL type they are known to have.</summary>
    Friend Class Tok
        Public Kind As TokKind
        Public Text As String
        Public Type As String
        Public Quoted As Boolean

        Public Sub New(kind As TokKind, text As String, Optional type As String = Nothing)
            Me.Kind = kind
            Me.Text = text
            Me.Type = type
        End Sub

        Public Function IsWord(w As String) As Boolean
            Return Kind = TokKind.Word AndAlso Not Quoted AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function IsSym(s As String) As Boolean
            Return Kind = TokKind.Sym AndAlso Text = s
        End Function

        Public ReadOnly Property IsValue As Boolean
            Get
                Return Kind = TokKind.Str OrElse Kind = TokKind.Num
            End Get
        End Property

        Public ReadOnly Property IsNull As Boolean
            Get
                Return IsWord("NULL")
            End Get
        End Property
    End Class

    ''' <summary>An error that goes back to the client as an ERROR token.</summary>
    Friend Class SqlError
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>One statement of a batch: DECLARE, SET @v, IF EXISTS ... ELSE ..., or a statement for PostgreSQL.</summary>
    Friend Class Stmt
        Public Kind As String
        Public Toks As List(Of Tok)
        Public Name As String
        Public Decls As New List(Of KeyValuePair(Of String, String))
        Public ThenStmt As Stmt
        Public ElseStmt As Stmt
    End Class

    Friend Module TSql
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

#Region "Tokens"
        Public Function Tokenize(sql As String) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0
            Dim n = sql.Length
            While i < n
                Dim c = sql(i)
                Dim nx = If(i + 1 < n, sql(i + 1), ChrW(0))
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "-"c AndAlso nx = "-"c Then
                    While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                ElseIf c = "/"c AndAlso nx = "*"c Then
                    Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    ' An unterminated block comment silently swallows the rest of the batch; SQL
                    ' Server reports a missing end comment mark instead.
                    i = If(e < 0, n, e + 2)
                ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                    If c <> "'"c Then i += 1
                    i += 1
                    ' A string without its closing quote takes the rest of the batch without
                    ' error; SQL Server rejects it as an unclosed quotation mark.
                    r.Add(New Tok(TokKind.Str, Quoted(sql, i, "'"c)))
                ElseIf c = "["c OrElse c = """"c Then
                    i += 1
                    r.Add(New Tok(TokKind.Word, Quoted(sql, i, If(c = "["c, "]"c, """"c))) With {.Quoted = True})
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                    Dim s = i
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse sql(i + 1) = "+"c OrElse sql(i + 1) = "-"c) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                    r.Add(New Tok(TokKind.Num, sql.Substring(s, i - s)))
                ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                    Dim s = i
                    i += 1
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c OrElse sql(i) = "@"c) : i += 1 : End While
                    r.Add(New Tok(If(c = "@"c, TokKind.Param, TokKind.Word), sql.Substring(s, i - s)))
                Else
                    Dim two = sql.Substring(i, Math.Min(2, n - i))
                    If {"<>", "!=", "<=", ">=", "||", "::"}.Contains(two) Then
                        r.Add(New Tok(TokKind.Sym, two))
                        i += 2
                    Else
                        r.Add(New Tok(TokKind.Sym, c.ToString()))
                        i += 1
                    End If
                End If
            End While
            Return r
        End Function

        ''' <summary>The text from i up to the closing character, a doubled one standing for itself; i is left
        ''' after the closing character.</summary>
        Private Function Quoted(sql As String, ByRef i As Integer, close As Char) As String
            Dim sb As New StringBuilder
            While i < sql.Length
                If sql(i) = close Then
                    If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                        sb.Append(close)
                        i += 2
                        Continue While
                    End If
                    Exit While
                End If
                sb.Append(sql(i))
                i += 1
            End While
            i += 1
            Return sb.ToString()
        End Function

        Public Function Render(toks As List(Of Tok)) As String
            Dim sb As New StringBuilder
            Dim prev As Tok = Nothing
            For Each t In toks
                If prev IsNot Nothing AndAlso Not (prev.IsSym("(") OrElse prev.IsSym(".") OrElse t.IsSym(")") OrElse t.IsSym(",") OrElse t.IsSym(".")) Then sb.Append(" "c)
                sb.Append(RenderTok(t))
                prev = t
            Next
            Return sb.ToString()
        End Function

        Private Function RenderTok(t As Tok) As String
            Select Case t.Kind
                Case TokKind.Str
                    Dim lit = "'" & t.Text.Replace("'", "''") & "'"
                    If t.Type = "datetime" Then Return "TIMESTAMP " & lit
                    If t.Type = "date" Then Return "DATE " & lit
                    Return lit
                Case TokKind.Num
                    If t.Type IsNot Nothing AndAlso t.Type.StartsWith("numeric(") Then Return "CAST(" & t.Text & " AS " & t.Type & ")"
                    Return t.Text
                Case TokKind.Word
                    If t.Quoted AndAlso Not Regex.IsMatch(t.Text, "^[A-Za-z_][A-Za-z0-9_]*$") Then Return """" & t.Text.Replace("""", """""") & """"
                    Return t.Text
                Case Else
                    Return t.Text
            End Select
        End Function

        Private Function Words(ParamArray w As String()) As List(Of Tok)
            Return w.Select(Function(x) If(Char.IsLetter(x(0)), New Tok(TokKind.Word, x), New Tok(TokKind.Sym, x))).ToList()
        End Function

        ''' <summary>Index of the parenthesis that closes the one at open.</summary>
        Private Function MatchParen(toks As List(Of Tok), open As Integer) As Integer
            Dim depth = 0
            For i = open To toks.Count - 1
                If toks(i).IsSym("(") Then depth += 1
                If toks(i).IsSym(")") Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
            Next
            Throw New SqlError("Incorrect syntax: missing ')'.")
        End Function

        ''' <summary>Splits toks(from..to) at the commas outside parentheses.</summary>
        Private Function SplitArgs(toks As List(Of Tok), from As Integer, [to] As Integer) As List(Of List(Of Tok))
            Dim r As New List(Of List(Of Tok))
            Dim cur As New List(Of Tok)
            Dim depth = 0
            For i = from To [to]
                Dim t = toks(i)
                If t.IsSym("(") Then depth += 1
                If t.IsSym(")") Then depth -= 1
                If t.IsSym(",") AndAlso depth = 0 Then
                    r.Add(cur)
                    cur = New List(Of Tok)
                Else
                    cur.Add(t)
                End If
            Next
            r.Add(cur)
            Return r
        End Function
#End Region

#Region "Statements"
        Public Function Parse(sql As String) As List(Of Stmt)
            Dim toks = Tokenize(sql)
            Dim r As New List(Of Stmt)
            Dim pos = 0
            While pos < toks.Count
                If toks(pos).IsSym(";") Then
                    pos += 1
                Else
                    r.Add(ParseOne(toks, pos, False))
                End If
            End While
            Return r
        End Function

        Private Function ParseOne(toks As List(Of Tok), ByRef pos As Integer, insideIf As Boolean) As Stmt
            Dim t = toks(pos)
            If t.IsWord("DECLARE") Then
                Dim s As New Stmt With {.Kind = "declare"}
                pos += 1
                Do
                    Dim name = toks(pos).Text
                    pos += 1
                    If toks(pos).IsWord("AS") Then pos += 1
                    Dim type = toks(pos).Text.ToLowerInvariant()
                    pos += 1
                    If pos < toks.Count AndAlso toks(pos).IsSym("(") Then
                        Dim e = MatchParen(toks, pos)
                        type &= "(" & String.Join(",", toks.GetRange(pos + 1, e - pos - 1).Where(Function(x) Not x.IsSym(",")).Select(Function(x) x.Text)) & ")"
                        pos = e + 1
                    End If
                    s.Decls.Add(New KeyValuePair(Of String, String)(name, type))
                    ' Each variable starts as NULL. An initial value such as DECLARE @v int = 5,
                    ' which SQL Server allows, is not read here; its tokens are left to be parsed
                    ' as the next statement.
                    If pos < toks.Count AndAlso toks(pos).IsSym(",") Then pos += 1 Else Exit Do
                Loop
                Return s
            End If
            If t.IsWord("SET") AndAlso pos + 2 < toks.Count AndAlso toks(pos + 1).Kind = TokKind.Param AndAlso toks(pos + 2).IsSym("=") Then
                Dim s As New Stmt With {.Kind = "set", .Name = toks(pos + 1).Text}
                pos += 3
                ' Only one value, or a minus and a value, is taken as the right side. SQL Server's
                ' SET @v accepts any expression; here further tokens are left to be parsed as the
                ' next statement.
                Dim len = If(toks(pos).IsSym("-"), 2, 1)
                s.Toks = toks.GetRange(pos, len)
                pos += len
                Return s
            End If
            If t.IsWord("IF") Then
                Dim s As New Stmt With {.Kind = "if"}
                Dim start = pos + 1
                Dim p = start
                If toks(p).IsWord("NOT") Then p += 1
                ' The condition is taken to be one word and a parenthesised group, as in IF EXISTS
                ' (...) or IF NOT EXISTS (...); SQL Server accepts any boolean expression after
                ' IF.
                p = MatchParen(toks, p + 1) + 1
                s.Toks = toks.GetRange(start, p - start)
                pos = p
                ' Each branch is a single statement: BEGIN ... END blocks, which SQL Server
                ' groups, get no handling here.
                s.ThenStmt = ParseOne(toks, pos, True)
                If pos < toks.Count AndAlso toks(pos).IsWord("ELSE") Then
                    pos += 1
                    s.ElseStmt = ParseOne(toks, pos, insideIf)
                End If
                Return s
            End If
            ' A statement for PostgreSQL runs to a ';', to ELSE of an IF, or to the start of the next statement.
            Dim first = t.Text.ToUpperInvariant()
            Dim begin = pos
            Dim depth = 0, caseDepth = 0
            Dim seenValues = False
            While pos < toks.Count
                t = toks(pos)
                If pos > begin AndAlso depth = 0 Then
                    If t.IsSym(";") OrElse t.IsWord("DECLARE") OrElse t.IsWord("IF") Then Exit While
                    If t.IsWord("ELSE") AndAlso caseDepth = 0 AndAlso insideIf Then Exit While
                    If t.IsWord("SET") AndAlso pos + 1 < toks.Count AndAlso toks(pos + 1).Kind = TokKind.Param AndAlso first <> "UPDATE" Then Exit While
                    If t.IsWord("SELECT") AndAlso ((first = "INSERT" AndAlso seenValues) OrElse first = "UPDATE" OrElse first = "DELETE") Then Exit While
                    If t.IsWord("VALUES") Then seenValues = True
                End If
                If t.IsSym("(") Then depth += 1
                If t.IsSym(")") Then depth -= 1
                If t.IsWord("CASE") Then caseDepth += 1
                If t.IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1
                pos += 1
            End While
            Return New Stmt With {.Kind = "plain", .Toks = toks.GetRange(begin, pos - begin)}
        End Function
#End Region

#Region "Values"
        ''' <summary>The token for a parameter value as the client sent it.</summary>
        Public Function ValueTok(v As Object, tsqlType As String) As Tok
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return New Tok(TokKind.Word, "NULL", tsqlType)
            Select Case True
                Case TypeOf v Is String : Return New Tok(TokKind.Str, CStr(v), "nvarchar")
                Case TypeOf v Is DateTime
                    Return New Tok(TokKind.Str, CDate(v).ToString(If(tsqlType = "date", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.fff"), Inv), If(tsqlType = "date", "date", "datetime"))
                Case TypeOf v Is Boolean : Return New Tok(TokKind.Num, If(CBool(v), "1", "0"), "bit")
                Case TypeOf v Is Double : Return New Tok(TokKind.Num, CDbl(v).ToString("R", Inv), "float")
                Case TypeOf v Is Decimal : Return New Tok(TokKind.Num, CDec(v).ToString(Inv), "numeric")
                Case TypeOf v Is Byte() : Return New Tok(TokKind.Str, Encoding.UTF8.GetString(CType(v, Byte())), "nvarchar")
                Case Else : Return New Tok(TokKind.Num, Convert.ToString(v, Inv), tsqlType)
            End Select
        End Function

        Private Function BaseType(t As String) As String
            If t Is Nothing Then Return Nothing
            Dim b = t.Split("("c)(0).Trim().ToLowerInvariant()
            Select Case b
                Case "varchar", "nvarchar", "char", "nchar", "text", "ntext" : Return "nvarchar"
                Case "decimal", "numeric", "money" : Return "numeric"
                Case "tinyint", "smallint", "int" : Return "int"
                Case "real" : Return "float"
                Case "smalldatetime", "datetime2" : Return "datetime"
                Case Else : Return b
            End Select
        End Function

        ''' <summary>Reads text as SQL Server does when it converts it to datetime ('' is 1900-01-01, 'yyyyMMdd', ISO forms).</summary>
        Public Function ParseDate(s As String) As DateTime
            s = s.Trim()
            If s = "" Then Return New DateTime(1900, 1, 1)
            Dim d As DateTime
            If DateTime.TryParseExact(s, {"yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss.fff", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff"}, Inv, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, Inv, DateTimeStyles.None, d) Then Return d
            Throw New SqlError("Conversion failed when converting date and/or time from character string.")
        End Function

        ''' <summary>Converts a value to a declared variable type, as SQL Server does on SET.</summary>
        Public Function ToType(v As Tok, declType As String) As Tok
            If v.IsNull Then Return New Tok(TokKind.Word, "NULL", declType)
            Select Case BaseType(declType)
                Case "datetime", "date"
                    Dim d As DateTime
                    If v.Kind = TokKind.Num Then
                        d = New DateTime(1900, 1, 1).AddDays(Double.Parse(v.Text, Inv))
                    Else
                        d = ParseDate(v.Text)
                    End If
                    Dim ty = BaseType(declType)
                    Return New Tok(TokKind.Str, d.ToString(If(ty = "date", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.fff"), Inv), ty)
                Case "numeric", "int", "bigint", "float", "bit"
                    Dim s = v.Text.Trim()
                    ' 'true' and 'false' become 1 and 0 for every numeric type here, while SQL
                    ' Server accepts them only for bit.
                    If v.Kind = TokKind.Str AndAlso s.Equals("true", StringComparison.OrdinalIgnoreCase) Then s = "1"
                    If v.Kind = TokKind.Str AndAlso s.Equals("false", StringComparison.OrdinalIgnoreCase) Then s = "0"
                    If s = "" AndAlso BaseType(declType) <> "numeric" Then s = "0"
                    Dim d As Decimal
                    If Not Decimal.TryParse(s, NumberStyles.Float, Inv, d) Then Throw New SqlError("Error converting data type varchar to " & declType & ".")
                    ' Text such as '1.5' is truncated to 1 and no range is checked for int. SQL
                    ' Server fails to convert such text to int and raises an overflow for values
                    ' out of range.
                    If BaseType(declType) = "int" OrElse BaseType(declType) = "bigint" Then d = Decimal.Truncate(d)
                    If BaseType(declType) = "bit" Then d = If(d <> 0, 1, 0)
                    Return New Tok(TokKind.Num, d.ToString(Inv), If(BaseType(declType) = "numeric" AndAlso declType.Contains("("), declType.Replace("decimal", "numeric"), BaseType(declType)))
                Case Else
                    Return New Tok(TokKind.Str, v.Text, "nvarchar")
            End Select
        End Function
#End Region

#Region "Rewrite"
        ''' <summary>Rewrites one T-SQL statement (parameters and variables already put in) into PostgreSQL.</summary>
        Public Function Rewrite(toks As List(Of Tok)) As List(Of Tok)
            Dim r = Names(toks)
            r = Funcs(r)
            r = Coerce(r)
            For i = 0 To r.Count - 1
                If r(i).IsSym("+") AndAlso ((i > 0 AndAlso IsText(r(i - 1))) OrElse (i + 1 < r.Count AndAlso IsText(Operand(r, i + 1)))) Then r(i) = New Tok(TokKind.Sym, "||")
                ' LIKE matching now ignores case, as under a case-insensitive SQL Server
                ' collation. But = and the other comparisons on text stay case-sensitive in
                ' PostgreSQL, where SQL Server under such a collation ignores case there too.
                If r(i).IsWord("LIKE") Then r(i) = New Tok(TokKind.Word, "ILIKE")
            Next
            Return r
        End Function

        ''' <summary>Puts in parameter and variable values, @@ROWCOUNT and SCOPE_IDENTITY().</summary>
        Public Function Substitute(toks As List(Of Tok), vars As Dictionary(Of String, Tok), rowCount As Long) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.Kind = TokKind.Param Then
                    If t.Text.Equals("@@ROWCOUNT", StringComparison.OrdinalIgnoreCase) Then
                        r.Add(New Tok(TokKind.Num, rowCount.ToString(Inv), "int"))
                    ElseIf t.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                        r.AddRange(Tokenize("CAST(lastval() AS numeric(38,0))"))
                    ElseIf vars.ContainsKey(t.Text) Then
                        Dim v = vars(t.Text)
                        r.Add(New Tok(v.Kind, v.Text, v.Type))
                    Else
                        Throw New SqlError("Must declare the scalar variable """ & t.Text & """.")
                    End If
                ElseIf t.IsWord("SCOPE_IDENTITY") AndAlso i + 2 < toks.Count AndAlso toks(i + 1).IsSym("(") AndAlso toks(i + 2).IsSym(")") Then
                    ' SCOPE_IDENTITY() and @@IDENTITY both become lastval(): the last sequence
                    ' value drawn in the session, triggers included. SQL Server's SCOPE_IDENTITY()
                    ' ignores inserts made by triggers. Both SQL Server functions give NULL where
                    ' lastval() fails because no value has been drawn yet.
                    r.AddRange(Tokenize("CAST(lastval() AS numeric(38,0))"))
                    i += 2
                Else
                    r.Add(t)
                End If
                i += 1
            End While
            Return r
        End Function

        ''' <summary>db..TABLE names, WITH(NOLOCK) hints, TOP n and OUTER APPLY.</summary>
        Private Function Names(toks As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim top As String = Nothing
            Dim depth = 0
            Dim applies As New Stack(Of Integer)
            Dim awaitAlias = False
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.Kind = TokKind.Word AndAlso i + 3 < toks.Count AndAlso toks(i + 1).IsSym(".") AndAlso toks(i + 2).IsSym(".") AndAlso toks(i + 3).Kind = TokKind.Word Then
                    i += 3
                    Continue While
                End If
                ' The hint is dropped and PostgreSQL reads only committed rows, where SQL Server's
                ' NOLOCK would read uncommitted changes of other transactions.
                If t.IsWord("WITH") AndAlso i + 3 < toks.Count AndAlso toks(i + 1).IsSym("(") AndAlso toks(i + 2).IsWord("NOLOCK") AndAlso toks(i + 3).IsSym(")") Then
                    i += 4
                    Continue While
                End If
                ' Only TOP followed by a bare number becomes a trailing LIMIT; TOP (n), also valid
                ' in SQL Server, passes through unchanged.
                If t.IsWord("TOP") AndAlso top Is Nothing AndAlso depth = 0 AndAlso i + 1 < toks.Count AndAlso toks(i + 1).Kind = TokKind.Num Then
                    top = toks(i + 1).Text
                    i += 2
                    Continue While
                End If
                If t.IsWord("OUTER") AndAlso i + 1 < toks.Count AndAlso toks(i + 1).IsWord("APPLY") Then
                    ' CROSS APPLY, which SQL Server also has, is left as written.
                    r.AddRange(Words("LEFT", "JOIN", "LATERAL"))
                    applies.Push(depth)
                    i += 2
                    Continue While
                End If
                If awaitAlias AndAlso t.Kind = TokKind.Word AndAlso Not t.IsWord("AS") Then
                    r.Add(t)
                    r.AddRange(Words("ON", "TRUE"))
                    awaitAlias = False
                    i += 1
                    Continue While
                End If
                If t.IsSym("(") Then depth += 1
                If t.IsSym(")") Then
                    depth -= 1
                    If applies.Count > 0 AndAlso applies.Peek() = depth Then
                        applies.Pop()
                        awaitAlias = True
                    End If
                End If
                r.Add(t)
                i += 1
            End While
            If top IsNot Nothing Then r.AddRange({New Tok(TokKind.Word, "LIMIT"), New Tok(TokKind.Num, top)})
            Return r
        End Function

        ''' <summary>ISNULL, CONVERT, YEAR, MONTH and DAY in PostgreSQL's terms.</summary>
        Private Function Funcs(toks As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                Dim name = If(t.Kind = TokKind.Word AndAlso Not t.Quoted, t.Text.ToUpperInvariant(), "")
                If i + 1 < toks.Count AndAlso toks(i + 1).IsSym("(") AndAlso {"ISNULL", "CONVERT", "YEAR", "MONTH", "DAY"}.Contains(name) Then
                    Dim e = MatchParen(toks, i + 1)
                    Dim args = SplitArgs(toks, i + 2, e - 1).Select(Function(a) Funcs(a)).ToList()
                    Select Case name
                        Case "ISNULL"
                            ' SQL Server's ISNULL takes the type of its first argument and cuts a
                            ' longer replacement to fit (a varchar(2) column with 'abc' gives
                            ' 'ab'). COALESCE here takes its type by PostgreSQL's rules.
                            r.AddRange(Words("COALESCE", "("))
                            r.AddRange(args(0))
                            r.Add(New Tok(TokKind.Sym, ","))
                            r.AddRange(args(1))
                            r.Add(New Tok(TokKind.Sym, ")"))
                        Case "CONVERT"
                            Dim type = PgType(args(0))
                            r.AddRange(Words("CAST", "("))
                            If args.Count > 2 Then
                                Dim fmt As String
                                ' The style only formats the value through to_char. SQL Server
                                ' also uses it to read text into a date, as in CONVERT(datetime,
                                ' '31.12.2020', 104), which this rewrite does not do.
                                Select Case args(2)(0).Text
                                    Case "104" : fmt = "DD.MM.YYYY"
                                    Case "103" : fmt = "DD/MM/YYYY"
                                    Case "112" : fmt = "YYYYMMDD"
                                    Case "108" : fmt = "HH24:MI:SS"
                                    ' Every other style, 101 (mm/dd/yyyy) among them, gets this
                                    ' ISO layout, where SQL Server formats each style its own way.
                                    Case Else : fmt = "YYYY-MM-DD HH24:MI:SS"
                                End Select
                                r.AddRange(Words("to_char", "("))
                                r.AddRange(args(1))
                                r.AddRange({New Tok(TokKind.Sym, ","), New Tok(TokKind.Str, fmt), New Tok(TokKind.Sym, ")")})
                            Else
                                r.AddRange(args(1))
                            End If
                            r.Add(New Tok(TokKind.Word, "AS"))
                            r.AddRange(type)
                            r.Add(New Tok(TokKind.Sym, ")"))
                        Case Else
                            r.AddRange(Words("CAST", "(", "EXTRACT", "(", name, "FROM"))
                            r.AddRange(args(0))
                            r.AddRange(Words(")", "AS", "int", ")"))
                    End Select
                    i = e + 1
                    Continue While
                End If
                r.Add(t)
                i += 1
            End While
            Return r
        End Function

        ''' <summary>A T-SQL type (tokens such as nvarchar ( 10 )) as a PostgreSQL type.</summary>
        Private Function PgType(type As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)(type)
            Dim map As String
            Select Case type(0).Text.ToLowerInvariant()
                Case "nvarchar", "varchar"
                    If type.Count > 2 AndAlso type(2).IsWord("max") Then Return Words("text")
                    map = "varchar"
                Case "nchar" : map = "char"
                Case "datetime", "datetime2", "smalldatetime" : map = "timestamp"
                ' bit becomes smallint, so CONVERT(bit, 5) gives 5 here where SQL Server gives 1.
                ' tinyint's 0 to 255 range is not enforced either.
                Case "bit", "tinyint" : map = "smallint"
                Case "float" : map = "float8"
                Case "decimal" : map = "numeric"
                Case "money" : Return Tokenize("numeric(19,4)")
                Case Else : map = type(0).Text
            End Select
            r(0) = New Tok(TokKind.Word, map)
            Return r
        End Function

        Private Function IsCmp(t As Tok) As Boolean
            Return t.Kind = TokKind.Sym AndAlso {"=", "<>", "!=", "<", ">", "<=", ">="}.Contains(t.Text)
        End Function

        ''' <summary>The token that names an operand starting at i (the column of A.COL).</summary>
        Private Function Operand(toks As List(Of Tok), i As Integer) As Tok
            If i + 2 < toks.Count AndAlso toks(i).Kind = TokKind.Word AndAlso toks(i + 1).IsSym(".") Then Return toks(i + 2)
            Return toks(i)
        End Function

        ''' <summary>The T-SQL base type of an operand: a schema column or a value of known type.</summary>
        Private Function OperandType(t As Tok) As String
            If t.Kind = TokKind.Word AndAlso Not t.IsNull Then
                Dim ty As String = Nothing
                Schema.Columns.TryGetValue(t.Text, ty)
                Return ty
            End If
            If t.IsValue OrElse t.IsNull Then Return BaseType(t.Type)
            Return Nothing
        End Function

        Private Function IsText(t As Tok) As Boolean
            If t.Kind = TokKind.Str Then Return t.Type Is Nothing OrElse t.Type = "nvarchar"
            Return t.Kind = TokKind.Word AndAlso OperandType(t) = "nvarchar"
        End Function

        ''' <summary>SQL Server's implicit conversion of a literal to the type of what it meets.</summary>
        Private Function CoerceValue(t As Tok, ty As String) As Tok
            If ty Is Nothing Then Return t
            If t.Kind = TokKind.Str AndAlso (t.Type Is Nothing OrElse t.Type = "nvarchar") Then
                Dim v = t.Text.Trim()
                Select Case ty
                    Case "datetime", "date"
                        Return New Tok(TokKind.Str, ParseDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv), "datetime")
                    Case "int", "bigint", "numeric", "float"
                        ' '' becomes 0 for numeric as well; SQL Server turns '' into 0 for int and
                        ' float but fails to convert it to decimal.
                        If v = "" Then Return New Tok(TokKind.Num, "0", ty)
                    Case "bit"
                        If v.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return New Tok(TokKind.Num, "1", "bit")
                        If v.Equals("false", StringComparison.OrdinalIgnoreCase) OrElse v = "" Then Return New Tok(TokKind.Num, "0", "bit")
                End Select
            ElseIf t.Kind = TokKind.Num AndAlso (ty = "datetime" OrElse ty = "date") Then
                Return New Tok(TokKind.Str, New DateTime(1900, 1, 1).AddDays(Double.Parse(t.Text, Inv)).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv), "datetime")
            End If
            Return t
        End Function

        Private Function Coerce(toks As List(Of Tok)) As List(Of Tok)
            Dim r As New List(Of Tok)(toks)
            Dim n = r.Count
            ' INSERT INTO T (columns) VALUES (values): each value meets its column.
            If n > 0 AndAlso r(0).IsWord("INSERT") Then
                Dim open = r.FindIndex(Function(x) x.IsSym("("))
                Dim vals = r.FindIndex(Function(x) x.IsWord("VALUES"))
                If open > 0 AndAlso vals > open AndAlso vals + 1 < n AndAlso r(vals + 1).IsSym("(") Then
                    Dim cols = SplitArgs(r, open + 1, MatchParen(r, open) - 1)
                    Dim close = MatchParen(r, vals + 1)
                    Dim k = 0, depth = 0
                    For i = vals + 2 To close - 1
                        If r(i).IsSym("(") Then depth += 1
                        If r(i).IsSym(")") Then depth -= 1
                        If r(i).IsSym(",") AndAlso depth = 0 Then k += 1
                        If r(i).IsValue AndAlso depth = 0 AndAlso k < cols.Count AndAlso cols(k).Count = 1 AndAlso (r(i - 1).IsSym(",") OrElse r(i - 1).IsSym("(")) AndAlso (r(i + 1).IsSym(",") OrElse r(i + 1).IsSym(")")) Then
                            r(i) = CoerceValue(r(i), OperandType(cols(k)(0)))
                        End If
                    Next
                End If
            End If
            For i = 0 To n - 1
                Dim t = r(i)
                If Not t.IsValue Then Continue For
                If i >= 2 AndAlso IsCmp(r(i - 1)) Then
                    r(i) = CoerceValue(t, OperandType(r(i - 2)))
                ElseIf i + 2 < n AndAlso IsCmp(r(i + 1)) Then
                    r(i) = CoerceValue(t, OperandType(Operand(r, i + 2)))
                ElseIf i >= 2 AndAlso r(i - 1).IsWord("BETWEEN") Then
                    Dim ty = OperandType(r(i - 2))
                    r(i) = CoerceValue(t, ty)
                    Dim depth = 0
                    For j = i + 1 To n - 2
                        If r(j).IsSym("(") Then depth += 1
                        If r(j).IsSym(")") Then depth -= 1
                        If depth = 0 AndAlso r(j).IsWord("AND") Then
                            If r(j + 1).IsValue Then r(j + 1) = CoerceValue(r(j + 1), ty)
                            Exit For
                        End If
                    Next
                End If
            Next
            ' X IN (values)
            For i = 1 To n - 2
                If r(i).IsWord("IN") AndAlso r(i + 1).IsSym("(") Then
                    Dim ty = OperandType(r(i - 1))
                    If ty Is Nothing Then Continue For
                    Dim close = MatchParen(r, i + 1)
                    For j = i + 2 To close - 1
                        If r(j).IsValue Then r(j) = CoerceValue(r(j), ty)
                    Next
                End If
            Next
            Return r
        End Function
#End Region

#Region "UNION"
        ''' <summary>Splits a statement at its top-level UNION [ALL]; the last part loses its ORDER BY, given back in orderBy.</summary>
        Public Function UnionBranches(toks As List(Of Tok), ByRef seps As List(Of List(Of Tok)), ByRef orderBy As List(Of Tok)) As List(Of List(Of Tok))
            Dim branches As New List(Of List(Of Tok))
            seps = New List(Of List(Of Tok))
            orderBy = New List(Of Tok)
            Dim cur As New List(Of Tok)
            Dim depth = 0
            Dim i = 0
            While i < toks.Count
                Dim t = toks(i)
                If t.IsSym("(") Then depth += 1
                If t.IsSym(")") Then depth -= 1
                If depth = 0 AndAlso t.IsWord("UNION") Then
                    branches.Add(cur)
                    cur = New List(Of Tok)
                    Dim sep As New List(Of Tok) From {t}
                    If i + 1 < toks.Count AndAlso toks(i + 1).IsWord("ALL") Then
                        sep.Add(toks(i + 1))
                        i += 1
                    End If
                    seps.Add(sep)
                ElseIf depth = 0 AndAlso branches.Count > 0 AndAlso t.IsWord("ORDER") Then
                    orderBy = toks.GetRange(i, toks.Count - i)
                    Exit While
                Else
                    cur.Add(t)
                End If
                i += 1
            End While
            branches.Add(cur)
            Return branches
        End Function

        ''' <summary>The select-list items of a branch and where the list starts and ends.</summary>
        Public Function SelectItems(branch As List(Of Tok), ByRef first As Integer, ByRef last As Integer) As List(Of List(Of Tok))
            first = 1
            If branch.Count > 1 AndAlso (branch(1).IsWord("DISTINCT") OrElse branch(1).IsWord("ALL")) Then first = 2
            Dim depth = 0
            last = branch.Count - 1
            For i = first To branch.Count - 1
                If branch(i).IsSym("(") Then depth += 1
                If branch(i).IsSym(")") Then depth -= 1
                If depth = 0 AndAlso branch(i).IsWord("FROM") Then
                    last = i - 1
                    Exit For
                End If
            Next
            Return SplitArgs(branch, first, last)
        End Function

        ''' <summary>An item converted to a category that SQL Server's type precedence gives the column.</summary>
        Public Function ConvertItem(item As List(Of Tok), target As String, pgType As String) As List(Of Tok)
            Dim expr = item
            Dim [alias] As Tok = Nothing
            If item.Count >= 2 AndAlso item(item.Count - 1).Kind = TokKind.Word Then
                Dim p = item(item.Count - 2)
                If p.IsWord("AS") Then
                    [alias] = item(item.Count - 1)
                    expr = item.GetRange(0, item.Count - 2)
                ElseIf p.IsValue OrElse p.IsSym(")") OrElse (p.Kind = TokKind.Word AndAlso Not {"AND", "OR", "NOT", "ELSE", "THEN", "WHEN", "IS"}.Contains(p.Text.ToUpperInvariant())) Then
                    [alias] = item(item.Count - 1)
                    expr = item.GetRange(0, item.Count - 1)
                End If
            ElseIf item.Count >= 1 AndAlso item(item.Count - 1).Kind = TokKind.Word Then
                [alias] = item(item.Count - 1)
            End If
            Dim r As New List(Of Tok)
            If expr.Count = 1 AndAlso expr(0).IsValue Then
                Dim t = expr(0)
                If target = "datetime" Then
                    r.Add(CoerceValue(t, "datetime"))
                ElseIf t.Kind = TokKind.Str Then
                    Dim v = t.Text.Trim()
                    r.Add(New Tok(TokKind.Num, If(v = "", "0", v)))
                Else
                    r.Add(New Tok(TokKind.Str, t.Text))
                End If
            Else
                r.AddRange(Words("CAST", "("))
                r.AddRange(expr)
                r.Add(New Tok(TokKind.Word, "AS"))
                r.Add(New Tok(TokKind.Word, pgType))
                r.Add(New Tok(TokKind.Sym, ")"))
            End If
            If [alias] IsNot Nothing Then
                r.Add(New Tok(TokKind.Word, "AS"))
                r.Add([alias])
            End If
            Return r
        End Function
#End Region
    End Module

End Namespace
