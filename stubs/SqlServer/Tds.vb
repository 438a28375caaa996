' Stands in for the TDS 7.4 wire protocol of Microsoft SQL Server as far as Mono's managed
' System.Data.SqlClient uses it: packets, the tokens of a reply (LOGINACK, ENVCHANGE, COLMETADATA,
' ROW, DONE, ERROR, INFO, RETURNSTATUS) and the data types of parameters and columns.
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Module Tds
    Public Const PRELOGIN As Byte = &H12, LOGIN7 As Byte = &H10, SQLBATCH As Byte = 1, RPC As Byte = 3
    Public Const ATTENTION As Byte = 6, TRANSMGR As Byte = &HE, REPLY As Byte = 4
    Public Const DONE As Byte = &HFD, DONEPROC As Byte = &HFE, DONEINPROC As Byte = &HFF, ERRORTOKEN As Byte = &HAA, INFO As Byte = &HAB
    Public Const DONE_MORE As Integer = 1, DONE_ERROR As Integer = 2, DONE_COUNT As Integer = &H10, DONE_ATTN As Integer = &H20
    ''' <summary>Latin1_General, case-insensitive (LCID 1033, sort id 52).</summary>
    Public ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public ReadOnly Ansi As Encoding = CodePagesAnsi()
    Public ReadOnly BaseDate As New DateTime(1900, 1, 1)

    Private Function CodePagesAnsi() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(1252)
    End Function

    Public Enum ColKind
        Int1
        Int2
        Int4
        Int8
        Bit
        Float
        Real
        DateTime
        Guid
        NVarChar
        NText
        Image
    End Enum

    Public Class Column
        Public Name As String
        Public Kind As ColKind
        Public Size As Integer
    End Class
End Module

''' <summary>Reads and writes whole TDS messages, each split into packets.</summary>
Public Class TdsPackets
    Private ReadOnly oStream As Stream

    Public Sub New(s As Stream)
        oStream = s
    End Sub

    Public Function Read(ByRef bType As Byte, ByRef bStatus As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim bFirst As Boolean = True
        Do
            Dim h As Byte() = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim body As Byte() = ReadExact(h(2) * 256 + h(3) - 8)
            If body Is Nothing Then Return Nothing
            If bFirst Then bType = h(0) : bStatus = h(1) : bFirst = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim i As Integer = 0
        While i < n
            Dim r As Integer = oStream.Read(b, i, n - i)
            If r <= 0 Then Return Nothing
            i += r
        End While
        Return b
    End Function

    Public Sub Write(bType As Byte, data As Byte())
        ' Messages are always cut into packets of at most 4096 bytes, whatever packet size the
        ' client asked for at login.
        Const iMax As Integer = 4096 - 8
        Dim iPos As Integer = 0
        Dim bId As Integer = 1
        Do
            Dim n As Integer = Math.Min(iMax, data.Length - iPos)
            Dim bLast As Boolean = iPos + n >= data.Length
            Dim p(n + 7) As Byte
            ' SPID and window bytes stay zero and the status carries only the end-of-message bit.
            p(0) = bType : p(1) = If(bLast, 1, 0) : p(2) = (n + 8) >> 8 : p(3) = (n + 8) And 255 : p(6) = bId Mod 256
            Buffer.BlockCopy(data, iPos, p, 8, n)
            oStream.Write(p, 0, p.Length)
            iPos += n : bId += 1
            If bLast Then Exit Do
        Loop
        oStream.Flush()
    End Sub
End Class

''' <summary>Builds the tokens of a reply.</summary>
Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream

    Public Sub U8(v As Integer)
        Buf.WriteByte(CByte(v And 255))
    End Sub
    Public Sub U16(v As Integer)
        U8(v) : U8(v >> 8)
    End Sub
    Public Sub I32(v As Long)
        Bytes(BitConverter.GetBytes(CUInt(v And &HFFFFFFFFL)))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        U8(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body starts with its length as two bytes.</summary>
    Public Sub Token(bToken As Byte, body As Action(Of TdsWriter))
        Dim w As New TdsWriter
        body(w)
        U8(bToken) : U16(CInt(w.Buf.Length)) : Bytes(w.Buf.ToArray())
    End Sub

    Public Sub EnvChange(iType As Integer, sNew As String, sOld As String)
        Token(&HE3, Sub(w)
                        w.U8(iType) : w.BVarChar(sNew) : w.BVarChar(sOld)
                    End Sub)
    End Sub

    Public Sub EnvChangeBytes(iType As Integer, bNew As Byte(), bOld As Byte())
        Token(&HE3, Sub(w)
                        w.U8(iType) : w.U8(bNew.Length) : w.Bytes(bNew) : w.U8(bOld.Length) : w.Bytes(bOld)
                    End Sub)
    End Sub

    ''' <summary>An ERROR (class 11 and up makes the client throw SqlException) or INFO token.</summary>
    Public Sub Message(bToken As Byte, iNumber As Integer, iClass As Integer, sMsg As String)
        Token(bToken, Sub(w)
                          w.I32(iNumber) : w.U8(1) : w.U8(iClass) : w.UsVarChar(sMsg)
                          w.BVarChar("127.0.0.1") : w.BVarChar("") : w.I32(1)
                      End Sub)
    End Sub

    Public Sub Done(bToken As Byte, iStatus As Integer, iCurCmd As Integer, lCount As Long)
        U8(bToken) : U16(iStatus) : U16(iCurCmd) : I64(lCount)
    End Sub

    Public Sub ResultSet(oCols As List(Of Column), oRows As List(Of Object()))
        U8(&H81) : U16(oCols.Count)
        For Each c In oCols
            ' Every column is reported with user type 0 and flags 9, nullable bit set, whatever
            ' the table declares.
            I32(0) : U16(&H9)
            Select Case c.Kind
                Case ColKind.Int1 : U8(&H26) : U8(1)
                Case ColKind.Int2 : U8(&H26) : U8(2)
                Case ColKind.Int4 : U8(&H26) : U8(4)
                Case ColKind.Int8 : U8(&H26) : U8(8)
                Case ColKind.Bit : U8(&H68) : U8(1)
                Case ColKind.Float : U8(&H6D) : U8(8)
                Case ColKind.Real : U8(&H6D) : U8(4)
                Case ColKind.DateTime : U8(&H6F) : U8(8)
                Case ColKind.Guid : U8(&H24) : U8(16)
                ' Every text column carries this one collation rather than the collation of its
                ' own column.
                Case ColKind.NVarChar : U8(&HE7) : U16(c.Size) : Bytes(Collation)
                ' The table name sent for text and image columns is always T, not the table the
                ' column comes from.
                Case ColKind.NText : U8(&H63) : I32(&H7FFFFFFE) : Bytes(Collation) : U8(1) : UsVarChar("T")
                Case ColKind.Image : U8(&H22) : I32(&H7FFFFFFF) : U8(1) : UsVarChar("T")
            End Select
            BVarChar(c.Name)
        Next
        For Each r In oRows
            U8(&HD1)
            For i As Integer = 0 To oCols.Count - 1
                Value(oCols(i).Kind, r(i))
            Next
        Next
    End Sub

    Private Sub Value(k As ColKind, v As Object)
        If v Is Nothing OrElse TypeOf v Is DBNull Then
            If k = ColKind.NVarChar Then U16(&HFFFF) Else U8(0)
            Return
        End If
        Select Case k
            Case ColKind.Int1 : U8(1) : U8(Convert.ToInt64(v))
            Case ColKind.Int2 : U8(2) : U16(Convert.ToInt64(v))
            Case ColKind.Int4 : U8(4) : I32(Convert.ToInt64(v))
            Case ColKind.Int8 : U8(8) : I64(Convert.ToInt64(v))
            Case ColKind.Bit : U8(1) : U8(If(ToBool(v), 1, 0))
            Case ColKind.Float : U8(8) : Bytes(BitConverter.GetBytes(Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture)))
            Case ColKind.Real : U8(4) : Bytes(BitConverter.GetBytes(Convert.ToSingle(v, Globalization.CultureInfo.InvariantCulture)))
            Case ColKind.DateTime
                Dim d As DateTime = If(TypeOf v Is DateTime, v, DateTime.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture))
                Dim iDays As Integer = (d.Date - BaseDate).Days
                Dim lTicks As Long = CLng(Math.Round(d.TimeOfDay.Ticks / 10000 * 0.3))
                If lTicks >= 25920000 Then iDays += 1 : lTicks = 0
                U8(8) : I32(iDays) : I32(lTicks)
            Case ColKind.Guid : U8(16) : Bytes(New Guid(CStr(v)).ToByteArray())
            Case ColKind.NVarChar
                Dim b As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                U16(b.Length) : Bytes(b)
            Case ColKind.NText, ColKind.Image
                Dim b As Byte() = If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                U8(16) : Bytes(New Byte(15) {}) : Bytes(New Byte(7) {}) : I32(b.Length) : Bytes(b)
        End Select
    End Sub

    Public Shared Function ToBool(v As Object) As Boolean
        If TypeOf v Is String Then
            Dim b As Boolean
            If Boolean.TryParse(v, b) Then Return b
        End If
        Return Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture) <> 0
    End Function
