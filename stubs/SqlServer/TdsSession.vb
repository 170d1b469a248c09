' Stand-in for Microsoft SQL Server: one client connection speaking TDS 7.4 as
' System.Data.SqlClient does: PRELOGIN (no encryption), LOGIN7, SQL batches, RPC sp_executesql
' with typed parameters, transaction manager requests and attention; answers with column
' metadata, rows, DONE counts and SQL Server errors.

Public Class TdsSession
    Private Const PacketSize As Integer = 4096
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' SQL_Latin1_General_CP1_CI_AS, code page 1252

    Private ReadOnly client As TcpClient
    Private stream As NetworkStream
    Private db As SqlDatabase
    Private ReadOnly state As New SessionState()
    Private bResetAck As Boolean

    Public Sub New(ByVal c As TcpClient)
        client = c
    End Sub

    Public Sub Run()
        Try
            client.NoDelay = True
            stream = client.GetStream()
            Do
                Dim iStatus As Integer
                Dim iType As Integer
                Dim p As Byte() = ReadMessage(iType, iStatus)
                If p Is Nothing Then Exit Do
                If (iStatus And &H8) <> 0 AndAlso db IsNot Nothing Then
                    ' A pooled connection is reused: what the last user left open is rolled back.
                    db.EndSession(state)
                    bResetAck = True
                End If
                Select Case iType
                    Case &H12
                        SendPrelogin()
                    Case &H10
                        If Not Login(p) Then Exit Do
                    Case 1
                        Dim iPos As Integer = SkipHeaders(p)
                        Send(Results(db.Execute(state, Encoding.Unicode.GetString(p, iPos, p.Length - iPos), Nothing), False))
                    Case 3
                        Send(Rpc(p))
                    Case 14
                        Send(TransactionRequest(p))
                    Case 6
                        Dim w As New TdsWriter()
                        w.Done(&HFD, &H20, 0, 0)
                        Send(w)
                    Case Else
                        Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            If db IsNot Nothing Then db.EndSession(state)
            client.Close()
        End Try
    End Sub

