' Stand-in for Microsoft SQL Server: a small TDS server that hands the work to PostgreSQL.
' This file reads and writes TDS 7.4 messages and tokens as the client's SqlClient uses them.
Imports System.Numerics

Namespace Global.ValneFen.SqlServer

    ''' <summary>Reads whole client messages and writes responses split into packets.</summary>
    Friend Class TdsStream
        Private ReadOnly _s As Stream
        Public PacketSize As Integer = 4096

        Public Sub New(s As Stream)
            _s = s
        End Sub

        ''' <summary>One message (all packets up to end of message), or Nothing when the client has gone.</summary>
        Public Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
            Dim ms As New MemoryStream
            Dim first = True
            Do
                Dim h = ReadExact(8)
                If h Is Nothing Then Return Nothing
                If first Then
                    type = h(0)
                    status = h(1)
                    first = False
                End If
                Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
                If (h(1) And 1) <> 0 Then Exit Do
            Loop
            Return ms.ToArray()
        End Function

        Private Function ReadExact(n As Integer) As Byte()
            Dim b(n - 1) As Byte
            Dim got = 0
            While got < n
                Dim r = _s.Read(b, got, n - got)
                If r <= 0 Then Return Nothing
                got += r
            End While
            Return b
        End Function

        Public Sub WriteMessage(type As Byte, data As Byte())
            Dim max = PacketSize - 8
            Dim off = 0
            Dim id = 1
            Do
                Dim n = Math.Min(max, data.Length - off)
                Dim last = off + n >= data.Length
                Dim pkt(n + 7) As Byte
                pkt(0) = type
                pkt(1) = If(last, 1, 0)
                pkt(2) = CByte((n + 8) >> 8)
                pkt(3) = CByte((n + 8) And 255)
                ' Bytes 4 and 5 of every packet header stay zero here, whereas SQL Server puts the
                ' session's SPID there; only the packet id is set, and it wraps at 255.
                pkt(6) = CByte(id And 255)
                Buffer.BlockCopy(data, off, pkt, 8, n)
                _s.Write(pkt, 0, pkt.Length)
                off += n
                id += 1
            Loop Until off >= data.Length
            _s.Flush()
        End Sub
    End Class

    ''' <summary>Reads the fields of a client message.</summary>
    Friend Class TdsReader
        Public ReadOnly Data As Byte()
        Public Pos As Integer

        Public Sub New(data As Byte())
            Me.Data = data
        End Sub

        Public ReadOnly Property AtEnd As Boolean
            Get
                Return Pos >= Data.Length
            End Get
        End Property

        Public Function U8() As Byte
            Pos += 1
            Return Data(Pos - 1)
        End Function

        Public Function U16() As Integer
            Pos += 2
            Return BitConverter.ToUInt16(Data, Pos - 2)
        End Function

        Public Function I32() As Integer
            Pos += 4
            Return BitConverter.ToInt32(Data, Pos - 4)
        End Function

        Public Function I64() As Long
            Pos += 8
            Return BitConverter.ToInt64(Data, Pos - 8)
        End Function

        Public Function Bytes(n As Integer) As Byte()
            Dim b(n - 1) As Byte
            Buffer.BlockCopy(Data, Pos, b, 0, n)
            Pos += n
            Return b
        End Function

        Public Function Ucs2(chars As Integer) As String
            Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2)
            Pos += chars * 2
            Return s
        End Function

        ''' <summary>Skips ALL_HEADERS at the start of a batch, RPC or transaction request.</summary>
        Public Sub SkipAllHeaders()
            Dim total = BitConverter.ToInt32(Data, Pos)
            ' The header contents are skipped unread, so a transaction descriptor or outstanding
            ' request count has no effect in this stub, unlike SQL Server, which uses them.
            If total >= 4 AndAlso total <= Data.Length - Pos Then Pos += total
        End Sub

        ''' <summary>A partially length-prefixed value (the max types): total length, then chunks.</summary>
        Public Function Plp() As Byte()
            Dim total = I64()
            If total = -1 Then Return Nothing
            Dim ms As New MemoryStream
            Do
                Dim n = I32()
                If n = 0 Then Exit Do
                ms.Write(Data, Pos, n)
                Pos += n
            Loop
            Return ms.ToArray()
        End Function

        ''' <summary>Reads a parameter's TYPE_INFO and value; gives the T-SQL type name and the value.</summary>
        Public Function TypedValue(ByRef tsqlType As String) As Object
            Dim t = U8()
            Select Case t
                Case &H26 ' INTN
                    Dim max = U8()
                    Dim n = U8()
                    tsqlType = If(max = 8, "bigint", "int")
                    Select Case n
                        Case 0 : Return DBNull.Value
                        Case 1 : Return CInt(U8())
                        Case 2 : Pos += 2 : Return CInt(BitConverter.ToInt16(Data, Pos - 2))
                        Case 4 : Return I32()
                        Case Else : Return I64()
                    End Select
                Case &H30 : tsqlType = "int" : Return CInt(U8())
                Case &H34 : tsqlType = "int" : Pos += 2 : Return CInt(BitConverter.ToInt16(Data, Pos - 2))
                Case &H38 : tsqlType = "int" : Return I32()
                Case &H7F : tsqlType = "bigint" : Return I64()
                Case &H32 : tsqlType = "bit" : Return CInt(U8())
                Case &H68 ' BITN
                    U8()
                    tsqlType = "bit"
                    If U8() = 0 Then Return DBNull.Value
                    Return CInt(U8())
                Case &H6A, &H6C ' DECIMALN, NUMERICN
                    U8()
                    Dim prec = U8()
                    Dim scale = U8()
                    tsqlType = "numeric(" & prec & "," & scale & ")"
                    Dim n = U8()
                    If n = 0 Then Return DBNull.Value
                    Dim sign = U8()
                    Dim mag As New BigInteger(Bytes(n - 1).Concat({CByte(0)}).ToArray())
                    If sign = 0 Then mag = -mag
                    Return BigToDecimal(mag, scale)
                Case &H6D ' FLTN
                    U8()
                    tsqlType = "float"
                    Dim n = U8()
                    If n = 0 Then Return DBNull.Value
                    If n = 4 Then Pos += 4 : Return CDbl(BitConverter.ToSingle(Data, Pos - 4))
                    Pos += 8
                    Return BitConverter.ToDouble(Data, Pos - 8)
                Case &H3E : tsqlType = "float" : Pos += 8 : Return BitConverter.ToDouble(Data, Pos - 8)
                Case &H6E ' MONEYN
                    U8()
                    ' Money and smallmoney parameters are typed here as numeric(19,4), whereas SQL
                    ' Server keeps them as money values.
                    tsqlType = "numeric(19,4)"
                    Dim n = U8()
                    If n = 0 Then Return DBNull.Value
                    If n = 4 Then Return I32() / 10000D
                    Dim hi As Long = I32()
                    Dim lo As Long = I32() And &HFFFFFFFFL
                    Return ((hi << 32) Or lo) / 10000D
                Case &H6F ' DATETIMN
                    U8()
                    tsqlType = "datetime"
                    Dim n = U8()
                    If n = 0 Then Return DBNull.Value
                    If n = 4 Then
                        Dim d = U16()
                        Return New DateTime(1900, 1, 1).AddDays(d).AddMinutes(U16())
                    End If
                    Dim days = I32()
                    Dim ticks = CUInt(I32() And &HFFFFFFFFL)
                    Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0))
                Case &H28 ' DATEN
                    tsqlType = "date"
                    If U8() = 0 Then Return DBNull.Value
                    Return DateTime.MinValue.AddDays(Day3())
                Case &H29, &H2A, &H2B ' TIMEN, DATETIME2N, DATETIMEOFFSETN
                    Dim scale = U8()
                    Dim n = U8()
                    ' A time parameter becomes nvarchar text here, and a datetimeoffset parameter
                    ' becomes a plain datetime with the offset added and then dropped, whereas SQL
                    ' Server keeps time and datetimeoffset as their own types.
                    tsqlType = If(t = &H29, "nvarchar", "datetime")
                    If n = 0 Then Return DBNull.Value
                    Dim tl = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                    Dim tb = Bytes(tl).Concat(New Byte(7 - tl) {}).ToArray()
                    Dim time = BitConverter.ToInt64(tb, 0) * CLng(Math.Pow(10, 7 - scale))
                    If t = &H29 Then Return TimeSpan.FromTicks(time).ToString()
                    Dim value = DateTime.MinValue.AddDays(Day3()).AddTicks(time)
                    If t = &H2B Then value = value.AddMinutes(BitConverter.ToInt16(Bytes(2), 0))
                    Return value
                Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                    Dim max = U16()
                    Dim coll As Byte() = Nothing
                    If t <> &HA5 AndAlso t <> &HAD Then coll = Bytes(5)
                    Dim raw As Byte()
                    If max = &HFFFF Then
                        raw = Plp()
                    Else
                        Dim n = U16()
                        raw = If(n = &HFFFF, Nothing, Bytes(n))
                    End If
                    tsqlType = If(coll Is Nothing, "varbinary", "nvarchar")
                    If raw Is Nothing Then Return DBNull.Value
                    If coll Is Nothing Then Return raw
                    If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(raw)
                    Return CollationEncoding(coll).GetString(raw)
                Case &H63, &H23 ' NTEXT, TEXT (long strings): 4-byte lengths
                    I32()
                    Dim coll = Bytes(5)
                    Dim n = I32()
                    tsqlType = "nvarchar"
                    If n = -1 Then Return DBNull.Value
                    Dim raw = Bytes(n)
                    Return If(t = &H63, Encoding.Unicode.GetString(raw), CollationEncoding(coll).GetString(raw))
                Case Else
                    Throw New NotSupportedException("Parameter type 0x" & t.ToString("X2") & " is not supported.")
            End Select
        End Function

        Private Function Day3() As Integer
            Dim b = Bytes(3)
            Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
        End Function

        ''' <summary>The code page of a varchar value from its collation's locale.</summary>
        Private Shared Function CollationEncoding(coll As Byte()) As Encoding
            Dim lcid = BitConverter.ToInt32(coll, 0) And &HFFFFF
            Try
                Return Encoding.GetEncoding(New CultureInfo(lcid).TextInfo.ANSICodePage)
            Catch ex As Exception
                Return Encoding.GetEncoding(1252)
            End Try
        End Function

        Public Shared Function BigToDecimal(mag As BigInteger, scale As Integer) As Decimal
            Dim neg = mag.Sign < 0
            Dim b = BigInteger.Abs(mag).ToByteArray().Concat(New Byte(12) {}).ToArray()
            Return New Decimal(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), neg, CByte(scale))
        End Function
    End Class

    ''' <summary>The TDS column kinds the stand-in sends.</summary>
    Friend Enum ColKind
        Int
        BigInt
        Bit
        Numeric
        Float
        DateTime
        [Date]
        NVarChar
    End Enum

    Friend Class ColumnInfo
        Public Name As String
        Public Kind As ColKind
        Public Precision As Integer = 38
        Public Scale As Integer
    End Class

    ''' <summary>Builds the tokens of one server response.</summary>
    Friend Class TdsWriter
        Private ReadOnly _ms As New MemoryStream
        Private _lastDone As Integer = -1
        ' Turkish_CI_AS: the client encodes varchar parameters with its code page (1254).
        Public Shared ReadOnly Collation As Byte() = {&H1F, &H4, &HD0, &H0, &H0}

        Public Function ToArray() As Byte()
            Return _ms.ToArray()
        End Function

        Public Sub U8(b As Integer)
            _ms.WriteByte(CByte(b And 255))
        End Sub

        Public Sub U16(v As Integer)
            U8(v) : U8(v >> 8)
        End Sub

        Public Sub I32(v As Integer)
            _ms.Write(BitConverter.GetBytes(v), 0, 4)
        End Sub

        Public Sub I64(v As Long)
            _ms.Write(BitConverter.GetBytes(v), 0, 8)
        End Sub

        Public Sub Raw(b As Byte())
            _ms.Write(b, 0, b.Length)
        End Sub

        Public Sub BVarChar(s As String)
            U8(s.Length)
            Raw(Encoding.Unicode.GetBytes(s))
        End Sub

        Public Sub UsVarChar(s As String)
            U16(s.Length)
            Raw(Encoding.Unicode.GetBytes(s))
        End Sub

        ''' <summary>A token with a two-byte length in front of its body.</summary>
        Private Sub Sized(token As Integer, body As TdsWriter)
            Dim b = body.ToArray()
            U8(token)
            U16(b.Length)
            Raw(b)
        End Sub

        Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
            Dim b As New TdsWriter
            b.U8(type) : b.BVarChar(newValue) : b.BVarChar(oldValue)
            Sized(&HE3, b)
        End Sub

        Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
            Dim b As New TdsWriter
            b.U8(type)
            b.U8(newValue.Length) : b.Raw(newValue)
            b.U8(oldValue.Length) : b.Raw(oldValue)
            Sized(&HE3, b)
        End Sub

        Public Sub LoginAck()
            Dim b As New TdsWriter
            b.U8(1)
            b.Raw({&H74, 0, 0, 4})
            b.BVarChar("Microsoft SQL Server")
            b.Raw({16, 0, 0, 0})
            Sized(&HAD, b)
        End Sub

        Public Sub [Error](number As Integer, severity As Integer, message As String)
            Dim b As New TdsWriter
            ' The state is always 1, the server name fixed, the procedure name empty and the line
            ' number 1, whereas SQL Server fills these from the actual error.
            b.I32(number) : b.U8(1) : b.U8(severity)
            b.UsVarChar(If(message.Length > 4000, message.Substring(0, 4000), message))
            b.BVarChar("VALNEFEN") : b.BVarChar("") : b.I32(1)
            Sized(&HAA, b)
        End Sub

        ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF); MORE is set and cleared on the last one by Finish.</summary>
        Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
            U8(token)
            _lastDone = CInt(_ms.Position)
            U16(status Or 1) : U16(curCmd) : I64(count)
        End Sub

        ''' <summary>Clears the MORE bit of the last DONE token, ending the response.</summary>
        Public Sub Finish()
            If _lastDone < 0 Then Done(&HFD, 0, 0, 0)
            _ms.Position = _lastDone
            Dim lo = _ms.ReadByte()
            _ms.Position = _lastDone
            _ms.WriteByte(CByte(lo And &HFE))
            _ms.Position = _ms.Length
        End Sub

        Public Sub ReturnStatus(v As Integer)
            U8(&H79) : I32(v)
        End Sub

        Public Sub ColMetadata(cols As List(Of ColumnInfo))
            U8(&H81)
            U16(cols.Count)
            For Each c In cols
                ' Every column is declared nullable with user type 0, whatever the source column
                ' allows, whereas SQL Server reports each column's real nullability and type.
                I32(0)
                U16(1) ' nullable
                Select Case c.Kind
                    Case ColKind.Int : U8(&H26) : U8(4)
                    Case ColKind.BigInt : U8(&H26) : U8(8)
                    Case ColKind.Bit : U8(&H68) : U8(1)
                    Case ColKind.Numeric : U8(&H6C) : U8(NumericSize(c.Precision)) : U8(c.Precision) : U8(c.Scale)
                    Case ColKind.Float : U8(&H6D) : U8(8)
                    Case ColKind.DateTime : U8(&H6F) : U8(8)
                    Case ColKind.Date : U8(&H28)
                    ' Text columns are always declared as nvarchar(4000) with the fixed collation,
                    ' and Row cuts longer values to 4000 characters, whereas SQL Server sends
                    ' nvarchar(max) values whole in PLP form.
                    Case Else : U8(&HE7) : U16(8000) : Raw(Collation)
                End Select
                BVarChar(c.Name)
            Next
        End Sub

        Private Shared Function NumericSize(precision As Integer) As Integer
            If precision <= 9 Then Return 5
            If precision <= 19 Then Return 9
            If precision <= 28 Then Return 13
            Return 17
        End Function

        Public Sub Row(cols As List(Of ColumnInfo), values As Object())
            U8(&HD1)
            For i = 0 To cols.Count - 1
                Dim v = values(i)
                Dim c = cols(i)
                If v Is Nothing OrElse TypeOf v Is DBNull Then
                    If c.Kind = ColKind.NVarChar Then U16(&HFFFF) Else U8(0)
                    Continue For
                End If
                Select Case c.Kind
                    Case ColKind.Int : U8(4) : I32(Convert.ToInt32(v))
                    Case ColKind.BigInt : U8(8) : I64(Convert.ToInt64(v))
                    Case ColKind.Bit : U8(1) : U8(If(Convert.ToBoolean(v), 1, 0))
                    Case ColKind.Float : U8(8) : Raw(BitConverter.GetBytes(Convert.ToDouble(v)))
                    Case ColKind.Numeric
                        Dim d = Math.Round(Convert.ToDecimal(v), c.Scale, MidpointRounding.AwayFromZero)
                        Dim bits = Decimal.GetBits(d)
                        Dim mag = New BigInteger(BitConverter.GetBytes(bits(0)).Concat(BitConverter.GetBytes(bits(1))).Concat(BitConverter.GetBytes(bits(2))).Concat({CByte(0)}).ToArray())
                        mag *= BigInteger.Pow(10, c.Scale - ((bits(3) >> 16) And 255))
                        Dim size = NumericSize(c.Precision)
                        Dim mb = mag.ToByteArray().Concat(New Byte(size) {}).Take(size - 1).ToArray()
                        U8(size) : U8(If(d < 0, 0, 1)) : Raw(mb)
                    Case ColKind.DateTime
                        Dim t = CDate(v)
                        Dim days = CInt((t.Date - New DateTime(1900, 1, 1)).TotalDays)
                        U8(8) : I32(days) : I32(CInt(Math.Round(t.TimeOfDay.Ticks / 10000000.0 * 300)))
                    Case ColKind.Date
                        Dim days = CInt((CDate(v).Date - DateTime.MinValue).TotalDays)
                        U8(3) : U8(days) : U8(days >> 8) : U8(days >> 16)
                    Case Else
                        Dim s = Convert.ToString(v, CultureInfo.InvariantCulture)
                        If s.Length > 4000 Then s = s.Substring(0, 4000)
                        U16(s.Length * 2) : Raw(Encoding.Unicode.GetBytes(s))
                End Select
            Next
        End Sub
    End Class

End Namespace
