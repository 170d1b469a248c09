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
    Public Const SmtpPort As Integer = 2526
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
        ' Under Mono the program's settings are read from the starting program's .config (here the
        ' test runner's), so the tests point them at their own servers here.
        QSReportforMSSQL.My.MySettings.Default("QSReportsforSQLConnectionString") = ConnectionString
        QSReportforMSSQL.My.MySettings.Default("SmtpPort") = SmtpPort
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        If oServer IsNot Nothing AndAlso Not oServer.HasExited Then
            oServer.Kill()
            oServer.WaitForExit(5000)
        End If
        Try
            Directory.Delete(DataDir, True)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>Runs a statement on the program's database; @p0, @p1 ... take the values.</summary>
    Public Shared Function Scalar(ByVal sSql As String, ParamArray aValues() As Object) As Object
        Return Run(ConnectionString, sSql, aValues, True)
    End Function

    Public Shared Sub Exec(ByVal sSql As String, ParamArray aValues() As Object)
        Run(ConnectionString, sSql, aValues, False)
    End Sub

    Public Shared Function Run(ByVal sConnection As String, ByVal sSql As String, ByVal aValues() As Object, ByVal bScalar As Boolean) As Object
        Using cn As New SqlConnection(sConnection)
            cn.Open()
            Using cm As New SqlCommand(sSql, cn)
                For i As Integer = 0 To aValues.Length - 1
                    cm.Parameters.AddWithValue("@p" & i, aValues(i))
                Next
                If bScalar Then Return cm.ExecuteScalar()
                cm.ExecuteNonQuery()
                Return Nothing
            End Using
        End Using
    End Function

    Public Const AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Calls a member of the program that is private to its class.</summary>
    Public Shared Function CallPrivate(ByVal oTarget As Object, ByVal sName As String, ParamArray args() As Object) As Object
        Return Invoke(oTarget.GetType().GetMethod(sName, AnyMember), oTarget, args)
    End Function

    ''' <summary>Reads a field or property that is private to its class.</summary>
    Public Shared Function Member(ByVal oTarget As Object, ByVal sName As String) As Object
        Dim oProperty As PropertyInfo = oTarget.GetType().GetProperty(sName, AnyMember)
        If oProperty IsNot Nothing Then Return oProperty.GetValue(oTarget)
        Return oTarget.GetType().GetField(sName, AnyMember).GetValue(oTarget)
    End Function

    ''' <summary>Clicks a ribbon item as a click on its link does (a check item toggles).</summary>
    Public Shared Sub Click(ByVal oItem As DevExpress.XtraBars.BarItem)
        Invoke(GetType(DevExpress.XtraBars.BarItem).GetMethod("OnLinkClick", AnyMember), oItem, {Nothing})
    End Sub

    ''' <summary>Sets the value of a ribbon editor as the user does in its editor.</summary>
    Public Shared Sub Edit(ByVal oItem As DevExpress.XtraBars.BarEditItem, ByVal oValue As Object)
        Invoke(oItem.GetType().GetMethod("OnEditorValue", AnyMember), oItem, {oValue, Nothing})
    End Sub

    Private Shared Function Invoke(ByVal oMethod As MethodInfo, ByVal oTarget As Object, ByVal args() As Object) As Object
        Try
            Return oMethod.Invoke(oTarget, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function
End Class

''' <summary>
''' Opens the program's main window as a start does: the licence check fails and the registration
''' dialog opens, where a (readable, not valid) licence file is loaded and saved; then sys logs in.
''' </summary>
Public Module MainWindow
    Public RegisterShown As Boolean
    Public ProductKeyShown As String
    Public StartMessages As List(Of String)
    Private oCurrent As frmMain
    Private iLastReport As Integer = 1000

    Public Function Open() As frmMain
        TestHost.Exec("UPDATE CNS_USER SET IS_ONLINE = 0")
        Dim sLicence As String = Path.Combine(TestHost.DataDir, "licence.txt")
        File.WriteAllLines(sLicence, {"00000-00000-00000-00000", "11111-11111-11111-11111"})
        RegisterShown = False
        Dialogs.Reset()
        Dialogs.Handle(Of frmRegister)(Sub(f)
                                           RegisterShown = True
                                           ProductKeyShown = f.sProductKey
                                           f.beLicenceFile.Text = sLicence
                                           f.sbSave.PerformClick()
                                       End Sub)
        Dialogs.Handle(Of frmLogin)(AddressOf LogIn)
        oCurrent = QSReportforMSSQL.My.MyProject.Forms.frmMain
        oCurrent.Show()
        Application.DoEvents()
        StartMessages = Dialogs.Messages.ToList()
        Return oCurrent
    End Function

    Public Sub Close()
        QSReportforMSSQL.My.MyProject.Forms.frmMain = Nothing
        oCurrent = Nothing
        Dialogs.Reset()
    End Sub

    ''' <summary>
    ''' Inserts a report over the Sales sample with five fields (REGION row, PRODUCT column,
    ''' QUANTITY as Qty data, PRICE hidden data, SOLD filter); an open main window fills its tree again.
    ''' </summary>
    Public Function AddReport(ByVal sName As String, Optional ByVal iParent As Integer = 0, Optional ByVal sConnection As String = TestHost.SalesConnection) As Integer
        iLastReport += 1
        Dim id As Integer = iLastReport
        TestHost.Exec("INSERT INTO CNS_REPORT (ID_REPORT, ID_PARENT, IS_REPORT, STR_REPORT, STR_CONNECTION, STR_TABLE, ID_ORGINAL_USER, ID_CREATE_USER) VALUES (@p0, @p1, 1, @p2, @p3, 'SALES', 1, 1)",
                      id, iParent, sName, sConnection)
        Dim aFields(,) As Object = {{"REGION", "REGION", 3, 1}, {"PRODUCT", "PRODUCT", 4, 1}, {"QUANTITY", "Qty", 1, 1}, {"PRICE", "PRICE", 1, 0}, {"SOLD", "SOLD", 2, 1}}
        For i As Integer = 0 To 4
            TestHost.Exec("INSERT INTO CNS_REPORT_FIELDS (ID_REPORT_FIELDS, ID_FIELD_KIND, ID_REPORT, STR_FIELDNAME, STR_ALIAS, IS_VISIBLE) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                          id * 10 + i, aFields(i, 2), id, aFields(i, 0), aFields(i, 1), aFields(i, 3))
        Next
        If oCurrent IsNot Nothing Then
            oCurrent.TORROVELAnalysisDataSet.CNS_REPORT.Clear()
            oCurrent.CNS_REPORTTableAdapter.Fill(oCurrent.TORROVELAnalysisDataSet.CNS_REPORT)
        End If
        Return id
    End Function

    ''' <summary>Chooses the report in the tree and loads it with the Load button.</summary>
    Public Sub LoadReport(ByVal id As Integer)
        oCurrent.tlReport.FocusedNode = oCurrent.tlReport.FindNodeByFieldValue("ID_REPORT2", id)
        TestHost.Click(oCurrent.bbiLoadReport)
    End Sub

    Public Sub LogIn(ByVal f As frmLogin)
        f.teUserName.Text = "sys"
        f.teUserPassword.Text = "sys"
        f.sbOk.PerformClick()
    End Sub