#Region "Packets"
    ''' <summary>Reads packets up to the end of a message; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef iType As Integer, ByRef iStatus As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim bFirst As Boolean = True
        Do
            Dim h As Byte() = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If bFirst Then
                iType = h(0)
                iStatus = h(1)
                bFirst = False
            End If
            Dim iLength As Integer = h(2) * 256 + h(3)
            Dim b As Byte() = ReadExact(iLength - 8)
            If b Is Nothing Then Return Nothing
            ms.Write(b, 0, b.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim iRead As Integer = 0
        While iRead < n
            Dim k As Integer = stream.Read(b, iRead, n - iRead)
            If k <= 0 Then Return Nothing
            iRead += k
        End While
        Return b
    End Function

    ''' <summary>Sends a tabular result (packet type 4) in packets of at most PacketSize bytes.</summary>
    Private Sub Send(ByVal w As TdsWriter)
        Dim data As Byte() = w.ToArray()
        Dim iPos As Integer = 0
        Dim iPacket As Integer = 1
        Dim packet(PacketSize - 1) As Byte
        Do
            Dim n As Integer = Math.Min(PacketSize - 8, data.Length - iPos)
            Dim bLast As Boolean = (iPos + n >= data.Length)
            ' Bytes 4 and 5 of each header, the SPID, are always 0 in this stub, while SQL Server
            ' puts the session's SPID in them.
            Dim h As Byte() = {4, CByte(If(bLast, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(iPacket And &HFF), 0}
            h.CopyTo(packet, 0)
            Array.Copy(data, iPos, packet, 8, n)
            stream.Write(packet, 0, n + 8)
            iPos += n
            iPacket += 1
            If bLast Then Exit Do
        Loop
    End Sub

    ''' <summary>Position after ALL_HEADERS (TDS 7.2 and later start batches, RPCs and transaction requests with them).</summary>
    Private Shared Function SkipHeaders(ByVal p As Byte()) As Integer
        Return BitConverter.ToInt32(p, 0)
    End Function
#End Region

#Region "Login"
    Private Sub SendPrelogin()
        ' VERSION 15.0.2000, ENCRYPTION 2 (not supported), INSTOPT 0, MARS 0
        Dim w As New TdsWriter()
        Dim options As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens As Byte() = {0, 1, 2, 4}
        Dim iOffset As Integer = tokens.Length * 5 + 1
        For i As Integer = 0 To tokens.Length - 1
            w.B(tokens(i))
            w.B(iOffset >> 8) : w.B(iOffset And &HFF)
            w.B(0) : w.B(options(i).Length)
            iOffset += options(i).Length
        Next
        w.B(&HFF)
        For Each o As Byte() In options
            w.Bytes(o)
        Next
        Send(w)
    End Sub

    Private Function Login(ByVal p As Byte()) As Boolean
        Dim sUser As String = LoginString(p, 40)
        Dim sDatabase As String = LoginString(p, 68)
        Dim iOff As Integer = BitConverter.ToUInt16(p, 44)
        Dim pwd(BitConverter.ToUInt16(p, 46) * 2 - 1) As Byte
        For i As Integer = 0 To pwd.Length - 1
            Dim b As Integer = p(iOff + i) Xor &HA5
            pwd(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        Dim sPassword As String = Encoding.Unicode.GetString(pwd)

        Dim w As New TdsWriter()
        Dim sExpected As String = Nothing
        If Not Program.Logins.TryGetValue(sUser, sExpected) OrElse sExpected <> sPassword Then
            w.ErrorToken(18456, 14, "Login failed for user '" & sUser & "'.")
        Else
            db = SqlDatabase.Find(sDatabase)
            If db Is Nothing Then
                w.ErrorToken(4060, 11, "Cannot open database """ & sDatabase & """ requested by the login. The login failed.")
                w.ErrorToken(18456, 14, "Login failed for user '" & sUser & "'.")
            End If
        End If
        If w.Length > 0 Then
            w.Done(&HFD, 2, 0, 0)
            Send(w)
            Return False
        End If
        w.EnvChange(1, TdsWriter.BVarChar(db.Name), TdsWriter.BVarChar("master"))
        w.EnvChange(7, TdsWriter.BVarByte(Collation), TdsWriter.BVarByte({}))
        ' The packet size is always announced as 4096 and the size the client asks for in LOGIN7
        ' is never read, whereas SQL Server takes the client's requested packet size.
        w.EnvChange(4, TdsWriter.BVarChar(PacketSize.ToString()), TdsWriter.BVarChar(PacketSize.ToString()))
        Dim sProgram As String = "SQL Server stand-in"
        w.B(&HAD)
        w.U16(1 + 4 + 1 + sProgram.Length * 2 + 4)
        w.B(1)
        w.Bytes({&H74, 0, 0, 4})
        w.Bytes(TdsWriter.BVarChar(sProgram))
        w.Bytes({15, 0, 7, &HD0})
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        Return True
    End Function

    Private Shared Function LoginString(ByVal p As Byte(), ByVal iAt As Integer) As String
        Return Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, iAt), BitConverter.ToUInt16(p, iAt + 2) * 2)
    End Function
#End Region

#Region "Requests"
    Private Function TransactionRequest(ByVal p As Byte()) As TdsWriter
        Dim r As StatementResult = db.Transaction(state, BitConverter.ToUInt16(p, SkipHeaders(p)))
        Return Results(New List(Of StatementResult) From {r}, False)
    End Function

    ''' <summary>RPC: sp_executesql with the statement, the parameter list and the typed parameters.</summary>
    Private Function Rpc(ByVal p As Byte()) As TdsWriter
        Dim iPos As Integer = SkipHeaders(p)
        Dim iNameLength As Integer = BitConverter.ToUInt16(p, iPos)
        Dim sProc As String
        If iNameLength = &HFFFF Then
            ' Only procedure ID 10 (sp_executesql) gets a name here, and every other ID ends in
            ' error 2812 below, whereas SQL Server runs the other numbered system procedures such
            ' as sp_prepexec and the cursor procedures.
            sProc = If(BitConverter.ToUInt16(p, iPos + 2) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(p, iPos + 2))
            iPos += 4
        Else
            sProc = Encoding.Unicode.GetString(p, iPos + 2, iNameLength * 2)
            iPos += 2 + iNameLength * 2
        End If
        iPos += 2 ' option flags
        Dim values As New List(Of Object)
        Dim params As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            While iPos < p.Length AndAlso p(iPos) <> &H80 AndAlso p(iPos) <> &HFF
                Dim sName As String = Encoding.Unicode.GetString(p, iPos + 1, p(iPos) * 2)
                iPos += 1 + p(iPos) * 2 + 1 ' name, status flags
                Dim v As Object = TdsValue.Read(p, iPos)
                values.Add(v)
                If values.Count > 2 Then params(sName) = v
            End While
            ' Any named procedure other than sp_executesql gives error 2812 in this stub, whereas
            ' SQL Server runs the system and user procedures that exist in the database.
            If Not String.Equals(sProc, "sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
                Throw New SqlError(2812, "Could not find stored procedure '" & sProc & "'.")
            End If
        Catch ex As Exception
            Dim r As New StatementResult With {.ErrorText = ex.Message, .ErrorNumber = If(TypeOf ex Is SqlError, DirectCast(ex, SqlError).Number, 8016)}
            Return Results(New List(Of StatementResult) From {r}, True)
        End Try
        Return Results(db.Execute(state, CStr(values(0)), params), True)
    End Function

    ''' <summary>The tokens of a batch's results; an RPC's statements end with DONEINPROC, the RPC with DONEPROC.</summary>
    Private Function Results(ByVal list As List(Of StatementResult), ByVal bRpc As Boolean) As TdsWriter
        Dim w As New TdsWriter()
        If bResetAck Then
            w.EnvChange(18, {0}, {0})
            bResetAck = False
        End If
        Dim bError As Boolean = False
        For i As Integer = 0 To list.Count - 1
            Dim r As StatementResult = list(i)
            If r.TxChange = 8 Then
                w.EnvChange(8, TdsWriter.BVarByte(BitConverter.GetBytes(r.TxId)), {0})
            ElseIf r.TxChange <> 0 Then
                w.EnvChange(r.TxChange, {0}, TdsWriter.BVarByte(BitConverter.GetBytes(r.TxId)))
            End If
            If r.ErrorText IsNot Nothing Then
                w.ErrorToken(r.ErrorNumber, r.ErrorClass, r.ErrorText)
                bError = True
            End If
            If r.Columns IsNot Nothing Then
                w.ColMetadata(r.Columns, Collation)
                For Each row As Object() In r.Rows
                    w.Row(r.Columns, row)
                Next
            End If
            Dim iStatus As Integer = If(r.Count >= 0, &H10, 0) Or If(r.ErrorText IsNot Nothing, 2, 0)
            If bRpc OrElse i < list.Count - 1 Then iStatus = iStatus Or 1
            w.Done(If(bRpc, &HFF, &HFD), iStatus, r.CurCmd, Math.Max(r.Count, 0))
        Next
        If bRpc Then
            w.B(&H79)
            w.I32(0)
            w.Done(&HFE, If(bError, 2, 0), 0, 0)
        ElseIf list.Count = 0 Then
            w.Done(&HFD, 0, 0, 0)
        End If
        Return w
    End Function
#End Region

End Class
