' Stand-in for Microsoft SQL Server: the TDS data formats. TdsWriter writes tokens (ENVCHANGE,
' ERROR, COLMETADATA, ROW, DONE) little-endian; TdsValue reads an RPC parameter's TYPE_INFO and
' value into a value SQLite takes (Long, Double, String, Byte()).

Public Class TdsWriter
    Private ReadOnly ms As New MemoryStream()
    Private ReadOnly bw As New BinaryWriter(ms)

    Public ReadOnly Property Length As Long
        Get
            Return ms.Length
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function

    Public Sub B(ByVal v As Integer)
        bw.Write(CByte(v And &HFF))
    End Sub

    Public Sub U16(ByVal v As Integer)
        bw.Write(CUShort(v And &HFFFF))
    End Sub

    Public Sub I32(ByVal v As Integer)
        bw.Write(v)
    End Sub

    Public Sub I64(ByVal v As Long)
        bw.Write(v)
    End Sub

    Public Sub Bytes(ByVal b As Byte())
        bw.Write(b)
    End Sub

    Public Shared Function BVarChar(ByVal s As String) As Byte()
        Dim b As Byte() = Encoding.Unicode.GetBytes(s)
        Dim r(b.Length) As Byte
        r(0) = CByte(s.Length)
        b.CopyTo(r, 1)
        Return r
    End Function

    Public Shared Function BVarByte(ByVal b As Byte()) As Byte()
        Dim r(b.Length) As Byte
        r(0) = CByte(b.Length)
        b.CopyTo(r, 1)
        Return r
    End Function

    ''' <summary>ENVCHANGE with new and old value already in their length-prefixed form.</summary>
    Public Sub EnvChange(ByVal iType As Integer, ByVal newValue As Byte(), ByVal oldValue As Byte())
        B(&HE3)
        U16(1 + newValue.Length + oldValue.Length)
        B(iType)
        Bytes(newValue)
        Bytes(oldValue)
    End Sub

    Public Sub ErrorToken(ByVal iNumber As Integer, ByVal iClass As Integer, ByVal sMessage As String)
        Dim sServer As String = "127.0.0.1"
        B(&HAA)
        U16(4 + 1 + 1 + 2 + sMessage.Length * 2 + 1 + sServer.Length * 2 + 1 + 4)
        I32(iNumber)
        B(1)
        B(iClass)
        U16(sMessage.Length)
        Bytes(Encoding.Unicode.GetBytes(sMessage))
        Bytes(BVarChar(sServer))
        B(0)
        ' State is always 1, the procedure name empty and the line number 1 here; SQL Server sends
        ' the error's own state and the line of the batch it came from.
        I32(1)
    End Sub

    Public Sub Done(ByVal iToken As Integer, ByVal iStatus As Integer, ByVal iCurCmd As Integer, ByVal lCount As Long)
        B(iToken)
        U16(iStatus)
        U16(iCurCmd)
        I64(lCount)
    End Sub

    Public Sub ColMetadata(ByVal cols As List(Of ResultColumn), ByVal collation As Byte())
        B(&H81)
        U16(cols.Count)
        For Each c As ResultColumn In cols
            I32(0)      ' user type
            ' Every column is marked nullable and each variable-length one declared 8000 long (or
            ' max), where SQL Server reports each column's declared nullability and length.
            U16(&H5)    ' nullable, updatable
            Select Case c.Kind
                Case "int" : B(&H26) : B(4)
                Case "bigint" : B(&H26) : B(8)
                Case "smallint" : B(&H26) : B(2)
                Case "tinyint" : B(&H26) : B(1)
                Case "bit" : B(&H68) : B(1)
                Case "float" : B(&H6D) : B(8)
                Case "datetime" : B(&H6F) : B(8)
                Case "varchar" : B(&HA7) : U16(If(c.Plp, &HFFFF, 8000)) : Bytes(collation)
                Case "nvarchar" : B(&HE7) : U16(If(c.Plp, &HFFFF, 8000)) : Bytes(collation)
                Case Else : B(&HA5) : U16(If(c.Plp, &HFFFF, 8000))
            End Select
            Dim sName As String = If(c.Name.Length > 128, c.Name.Substring(0, 128), c.Name)
            Bytes(BVarChar(sName))
        Next
    End Sub

    Public Sub Row(ByVal cols As List(Of ResultColumn), ByVal values As Object())
        B(&HD1)
        For i As Integer = 0 To cols.Count - 1
            Dim v As Object = values(i)
            Dim c As ResultColumn = cols(i)
            Select Case c.Kind
                Case "int", "bigint", "smallint", "tinyint", "bit", "float", "datetime"
                    If IsDBNull(v) Then
                        B(0)
                    ElseIf c.Kind = "int" Then
                        B(4) : I32(CInt(v))
                    ElseIf c.Kind = "bigint" Then
                        B(8) : I64(CLng(v))
                    ElseIf c.Kind = "smallint" Then
                        B(2) : U16(CInt(v))
                    ElseIf c.Kind = "tinyint" OrElse c.Kind = "bit" Then
                        B(1) : B(CInt(v))
                    ElseIf c.Kind = "float" Then
                        B(8) : bw.Write(CDbl(v))
                    Else
                        Dim d As Date = v
                        Dim lTicks As Long = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                        B(8) : I32(CInt((d.Date - New Date(1900, 1, 1)).TotalDays)) : I32(CInt(lTicks))
                    End If
                Case Else
                    Dim b As Byte() = If(IsDBNull(v), Nothing, DirectCast(v, Byte()))
                    If Not c.Plp Then
                        If b Is Nothing Then
                            U16(&HFFFF)
                        Else
                            U16(b.Length) : Bytes(b)
                        End If
                    ElseIf b Is Nothing Then
                        I64(-1)
                    Else
                        I64(b.Length)
                        If b.Length > 0 Then I32(b.Length) : Bytes(b)
                        I32(0)
                    End If
            End Select
        Next
    End Sub
End Class

Public Module TdsValue
    ''' <summary>Reads TYPE_INFO and value at iPos (moved past them).</summary>
    Public Function Read(ByVal p As Byte(), ByRef iPos As Integer) As Object
        Dim t As Integer = p(iPos)
        iPos += 1
        Dim iLen As Integer
        Select Case t
            Case &H30, &H32 : iLen = 1 ' tinyint, bit
            Case &H34 : iLen = 2
            Case &H38, &H3B, &H3A, &H7A : iLen = 4
            Case &H7F, &H3E, &H3D, &H3C : iLen = 8
            Case &H1F : iLen = 0
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 ' INTN BITN FLTN DATETIMN MONEYN GUID
                iLen = p(iPos + 1)
                iPos += 2
            Case &H6A, &H6C ' decimal, numeric: max length, precision, scale
                Dim iScale As Integer = p(iPos + 2)
                iLen = p(iPos + 3)
                iPos += 4
                If iLen = 0 Then Return DBNull.Value
                Dim dValue As Decimal = 0
                For k As Integer = iLen - 1 To 1 Step -1
                    dValue = dValue * 256 + p(iPos + k)
                Next
                Dim bPositive As Boolean = (p(iPos) = 1)
                iPos += iLen
                ' decimal and numeric parameters become Double here, so values beyond its
                ' precision lose digits, where SQL Server keeps them exact.
                Return CDbl(If(bPositive, 1, -1) * dValue / CDec(10 ^ iScale))
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD ' varchar char nvarchar nchar varbinary binary
                Dim iMax As Integer = BitConverter.ToUInt16(p, iPos)
                iPos += 2
                If t <> &HA5 AndAlso t <> &HAD Then iPos += 5 ' collation
                Dim b As Byte()
                If iMax = &HFFFF Then
                    b = ReadPlp(p, iPos)
                Else
                    iLen = BitConverter.ToUInt16(p, iPos)
                    iPos += 2
                    If iLen = &HFFFF Then Return DBNull.Value
                    b = New Byte(iLen - 1) {}
                    Array.Copy(p, iPos, b, 0, iLen)
                    iPos += iLen
                End If
                Return Bytes(t, b)
            Case &H23, &H63, &H22 ' text ntext image
                iPos += 4
                If t <> &H22 Then iPos += 5
                Dim lLen As Long = BitConverter.ToUInt32(p, iPos)
                iPos += 4
                If lLen = &HFFFFFFFFL Then Return DBNull.Value
                Dim b(CInt(lLen) - 1) As Byte
                Array.Copy(p, iPos, b, 0, b.Length)
                iPos += b.Length
                Return Bytes(If(t = &H23, &HA7, If(t = &H63, &HE7, &HA5)), b)
            Case Else
                ' Parameters of any type not listed above, such as date, time, datetime2 and
                ' datetimeoffset, are refused here; SQL Server accepts those.
                Throw New SqlError(8016, "The parameter type " & t & " is not supported.")
        End Select
        If iLen = 0 Then Return DBNull.Value
        Dim iAt As Integer = iPos
        iPos += iLen
        Select Case t
            Case &H3B : Return CDbl(BitConverter.ToSingle(p, iAt))
            Case &H3E : Return BitConverter.ToDouble(p, iAt)
            Case &H6D : Return If(iLen = 4, CDbl(BitConverter.ToSingle(p, iAt)), BitConverter.ToDouble(p, iAt))
            Case &H3D, &H6F, &H3A
                Dim d As Date
                If iLen = 4 Then
                    d = New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(p, iAt)).AddMinutes(BitConverter.ToUInt16(p, iAt + 2))
                Else
                    d = New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(p, iAt)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(p, iAt + 4) / 0.3))
                End If
                Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), Globalization.CultureInfo.InvariantCulture)
            Case &H3C, &H7A, &H6E
                If iLen = 4 Then Return BitConverter.ToInt32(p, iAt) / 10000.0
                Return (CLng(BitConverter.ToInt32(p, iAt)) << 32 Or BitConverter.ToUInt32(p, iAt + 4)) / 10000.0
            Case &H24
                Dim g(15) As Byte
                Array.Copy(p, iAt, g, 0, 16)
                Return New Guid(g).ToString()
            Case Else ' integers and bit, little-endian
                Dim l As Long = 0
                For k As Integer = iLen - 1 To 0 Step -1
                    l = (l << 8) Or p(iAt + k)
                Next
                If iLen = 2 Then l = CShort(l And &HFFFF)
                If iLen = 4 Then l = BitConverter.ToInt32(p, iAt)
                Return l
        End Select
    End Function

    Private Function ReadPlp(ByVal p As Byte(), ByRef iPos As Integer) As Byte()
        Dim lTotal As Long = BitConverter.ToInt64(p, iPos)
        iPos += 8
        If lTotal = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim iChunk As Integer = BitConverter.ToInt32(p, iPos)
            iPos += 4
            If iChunk = 0 Then Exit Do
            ms.Write(p, iPos, iChunk)
            iPos += iChunk
        Loop
        Return ms.ToArray()
    End Function

    Private Function Bytes(ByVal t As Integer, ByVal b As Byte()) As Object
        If b Is Nothing Then Return DBNull.Value
        ' varchar and char parameters are decoded with code page 1252 whatever collation the
        ' client sent; SQL Server uses the code page of that collation.
        If t = &HA7 OrElse t = &HAF Then Return SqlDatabase.Latin1.GetString(b)
        If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(b)
        Return b
    End Function
End Module
