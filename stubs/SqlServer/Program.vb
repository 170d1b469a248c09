' Stand-in for Microsoft SQL Server: a TDS server on 127.0.0.1 that hands each statement to
' SQLite (Microsoft.Data.Sqlite). A database NAME is the file NAME.db in the data folder.
'   SqlServer --port 14330 --data DIR --login sa:secret [--login user:password ...]
'             [--create NAME=script.sql ...]   (makes NAME.db from the T-SQL script when missing)

Module Program
    Public ReadOnly Logins As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(ByVal args As String()) As Integer
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim iPort As Integer = 14330
        Dim sData As String = "data"
        Dim creates As New List(Of String)
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : iPort = CInt(args(i + 1))
                Case "--data" : sData = args(i + 1)
                Case "--login"
                    Dim a As String() = args(i + 1).Split(New Char() {":"c}, 2)
                    If a.Length = 2 Then Logins(a(0)) = a(1)
                Case "--create" : creates.Add(args(i + 1))
            End Select
        Next
        If Logins.Count = 0 OrElse args.Length Mod 2 <> 0 Then
            Console.Error.WriteLine("usage: SqlServer --port PORT --data DIR --login USER:PASSWORD [--login ...] [--create NAME=SCRIPT.sql ...]")
            Return 2
        End If
        Directory.CreateDirectory(sData)
        SqlDatabase.DataFolder = Path.GetFullPath(sData)
        Try
            For Each sCreate As String In creates
                Dim k As Integer = sCreate.IndexOf("="c)
                SqlDatabase.CreateFromScript(sCreate.Substring(0, k), sCreate.Substring(k + 1))
            Next
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Dim listener As New TcpListener(IPAddress.Loopback, iPort)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & iPort & ", data in " & SqlDatabase.DataFolder)
        Do
            Dim s As New TdsSession(listener.AcceptTcpClient())
            Dim t As New Thread(AddressOf s.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Function
End Module
