Imports System.Diagnostics
Imports System.Reflection

''' <summary>
''' Starts the SQL Server stand-in on a data folder of the tests' own, with the program's database
''' script and the Sales sample, before any test runs.
''' </summary>
<SetUpFixture>
Public Class TestHost
    Public Const ConnectionString As String = "Data Source=127.0.0.1,14331;Initial Catalog=QSReportsforSQL;Persist Security Info=True;User ID=sa;Password=QSReport1"
    Public Const SalesConnection As String = "Data Source=127.0.0.1,14331;Initial Catalog=Sales;Persist Security Info=True;User ID=sa;Password=QSReport1"
    Public Shared Root As String
    Public Shared DataDir As String
    Private Shared oServer As Process

    <OneTimeSetUp>
    Public Sub StartServer()
        Root = TestContext.CurrentContext.TestDirectory
        Do Until File.Exists(Path.Combine(Root, "src", "Database", "QSReportsforSQL.sql"))
            Root = Path.GetDirectoryName(Root)
        Loop
        DataDir = Path.Combine(Path.GetTempPath(), "qsreport-tests-" & Process.GetCurrentProcess().Id)
        If Directory.Exists(DataDir) Then Directory.Delete(DataDir, True)
        Dim oInfo As New ProcessStartInfo("dotnet", String.Join(" ", {
            """" & Path.Combine(Root, "stubs", "SqlServer", "bin", "Release", "net10.0", "SqlServer.dll") & """",
            "--port 14331", "--data """ & DataDir & """", "--login sa:QSReport1",
            "--create QSReportsforSQL=""" & Path.Combine(Root, "src", "Database", "QSReportsforSQL.sql") & """",
            "--create Sales=""" & Path.Combine(Root, "stubs", "SqlServer", "Sales.sql") & """"}))
        oInfo.UseShellExecute = False
        oInfo.RedirectStandardOutput = True
        oServer = Process.Start(oInfo)
        Dim sLine As String = oServer.StandardOutput.ReadLine()
        If sLine Is Nothing OrElse Not sLine.Contains("listening") Then Throw New Exception("SQL Server stand-in did not start: " & sLine)
        sLocalConnection = ConnectionString
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        If oServer IsNot Nothing AndAlso Not oServer.HasExited Then oServer.Kill()
    End Sub

    Public Shared Function Scalar(ByVal sSql As String, Optional ByVal sConnection As String = ConnectionString) As Object
        Using cn As New SqlConnection(sConnection)
            cn.Open()
            Using cm As New SqlCommand(sSql, cn)
                Return cm.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Sub Exec(ByVal sSql As String, Optional ByVal sConnection As String = ConnectionString)
        Using cn As New SqlConnection(sConnection)
            cn.Open()
            Using cm As New SqlCommand(sSql, cn)
                cm.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Calls a member of the program that is private to its class.</summary>
    Public Shared Function CallPrivate(ByVal oTarget As Object, ByVal sName As String, ParamArray args() As Object) As Object
        Dim oMethod As MethodInfo = oTarget.GetType().GetMethod(sName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return oMethod.Invoke(oTarget, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function
End Class

''' <summary>
''' Answers the dialogs that the program opens while a test runs: every message box is closed with
''' Reply and its text kept in Messages; a form of a type given to Handle is passed to its action.
''' </summary>
Public Module Dialogs
    Public ReadOnly Messages As New List(Of String)
    Public Reply As DialogResult = DialogResult.OK
    Private ReadOnly oHandlers As New Dictionary(Of Type, Action(Of Form))
    Private oTimer As Timer

    Public Sub Handle(Of T As Form)(ByVal aAction As Action(Of T))
        oHandlers(GetType(T)) = Sub(f) aAction(CType(f, T))
    End Sub

    Public Sub Reset()
        Messages.Clear()
        oHandlers.Clear()
        Reply = DialogResult.OK
        If oTimer Is Nothing Then
            oTimer = New Timer With {.Interval = 50}
            AddHandler oTimer.Tick, AddressOf Answer
            oTimer.Start()
        End If
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                Dim aButtons() As Button = CType(f.GetType().GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Button())
                Dim oButton As Button = aButtons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.DialogResult = Reply)
                If oButton Is Nothing Then oButton = aButtons.First(Function(b) b IsNot Nothing)
                oButton.PerformClick()
            ElseIf oHandlers.ContainsKey(f.GetType()) Then
                Dim aAction As Action(Of Form) = oHandlers(f.GetType())
                oHandlers.Remove(f.GetType())
                aAction(f)
            End If
        Next
    End Sub
End Module