End Class

''' <summary>Reads the fields of a client message.</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(b As Byte())
        Data = b
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property
    Public Function U8() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function U32() As Long
        Pos += 4 : Return BitConverter.ToUInt32(Data, Pos - 4)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Public Function UCS2(iChars As Integer) As String
        Return Encoding.Unicode.GetString(Take(iChars * 2))
    End Function
    Public Function BVarChar() As String
        Return UCS2(U8())
    End Function

    ''' <summary>Skips the ALL_HEADERS block that starts batches, RPCs and transaction requests.</summary>
    Public Sub SkipHeaders()
        Dim l As Long = U32()
        Pos += CInt(l) - 4
    End Sub

    ''' <summary>One value with its TYPE_INFO, as sent for an RPC parameter.</summary>
    Public Function TypedValue() As Object
        Dim t As Integer = U8()
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H24, &H6E ' INTN, BITN, FLTN, DATETIMN, GUID, MONEYN
                U8()
                Dim l As Integer = U8()
                If l = 0 Then Return DBNull.Value
                Dim b As Byte() = Take(l)
                Select Case t
                    Case &H26 : Return If(l = 1, CObj(b(0)), If(l = 2, CObj(BitConverter.ToInt16(b, 0)), If(l = 4, CObj(BitConverter.ToInt32(b, 0)), CObj(BitConverter.ToInt64(b, 0)))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(l = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6F
                        If l = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(Math.Round(BitConverter.ToUInt32(b, 4) * 100000 / 3.0)))
                    Case &H24 : Return New Guid(b)
                    Case Else
                        Return If(l = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                U8() : U8()
                Dim iScale As Integer = U8()
                Dim l As Integer = U8()
                If l = 0 Then Return DBNull.Value
                Dim iSign As Integer = U8()
                Dim m As New BigInteger(Take(l - 1).Concat({CByte(0)}).ToArray())
                Dim d As Decimal = CDec(m) / CDec(Math.Pow(10, iScale))
                Return If(iSign = 1, d, -d)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD ' (N)VARCHAR, (N)CHAR, VARBINARY, BINARY
                Dim iMax As Integer = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Take(5)
                Dim b As Byte()
                If iMax = &HFFFF Then
                    b = Plp()
                Else
                    Dim l As Integer = U16()
                    b = If(l = &HFFFF, Nothing, Take(l))
                End If
                If b Is Nothing Then Return DBNull.Value
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), If(t = &HA7 OrElse t = &HAF, Ansi.GetString(b), CObj(b)))
            Case &H23, &H63, &H22 ' TEXT, NTEXT, IMAGE
                U32()
                If t <> &H22 Then Take(5)
                Dim l As Long = U32()
                If l = &HFFFFFFFFL Then Return DBNull.Value
                Dim b As Byte() = Take(CInt(l))
                Return If(t = &H63, Encoding.Unicode.GetString(b), If(t = &H23, Ansi.GetString(b), CObj(b)))
        End Select
        ' Date, time, datetime2, datetimeoffset, xml, UDT and table-valued parameters are not read
        ' and throw here, where SQL Server accepts them.
        Throw New NotSupportedException("TDS type 0x" & Hex(t))
    End Function

    ''' <summary>A partially length-prefixed value (the max types).</summary>
    Private Function Plp() As Byte()
        Dim lTotal As ULong = BitConverter.ToUInt64(Take(8), 0)
        If lTotal = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim l As Integer = CInt(U32())
            If l = 0 Then Exit Do
            ms.Write(Take(l), 0, l)
        Loop
        Return ms.ToArray()
    End Function
End Class