End Module

''' <summary>
''' Answers the dialogs that the program opens while a test runs: every message box is closed with
''' Reply and its text kept in Messages; a form of a type given to Handle is passed to its action;
''' a file dialog is answered with FileName (cancelled without one); any other dialog is closed
''' after a while, so that a run never hangs.
''' </summary>
Public Module Dialogs
    Public ReadOnly Messages As New List(Of String)
    Public Reply As DialogResult = DialogResult.OK
    Public FileName As String
    Private ReadOnly oHandlers As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly oSeen As New Dictionary(Of Form, Date)
    Private oTimer As Timer

    Public Sub Handle(Of T As Form)(ByVal aAction As Action(Of T))
        oHandlers(GetType(T)) = Sub(f) aAction(CType(f, T))
    End Sub

    Public Sub Reset()
        Messages.Clear()
        oHandlers.Clear()
        Reply = DialogResult.OK
        FileName = Nothing
        If oTimer Is Nothing Then
            oTimer = New Timer With {.Interval = 50}
            AddHandler oTimer.Tick, AddressOf Answer
            oTimer.Start()
        End If
    End Sub

    Private Function Field(ByVal oType As Type, ByVal oTarget As Object, ByVal sName As String) As Object
        Return oType.GetField(sName, TestHost.AnyMember).GetValue(oTarget)
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            Try
                AnswerForm(f)
            Catch ex As Exception
                Messages.Add("Dialog not answered: " & ex.ToString())
                f.Close()
            End Try
        Next
    End Sub

    Private Sub AnswerForm(ByVal f As Form)
        If f.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(Field(f.GetType(), f, "msgbox_text")))
            ' Mono's message box buttons answer through their own click handlers (YesClick, NoClick ...).
            If Field(f.GetType(), f, "msgbox_buttons").ToString().Contains(Reply.ToString()) Then
                f.GetType().GetMethod(Reply.ToString() & "Click", TestHost.AnyMember Or BindingFlags.IgnoreCase).Invoke(f, {f, EventArgs.Empty})
            Else
                CType(Field(f.GetType(), f, "buttons"), Button()).First(Function(b) b IsNot Nothing).PerformClick()
            End If
        ElseIf f.GetType().Name = "DialogForm" AndAlso TypeOf Field(f.GetType(), f, "owner") Is FileDialog Then
            Dim oDialog As Object = Field(f.GetType(), f, "owner")
            If FileName Is Nothing Then
                CType(Field(GetType(FileDialog), oDialog, "cancelButton"), Button).PerformClick()
            Else
                CType(Field(GetType(FileDialog), oDialog, "fileNameComboBox"), ComboBox).Text = FileName
                FileName = Nothing
                CType(Field(GetType(FileDialog), oDialog, "openSaveButton"), Button).PerformClick()
            End If
        ElseIf oHandlers.ContainsKey(f.GetType()) Then
            Dim aAction As Action(Of Form) = oHandlers(f.GetType())
            oHandlers.Remove(f.GetType())
            f.BeginInvoke(New MethodInvoker(Sub()
                                                Try
                                                    aAction(f)
                                                Catch ex As Exception
                                                    Messages.Add("Dialog handler failed: " & ex.ToString())
                                                    f.Close()
                                                End Try
                                            End Sub))
        ElseIf f.Modal Then
            If Not oSeen.ContainsKey(f) Then oSeen(f) = Now
            If Now - oSeen(f) > TimeSpan.FromSeconds(10) Then
                Messages.Add("Unanswered dialog: " & f.Text)
                oSeen.Remove(f)
                f.Close()
            End If
        End If
    End Sub
End Module
