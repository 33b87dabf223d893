' Part of the SQL Server stand-in, which stands in for Microsoft SQL Server (it can't be had here):
' the TDS 7.x wire format that System.Data.SqlClient speaks. Packets, the values of a request and
' the tokens of a response.

' One client's socket: messages in, messages out, each split into packets.
Public Class TdsChannel
    ''' <summary>
    ''' Receive reassembles one client message from packets with 8-byte headers until a packet's
    ''' status carries the end bit, and Send splits a reply into packets of at most PacketSize
    ''' bytes. PayloadReader walks a request body, TokenWriter builds the reply tokens, and TypeInfo
    ''' and Column carry the types between them.
    ''' </summary>
    Private ReadOnly stream As Stream
    Private packetId As Integer
    Public PacketSize As Integer = 4096

    Public Sub New(ByVal stream As Stream)
        Me.stream = stream
    End Sub

    ' The next message, its packets joined; Nothing when the client has gone.
    Public Function Receive(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream()
        Dim header(7) As Byte
        Dim first As Boolean = True
        Do
            If Not Fill(header) Then Return Nothing
            Dim data((header(2) * 256 + header(3)) - 9) As Byte
            If Not Fill(data) Then Return Nothing
            If first Then
                type = header(0)
                status = header(1)
                first = False
            End If
            body.Write(data, 0, data.Length)
            If (header(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Function Fill(ByVal buffer As Byte()) As Boolean
        Dim got As Integer = 0
        While got < buffer.Length
            Dim n As Integer = stream.Read(buffer, got, buffer.Length - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Public Sub Send(ByVal type As Byte, ByVal payload As Byte())
        Dim offset As Integer = 0
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + n >= payload.Length
            Dim packet(n + 7) As Byte
            packet(0) = type
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packetId = (packetId + 1) And &HFF
            ' The SPID bytes (4 and 5) and the window byte stay zero, whereas SQL Server puts the
            ' session's process id in the header of every packet it sends.
            packet(6) = CByte(packetId)
            Buffer.BlockCopy(payload, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub
End Class

' The type of a value as TDS describes it (TYPE_INFO).
Public Class TypeInfo
    Public Id As Byte
    Public MaxLength As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public IsPlp As Boolean

    Public ReadOnly Property IsText As Boolean
        Get
            Return Id = &HA7 OrElse Id = &HAF OrElse Id = &HE7 OrElse Id = &HEF OrElse Id = &H23 OrElse Id = &H63
        End Get
    End Property
End Class

' A parameter of an RPC request.
Public Class Param
    Public Name As String
    Public IsOutput As Boolean
    Public Type As TypeInfo
    Public Value As Object
End Class

' Reads the body of a request.
Public Class PayloadReader
    Private ReadOnly data As Byte()
    Public Position As Integer

    Public Sub New(ByVal data As Byte())
        Me.data = data
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Position >= data.Length
        End Get
    End Property

    Public Function PeekByte() As Byte
        Return data(Position)
    End Function

    Public Function ReadByte() As Byte
        Position += 1
        Return data(Position - 1)
    End Function

    Public Function ReadUInt16() As Integer
        Position += 2
        Return BitConverter.ToUInt16(data, Position - 2)
    End Function

    Public Function ReadInt32() As Integer
        Position += 4
        Return BitConverter.ToInt32(data, Position - 4)
    End Function

    Public Function ReadBytes(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Buffer.BlockCopy(data, Position, b, 0, n)
        Position += n
        Return b
    End Function

    Public Function ReadUcs2(ByVal chars As Integer) As String
        Position += chars * 2
        Return Encoding.Unicode.GetString(data, Position - chars * 2, chars * 2)
    End Function

    Public Function ReadBVarChar() As String
        Return ReadUcs2(ReadByte())
    End Function

    ' ALL_HEADERS (transaction descriptor and the like) come first in a request of TDS 7.2 and later.
    Public Sub SkipAllHeaders()
        Position += BitConverter.ToInt32(data, Position)
    End Sub

    Public Function ReadTypeInfo() As TypeInfo
        Dim t As New TypeInfo With {.Id = ReadByte()}
        Select Case t.Id
            Case &H30, &H32 : t.MaxLength = 1              ' tinyint, bit
            Case &H34 : t.MaxLength = 2                    ' smallint
            Case &H38, &H3A, &H3B, &H7A : t.MaxLength = 4  ' int, smalldatetime, real, smallmoney
            Case &H3C, &H3D, &H3E, &H7F : t.MaxLength = 8  ' money, datetime, float, bigint
            Case &H1F, &H28                                ' null, date
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F        ' guid, intn, bitn, floatn, moneyn, datetimen
                t.MaxLength = ReadByte()
            Case &H37, &H3F, &H6A, &H6C                    ' decimal, numeric
                t.MaxLength = ReadByte()
                t.Precision = ReadByte()
                t.Scale = ReadByte()
            Case &H29, &H2A, &H2B                          ' time, datetime2, datetimeoffset
                t.Scale = ReadByte()
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF        ' (var)binary, (n)(var)char
                t.MaxLength = ReadUInt16()
                t.IsPlp = t.MaxLength = &HFFFF
                If t.IsText Then ReadBytes(5)              ' collation
            Case &H22, &H23, &H63                          ' image, text, ntext
                t.MaxLength = ReadInt32()
                If t.IsText Then ReadBytes(5)
            ' Other types that SQL Server accepts as parameters, such as xml, sql_variant and
            ' table-valued parameters, make this stub throw.
            Case Else
                Throw New NotSupportedException("The stand-in takes no parameter of TDS type 0x" & t.Id.ToString("X2") & ".")
        End Select
        Return t
    End Function

    Public Function ReadValue(ByVal t As TypeInfo) As Object
        Dim len As Integer
        Select Case t.Id
            Case &H1F : Return DBNull.Value
            Case &H30, &H32, &H34, &H38, &H3A, &H3B, &H7A, &H3C, &H3D, &H3E, &H7F
                len = t.MaxLength
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F, &H37, &H3F, &H6A, &H6C, &H28, &H29, &H2A, &H2B
                len = ReadByte()
                If len = 0 Then Return DBNull.Value
            Case &H22, &H23, &H63
                len = ReadInt32()
                If len < 0 Then Return DBNull.Value
                Return Chars(t, ReadBytes(len))
            Case Else
                If t.IsPlp Then Return ReadPlp(t)
                len = ReadUInt16()
                If len = &HFFFF Then Return DBNull.Value
                Return Chars(t, ReadBytes(len))
        End Select
        Dim b As Byte() = ReadBytes(len)
        Select Case t.Id
            Case &H32, &H68 : Return b(0) <> 0
            Case &H30, &H34, &H38, &H7F, &H26
                Select Case len
                    Case 1 : Return b(0)
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H3B, &H3E, &H6D
                If len = 4 Then Return BitConverter.ToSingle(b, 0)
                Return BitConverter.ToDouble(b, 0)
            Case &H7A, &H3C, &H6E
                If len = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return (CLng(BitConverter.ToInt32(b, 0)) << 32 Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H3A, &H3D, &H6F
                If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(BitConverter.ToUInt32(b, 4)) * 100000L \ 3L)
            Case &H24 : Return New Guid(b)
            Case &H28 : Return Days(b, 0)
            Case &H29 : Return New TimeSpan(Units(b, 0, len, t.Scale))
            Case &H2A : Return Days(b, len - 3).AddTicks(Units(b, 0, len - 3, t.Scale))
            Case &H2B
                Dim utc As DateTime = Days(b, len - 5).AddTicks(Units(b, 0, len - 5, t.Scale))
                Dim offset As New TimeSpan(0, BitConverter.ToInt16(b, len - 2), 0)
                Return New DateTimeOffset(utc.Add(offset), offset)
            Case Else ' decimal, numeric: sign, then the unscaled magnitude
                Dim magnitude(15) As Byte
                Buffer.BlockCopy(b, 1, magnitude, 0, len - 1)
                ' Values wider than 96 bits, or with a scale over 28, come back as a Double and
                ' lose digits, whereas SQL Server keeps decimal and numeric exact up to 38 digits.
                If BitConverter.ToInt32(magnitude, 12) = 0 AndAlso t.Scale <= 28 Then
                    Return New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4),
                                       BitConverter.ToInt32(magnitude, 8), b(0) = 0, t.Scale)
                End If
                Dim big As New System.Numerics.BigInteger(magnitude, isUnsigned:=True)
                Return CDbl(big) / Math.Pow(10, t.Scale) * If(b(0) = 0, -1, 1)
        End Select
    End Function

    Private Shared Function Days(ByVal b As Byte(), ByVal at As Integer) As DateTime
        Return New DateTime(1, 1, 1).AddDays(CInt(b(at)) Or CInt(b(at + 1)) << 8 Or CInt(b(at + 2)) << 16)
    End Function

    ' A time of day in units of 10^-scale seconds, as ticks.
    Private Shared Function Units(ByVal b As Byte(), ByVal at As Integer, ByVal count As Integer, ByVal scale As Integer) As Long
        Dim v As Long = 0
        For i As Integer = count - 1 To 0 Step -1
            v = v << 8 Or b(at + i)
        Next
        Return v * CLng(Math.Pow(10, 7 - scale))
    End Function

    Private Function ReadPlp(ByVal t As TypeInfo) As Object
        If BitConverter.ToUInt64(data, Position) = UInt64.MaxValue Then
            Position += 8
            Return DBNull.Value
        End If
        Position += 8
        Dim all As New MemoryStream()
        Do
            Dim chunk As Integer = ReadInt32()
            If chunk = 0 Then Exit Do
            all.Write(ReadBytes(chunk), 0, chunk)
        Loop
        Return Chars(t, all.ToArray())
    End Function

    Private Shared Function Chars(ByVal t As TypeInfo, ByVal b As Byte()) As Object
        Select Case t.Id
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(b)
            Case Else : Return b
        End Select
    End Function
End Class

' The kind of a column of a result, or of an output parameter, as sent to the client.
Public Enum ColumnKind
    Int
    Bit
    Float
    Dec
    DateTime
    Text
    Binary
End Enum

Public Class Column
    Public Name As String
    Public Kind As ColumnKind
    Public Size As Integer  ' Int: bytes; Float: bytes; Text: characters; Binary: bytes
    Public Scale As Integer ' Dec

    Public ReadOnly Property IsMax As Boolean
        Get
            Return (Kind = ColumnKind.Text AndAlso Size > 4000) OrElse (Kind = ColumnKind.Binary AndAlso Size > 8000)
        End Get
    End Property
End Class

' Builds the tokens of a response.
Public Class TokenWriter
    Private ReadOnly buffer As New MemoryStream()
    ' Latin1_General, case-insensitive (LCID 0x0409, sort order 52).
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Function ToArray() As Byte()
        Return buffer.ToArray()
    End Function

    Public Sub U8(ByVal v As Integer)
        buffer.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(ByVal v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub

    Public Sub I32(ByVal v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(ByVal v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Bytes(ByVal b As Byte())
        buffer.Write(b, 0, b.Length)
    End Sub

    Public Sub BVarChar(ByVal s As String)
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarChar(ByVal s As String)
        U16(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' DONE (&HFD), DONEPROC (&HFE), DONEINPROC (&HFF). Status: 1 more, 2 error, &H10 count, &H20 attention.
    Public Sub Done(ByVal token As Integer, ByVal status As Integer, ByVal count As Long)
        U8(token)
        U16(status)
        U16(0)
        I64(count)
    End Sub

    Public Sub ErrorToken(ByVal number As Integer, ByVal severity As Integer, ByVal message As String, ByVal procName As String)
        Dim body As New TokenWriter()
        body.I32(number)
        body.U8(1)
        body.U8(severity)
        body.UsVarChar(If(message.Length > 4000, message.Substring(0, 4000), message))
        body.BVarChar("127.0.0.1")
        body.BVarChar(procName)
        body.I32(1)
        Sized(&HAA, body)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As String, ByVal oldValue As String)
        Dim body As New TokenWriter()
        body.U8(type)
        body.BVarChar(newValue)
        body.BVarChar(oldValue)
        Sized(&HE3, body)
    End Sub

    Public Sub EnvChange(ByVal type As Integer, ByVal newValue As Byte(), ByVal oldValue As Byte())
        Dim body As New TokenWriter()
        body.U8(type)
        body.U8(newValue.Length)
        body.Bytes(newValue)
        body.U8(oldValue.Length)
        body.Bytes(oldValue)
        Sized(&HE3, body)
    End Sub

    Public Sub LoginAck(ByVal tdsVersion As UInteger)
        Dim body As New TokenWriter()
        body.U8(1)
        body.Bytes({CByte(tdsVersion >> 24), CByte(tdsVersion >> 16 And &HFF), CByte(tdsVersion >> 8 And &HFF), CByte(tdsVersion And &HFF)})
        body.BVarChar("Microsoft SQL Server")
        body.Bytes({11, 0, 0, 0})
        Sized(&HAD, body)
    End Sub

    Private Sub Sized(ByVal token As Integer, ByVal body As TokenWriter)
        Dim b As Byte() = body.ToArray()
        U8(token)
        U16(b.Length)
        Bytes(b)
    End Sub

    Public Sub ReturnStatus(ByVal value As Integer)
        U8(&H79)
        I32(value)
    End Sub

    Public Sub ColMetadata(ByVal columns As IList(Of Column))
        U8(&H81)
        U16(columns.Count)
        For Each c As Column In columns
            I32(0)       ' user type
            ' Every column is reported as nullable whatever its source allows, whereas SQL Server
            ' reports each column's real nullability.
            U16(&H9)     ' nullable, updatability unknown
            TypeInfo(c)
            BVarChar(If(c.Name.Length > 128, c.Name.Substring(0, 128), c.Name))
        Next
    End Sub

    Public Sub Row(ByVal columns As IList(Of Column), ByVal values As Object())
        U8(&HD1)
        For i As Integer = 0 To columns.Count - 1
            Value(columns(i), values(i))
        Next
    End Sub

    Public Sub ReturnValue(ByVal ordinal As Integer, ByVal name As String, ByVal c As Column, ByVal v As Object)
        U8(&HAC)
        U16(ordinal)
        BVarChar(name)
        U8(1)        ' an output parameter
        I32(0)
        U16(&H9)
        TypeInfo(c)
        Value(c, v)
    End Sub

    Private Sub TypeInfo(ByVal c As Column)
        Select Case c.Kind
            Case ColumnKind.Int : U8(&H26) : U8(c.Size)
            Case ColumnKind.Bit : U8(&H68) : U8(1)
            Case ColumnKind.Float : U8(&H6D) : U8(c.Size)
            ' Decimals always go out with precision 38 and a 17-byte length, whereas SQL Server
            ' sends each column's declared precision.
            Case ColumnKind.Dec : U8(&H6A) : U8(17) : U8(38) : U8(c.Scale)
            ' Every date or time column goes out as an 8-byte datetime rounded to 1/300 second, so
            ' the date, time, datetime2 and datetimeoffset types that SQL Server sends to TDS 7.3
            ' clients never appear.
            Case ColumnKind.DateTime : U8(&H6F) : U8(8)
            Case ColumnKind.Text
                ' Every text column goes out as nvarchar with one fixed collation, whereas SQL
                ' Server sends varchar columns as varchar with their own collation.
                U8(&HE7)
                U16(If(c.IsMax, &HFFFF, Math.Max(c.Size, 1) * 2))
                Bytes(Collation)
            Case Else
                U8(&HA5)
                U16(If(c.IsMax, &HFFFF, Math.Max(c.Size, 1)))
        End Select
    End Sub

    Private Sub Value(ByVal c As Column, ByVal v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse v Is DBNull.Value
        Select Case c.Kind
            Case ColumnKind.Int
                If isNull Then U8(0) : Return
                U8(c.Size)
                buffer.Write(BitConverter.GetBytes(Convert.ToInt64(v)), 0, c.Size)
            Case ColumnKind.Bit
                If isNull Then U8(0) : Return
                U8(1)
                U8(If(Convert.ToBoolean(v), 1, 0))
            Case ColumnKind.Float
                If isNull Then U8(0) : Return
                U8(c.Size)
                If c.Size = 4 Then Bytes(BitConverter.GetBytes(Convert.ToSingle(v))) Else Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case ColumnKind.Dec
                If isNull Then U8(0) : Return
                ' Rounded to the column's scale, then given exactly that scale by adding a zero of it.
                Dim d As Decimal = Math.Round(Convert.ToDecimal(v), c.Scale, MidpointRounding.AwayFromZero) + New Decimal(0, 0, 0, False, CByte(c.Scale))
                Dim bits As Integer() = Decimal.GetBits(d)
                U8(17)
                U8(If(bits(3) < 0, 0, 1))
                I32(bits(0))
                I32(bits(1))
                I32(bits(2))
                I32(0)
            Case ColumnKind.DateTime
                If isNull Then U8(0) : Return
                Dim t As DateTime = Convert.ToDateTime(v)
                Dim days As Integer = CInt((t.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks As Long = CLng(Math.Round(t.TimeOfDay.Ticks * 3 / 100000.0))
                If ticks >= 300L * 86400L Then days += 1 : ticks = 0
                U8(8)
                I32(days)
                Bytes(BitConverter.GetBytes(CUInt(ticks)))
            Case Else
                Dim b As Byte() = Nothing
                If Not isNull Then b = If(c.Kind = ColumnKind.Text, Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)), DirectCast(v, Byte()))
                If c.IsMax Then
                    If isNull Then I64(-1) : Return
                    I64(b.Length)
                    If b.Length > 0 Then I32(b.Length) : Bytes(b)
                    I32(0)
                Else
                    If isNull Then U16(&HFFFF) : Return
                    U16(b.Length)
                    Bytes(b)
                End If
        End Select
    End Sub
End Class
