' Stands in for SQL Server: reading the values SqlClient sends in TDS messages, and writing the tokens of
' the answers (little-endian throughout, as TDS is inside its packets).
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text

''' <summary>One stored procedure parameter as sent in an RPC request.</summary>
Friend Class RpcParameter
    Public Name As String
    ''' <summary>The value as PostgreSQL input text, or Nothing for NULL.</summary>
    Public Value As String
    ''' <summary>SqlClient sends a parameter whose Value is Nothing with the "default" flag: not supplied.</summary>
    Public IsDefault As Boolean
End Class

Friend Class WireReader
    Private ReadOnly _data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte())
        _data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= _data.Length
        End Get
    End Property

    Public Function PeekByte() As Byte
        Return _data(Position)
    End Function

    Public Function U8() As Byte
        Position += 1
        Return _data(Position - 1)
    End Function

    Public Function U16() As Integer
        Position += 2
        Return BitConverter.ToUInt16(_data, Position - 2)
    End Function

    Public Function I32() As Integer
        Position += 4
        Return BitConverter.ToInt32(_data, Position - 4)
    End Function

    Public Function U32() As UInteger
        Position += 4
        Return BitConverter.ToUInt32(_data, Position - 4)
    End Function

    Public Function U64() As ULong
        Position += 8
        Return BitConverter.ToUInt64(_data, Position - 8)
    End Function

    Public Function Bytes(count As Integer) As Byte()
        If count < 0 OrElse Position + count > _data.Length Then Throw New InvalidDataException("truncated TDS message")
        Dim result(count - 1) As Byte
        Array.Copy(_data, Position, result, 0, count)
        Position += count
        Return result
    End Function

    Public Function Ucs2(chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(chars * 2))
    End Function

    ''' <summary>ALL_HEADERS (transaction descriptor and so on) before a batch or an RPC: skipped.</summary>
    Public Sub SkipAllHeaders()
        If _data.Length < 4 Then Return
        Dim total = BitConverter.ToInt32(_data, Position)
        If total >= 4 AndAlso total <= _data.Length - Position Then Position += total
    End Sub

    ''' <summary>One RPC of a request: the procedure's name and its parameters, up to the batch separator.</summary>
    Public Function ReadRpc(parameters As List(Of RpcParameter)) As String
        Dim name As String
        Dim nameLength = U16()
        If nameLength = &HFFFF Then
            Dim procId = U16()
            name = If(procId = 10, "sp_executesql", $"sp_{procId}")
        Else
            name = Ucs2(nameLength)
        End If
        U16() ' option flags
        While Not AtEnd
            Dim b = PeekByte()
            If b = &H80 OrElse b = &HFF OrElse b = &HFE Then ' separators between RPCs of one request
                Position += 1
                Exit While
            End If
            Dim p As New RpcParameter()
            p.Name = Ucs2(U8())
            Dim status = U8()
            p.Value = ReadValue()
            p.IsDefault = (status And &H2) <> 0
            parameters.Add(p)
        End While
        Return name
    End Function

    ''' <summary>TYPE_INFO and value of one parameter, turned into PostgreSQL input text.</summary>
    Private Function ReadValue() As String
        Dim type = U8()
        Select Case type
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 ' INTN BITN FLTN DATETIMEN MONEYN GUID
                U8()
                Dim length = U8()
                If length = 0 Then Return Nothing
                Return FixedText(type, Bytes(length))
            Case &H30 : Return FixedText(&H26, Bytes(1)) ' tinyint
            Case &H34 : Return FixedText(&H26, Bytes(2)) ' smallint
            Case &H38 : Return FixedText(&H26, Bytes(4)) ' int
            Case &H7F : Return FixedText(&H26, Bytes(8)) ' bigint
            Case &H32 : Return FixedText(&H68, Bytes(1)) ' bit
            Case &H3B : Return FixedText(&H6D, Bytes(4)) ' real
            Case &H3E : Return FixedText(&H6D, Bytes(8)) ' float
            Case &H3D : Return FixedText(&H6F, Bytes(8)) ' datetime
            Case &H3A : Return FixedText(&H6F, Bytes(4)) ' smalldatetime
            Case &H3C : Return FixedText(&H6E, Bytes(8)) ' money
            Case &H7A : Return FixedText(&H6E, Bytes(4)) ' smallmoney
            Case &H6A, &H6C ' DECIMALN NUMERICN
                U8()
                U8() ' precision
                Dim scale = U8()
                Dim length = U8()
                If length = 0 Then Return Nothing
                Dim positive = U8() = 1
                Return DecimalText(positive, Bytes(length - 1), scale)
            Case &H28 ' DATEN
                Dim length = U8()
                If length = 0 Then Return Nothing
                Return DayNumber(Bytes(3)).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Case &H29, &H2A, &H2B ' TIMEN DATETIME2N DATETIMEOFFSETN
                Dim scale = U8()
                Dim length = U8()
                If length = 0 Then Return Nothing
                Dim timeLength = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim timeBytes = Bytes(timeLength)
                Dim units As Long = 0
                For k = timeLength - 1 To 0 Step -1
                    units = units * 256 + timeBytes(k)
                Next
                Dim time = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scale)))
                If type = &H29 Then Return time.ToString("hh\:mm\:ss\.fffffff", CultureInfo.InvariantCulture)
                Dim moment = DayNumber(Bytes(3)).Add(time)
                If type = &H2A Then Return moment.ToString("yyyy-MM-dd HH:mm:ss.fffffff", CultureInfo.InvariantCulture)
                Dim offset = TimeSpan.FromMinutes(BitConverter.ToInt16(Bytes(2), 0))
                Return New DateTimeOffset(moment.Add(offset), offset).ToString("yyyy-MM-dd HH:mm:ss.fffffffzzz", CultureInfo.InvariantCulture)
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR NCHAR VARCHAR CHAR
                Dim maxLength = U16()
                Bytes(5) ' collation
                Dim raw = VarBytes(maxLength)
                If raw Is Nothing Then Return Nothing
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(raw), Encoding.Latin1.GetString(raw))
            Case &HA5, &HAD ' VARBINARY BINARY
                Dim raw = VarBytes(U16())
                If raw Is Nothing Then Return Nothing
                Return "\x" & Convert.ToHexString(raw)
            Case Else
                ' SQL Server also takes other parameter types, such as xml and table-valued
                ' parameters; this stub rejects every type it does not list, and the RPC then
                ' answers error 50000.
                Throw New NotSupportedException($"The SQL Server stand-in does not take parameters of TDS type 0x{type:X2}.")
        End Select
    End Function

    ''' <summary>A USHORTLEN value, or a PLP value (varchar(max) and the like) when the maximum length is 0xFFFF.</summary>
    Private Function VarBytes(maxLength As Integer) As Byte()
        If maxLength <> &HFFFF Then
            Dim length = U16()
            Return If(length = &HFFFF, Nothing, Bytes(length))
        End If
        If U64() = ULong.MaxValue Then Return Nothing
        Dim buffer As New MemoryStream()
        Do
            Dim chunk = CInt(U32())
            If chunk = 0 Then Exit Do
            buffer.Write(Bytes(chunk), 0, chunk)
        Loop
        Return buffer.ToArray()
    End Function

    Private Shared Function DayNumber(three As Byte()) As DateTime
        Return New DateTime(1, 1, 1).AddDays(three(0) + three(1) * 256 + three(2) * 65536)
    End Function

    Private Shared Function FixedText(type As Byte, raw As Byte()) As String
        Dim inv = CultureInfo.InvariantCulture
        Select Case type
            Case &H26
                Select Case raw.Length
                    Case 1 : Return raw(0).ToString(inv)
                    Case 2 : Return BitConverter.ToInt16(raw, 0).ToString(inv)
                    Case 4 : Return BitConverter.ToInt32(raw, 0).ToString(inv)
                    Case Else : Return BitConverter.ToInt64(raw, 0).ToString(inv)
                End Select
            Case &H68
                Return If(raw(0) <> 0, "1", "0")
            Case &H6D
                If raw.Length = 4 Then Return BitConverter.ToSingle(raw, 0).ToString("R", inv)
                Return BitConverter.ToDouble(raw, 0).ToString("R", inv)
            Case &H6F
                If raw.Length = 4 Then
                    Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(raw, 0)).AddMinutes(BitConverter.ToUInt16(raw, 2)).ToString("yyyy-MM-dd HH:mm:ss", inv)
                End If
                Dim days = BitConverter.ToInt32(raw, 0)
                Dim ticks300 = BitConverter.ToUInt32(raw, 4)
                Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks300 * 10.0 / 3.0)).ToString("yyyy-MM-dd HH:mm:ss.fff", inv)
            Case &H6E
                Dim cents As Long = If(raw.Length = 4, BitConverter.ToInt32(raw, 0), (CLng(BitConverter.ToInt32(raw, 0)) << 32) Or BitConverter.ToUInt32(raw, 4))
                Return (cents / 10000D).ToString(inv)
            Case Else ' GUID
                Return New Guid(raw).ToString()
        End Select
    End Function

    ''' <summary>A decimal's magnitude and scale as text. A fraction of zeros only is dropped, so that 27200.00
    ''' also fits a PostgreSQL integer parameter (SQL Server converted it for an int parameter).</summary>
    Private Shared Function DecimalText(positive As Boolean, magnitude As Byte(), scale As Integer) As String
        Dim unsigned(magnitude.Length) As Byte
        Array.Copy(magnitude, unsigned, magnitude.Length)
        Dim digits = New BigInteger(unsigned).ToString(CultureInfo.InvariantCulture).PadLeft(scale + 1, "0"c)
        Dim whole = digits.Substring(0, digits.Length - scale)
        Dim fraction = digits.Substring(digits.Length - scale)
        Dim text = If(fraction.Trim("0"c).Length = 0, whole, whole & "." & fraction)
        Return If(positive OrElse text.Trim("0"c, "."c).Length = 0, text, "-" & text)
    End Function
End Class

''' <summary>The column kinds an answer uses, each with the SQL Server type that SqlClient reads into the
''' matching .NET type.</summary>
Friend Enum ColumnKind
    SmallInt
    Int
    BigInt
    Bit
    [Decimal]
    Real
    Float
    DateTime
    Binary
    Text
End Enum

Friend Class ResultColumn
    Public Name As String
    Public Kind As ColumnKind
    Public Scale As Integer
End Class

''' <summary>Builds the tokens of an answer; Session sends them in packets.</summary>
Friend Class TokenWriter
    Private ReadOnly _buffer As New MemoryStream()
    Private ReadOnly _out As New BinaryWriter(_buffer)
    ' Latin1_General_CI_AS-like collation: LCID 0x0409, case/accent/kana/width flags, sort id 52.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly DateBase As New DateTime(1900, 1, 1)
    Private Shared ReadOnly DateTimeMin As New DateTime(1753, 1, 1)
    Private Shared ReadOnly DateTimeMax As New DateTime(9999, 12, 31, 23, 59, 59, 997)

    Public Const DoneFinal As Integer = &H0, DoneMore As Integer = &H1, DoneError As Integer = &H2
    Public Const DoneCount As Integer = &H10, DoneAttention As Integer = &H20

    Public Function ToArray() As Byte()
        _out.Flush()
        Return _buffer.ToArray()
    End Function

    Private Sub BVarChar(text As String)
        _out.Write(CByte(text.Length))
        _out.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        _out.Write(CByte(&HE3))
        _out.Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
        _out.Write(type)
        BVarChar(newValue)
        BVarChar(oldValue)
    End Sub

    Public Sub EnvChangeCollation()
        _out.Write(CByte(&HE3))
        _out.Write(CUShort(3 + Collation.Length))
        _out.Write(CByte(7))
        _out.Write(CByte(Collation.Length))
        _out.Write(Collation)
        _out.Write(CByte(0))
    End Sub

    ''' <summary>ENVCHANGE 18: the connection was reset (SqlClient's pool asks for it on reuse).</summary>
    Public Sub EnvChangeResetAck()
        _out.Write(CByte(&HE3))
        _out.Write(CUShort(3))
        _out.Write(CByte(18))
        _out.Write(CUShort(0))
    End Sub

    Public Sub LoginAck()
        Const program As String = "SQL Server stand-in"
        _out.Write(CByte(&HAD))
        _out.Write(CUShort(1 + 4 + 1 + 2 * program.Length + 4))
        _out.Write(CByte(1))                           ' interface: T-SQL
        _out.Write(New Byte() {&H74, 0, 0, &H4})       ' TDS 7.4, high byte first
        BVarChar(program)
        _out.Write(New Byte() {15, 0, &H7, &HD0})      ' version 15.0.2000
    End Sub

    Public Sub Done(token As Byte, status As Integer, command As Integer, rowCount As Long)
        _out.Write(token)
        _out.Write(CUShort(status))
        _out.Write(CUShort(command))
        _out.Write(rowCount)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        _out.Write(CByte(&H79))
        _out.Write(value)
    End Sub

    Public Sub [Error](number As Integer, message As String, procedure As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        If procedure.Length > 128 Then procedure = procedure.Substring(0, 128)
        Const server As String = "127.0.0.1"
        _out.Write(CByte(&HAA))
        _out.Write(CUShort(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 2 * procedure.Length + 4))
        _out.Write(number)
        _out.Write(CByte(1))    ' state
        _out.Write(CByte(16))   ' class: a user error; the connection stays usable
        _out.Write(CUShort(message.Length))
        _out.Write(Encoding.Unicode.GetBytes(message))
        BVarChar(server)
        BVarChar(procedure)
        ' The line number is always 1, unlike SQL Server, which reports the line within the
        ' procedure where the error was raised.
        _out.Write(1)           ' line
    End Sub

    Public Sub ColumnMetadata(columns As List(Of ResultColumn))
        _out.Write(CByte(&H81))
        _out.Write(CUShort(columns.Count))
        For Each c In columns
            _out.Write(0)               ' user type
            ' Every column is declared nullable with user type 0, whatever the PostgreSQL
            ' function's result allows, unlike SQL Server, which reports each column's real
            ' nullability in its metadata.
            _out.Write(CUShort(&H1))    ' nullable
            Select Case c.Kind
                Case ColumnKind.SmallInt : _out.Write(New Byte() {&H26, 2})
                Case ColumnKind.Int : _out.Write(New Byte() {&H26, 4})
                Case ColumnKind.BigInt : _out.Write(New Byte() {&H26, 8})
                Case ColumnKind.Bit : _out.Write(New Byte() {&H68, 1})
                Case ColumnKind.Decimal : _out.Write(New Byte() {&H6A, 17, 38, CByte(c.Scale)})
                Case ColumnKind.Real : _out.Write(New Byte() {&H6D, 4})
                Case ColumnKind.Float : _out.Write(New Byte() {&H6D, 8})
                Case ColumnKind.DateTime : _out.Write(New Byte() {&H6F, 8})
                Case ColumnKind.Binary : _out.Write(New Byte() {&HA5, &HFF, &HFF})   ' varbinary(max)
                Case Else
                    _out.Write(New Byte() {&HE7, &HFF, &HFF})                           ' nvarchar(max)
                    _out.Write(Collation)
            End Select
            BVarChar(If(c.Name.Length > 128, c.Name.Substring(0, 128), c.Name))
        Next
    End Sub

    ''' <summary>One ROW token: each value is PostgreSQL's text for it, or Nothing for NULL.</summary>
    Public Sub Row(columns As List(Of ResultColumn), values As String())
        _out.Write(CByte(&HD1))
        For k = 0 To columns.Count - 1
            Dim c = columns(k)
            Dim v = values(k)
            Dim inv = CultureInfo.InvariantCulture
            Select Case c.Kind
                Case ColumnKind.Text, ColumnKind.Binary
                    If v Is Nothing Then
                        _out.Write(ULong.MaxValue)
                    Else
                        Dim raw = If(c.Kind = ColumnKind.Text, Encoding.Unicode.GetBytes(v), Convert.FromHexString(v.Substring(2)))
                        _out.Write(CULng(raw.Length))
                        If raw.Length > 0 Then
                            _out.Write(raw.Length)
                            _out.Write(raw)
                        End If
                        _out.Write(0)   ' PLP terminator
                    End If
                Case Else
                    If v Is Nothing OrElse (c.Kind = ColumnKind.Decimal AndAlso v = "NaN") Then
                        _out.Write(CByte(0))
                        Continue For
                    End If
                    Select Case c.Kind
                        Case ColumnKind.SmallInt : _out.Write(CByte(2)) : _out.Write(Short.Parse(v, inv))
                        Case ColumnKind.Int : _out.Write(CByte(4)) : _out.Write(Integer.Parse(v, inv))
                        Case ColumnKind.BigInt : _out.Write(CByte(8)) : _out.Write(Long.Parse(v, inv))
                        Case ColumnKind.Bit : _out.Write(CByte(1)) : _out.Write(CByte(If(v = "t", 1, 0)))
                        Case ColumnKind.Real : _out.Write(CByte(4)) : _out.Write(Single.Parse(v, inv))
                        Case ColumnKind.Float : _out.Write(CByte(8)) : _out.Write(Double.Parse(v, inv))
                        Case ColumnKind.Decimal
                            _out.Write(CByte(17))
                            _out.Write(CByte(If(v.StartsWith("-"), 0, 1)))
                            Dim magnitude = ScaledMagnitude(v.TrimStart("-"c), c.Scale).ToByteArray()
                            If magnitude.Length > 17 OrElse (magnitude.Length = 17 AndAlso magnitude(16) <> 0) Then
                                Throw New OverflowException($"The value {v} of column {c.Name} is too large for a SQL Server decimal.")
                            End If
                            Dim sixteen(15) As Byte
                            Array.Copy(magnitude, sixteen, Math.Min(16, magnitude.Length))
                            _out.Write(sixteen)
                        Case ColumnKind.DateTime
                            Dim moment = ParseDateTime(v)
                            If moment < DateTimeMin Then moment = DateTimeMin
                            If moment > DateTimeMax Then moment = DateTimeMax
                            Dim days = CInt(Math.Floor((moment - DateBase).TotalDays))
                            Dim ticks300 = CLng(Math.Round((moment - DateBase.AddDays(days)).TotalMilliseconds * 0.3, MidpointRounding.AwayFromZero))
                            If ticks300 >= 25920000 Then days += 1 : ticks300 = 0
                            _out.Write(CByte(8))
                            _out.Write(days)
                            _out.Write(CUInt(ticks300))
                    End Select
            End Select
        Next
    End Sub

    ''' <summary>Unsigned decimal text as an integer of the given scale, rounded half away from zero.</summary>
    Private Shared Function ScaledMagnitude(text As String, scale As Integer) As BigInteger
        Dim dot = text.IndexOf("."c)
        Dim whole = If(dot < 0, text, text.Substring(0, dot))
        Dim fraction = If(dot < 0, "", text.Substring(dot + 1))
        Dim roundUp = fraction.Length > scale AndAlso fraction(scale) >= "5"c
        fraction = If(fraction.Length > scale, fraction.Substring(0, scale), fraction.PadRight(scale, "0"c))
        Dim result = BigInteger.Parse("0" & whole & fraction, CultureInfo.InvariantCulture)
        Return If(roundUp, result + BigInteger.One, result)
    End Function

    ''' <summary>PostgreSQL's ISO text of a date, timestamp or timestamptz (the zone's offset is dropped: the wall
    ''' clock time of the PostgreSQL session is kept).</summary>
    Private Shared Function ParseDateTime(text As String) As DateTime
        If text = "infinity" Then Return DateTime.MaxValue
        If text = "-infinity" OrElse text.EndsWith(" BC") Then Return DateTime.MinValue
        If text.Length > 19 Then
            Dim zone = text.IndexOfAny({"+"c, "-"c}, 19)
            If zone > 0 Then text = text.Substring(0, zone)
        End If
        Return DateTime.ParseExact(text, {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}, CultureInfo.InvariantCulture, DateTimeStyles.None)
    End Function
End Class
