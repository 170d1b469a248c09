''' <summary>
''' The new-report wizard's rules, on the wizard opened by itself: the field kinds that column types
''' get, the SELECT built from the chosen fields, and a save that fails leaving nothing behind.
''' </summary>
<TestFixture>
Public Class WizardTests

    <OneTimeSetUp>
    Public Sub CreateTableOfEachKind()
        TestHost.Run(TestHost.SalesConnection, "CREATE TABLE KINDS (I int, F float, V varchar(10), D datetime, N nvarchar(10))", {}, False)
    End Sub

    <SetUp>
    Public Sub LogIn()
        Dialogs.Reset()
        ' Marks every user offline before logging in as sys, so the login starts with no session
        ' left from an earlier test.
        TestHost.Exec("UPDATE CNS_USER SET IS_ONLINE = 0")
        CheckUserLogin("sys", "sys")
    End Sub

    ''' <summary>Presses the wizard's Next (Finish on the last page).</summary>
    Public Shared Sub GoNext(ByVal f As frmAddReport)
        ' The wizard control's GoNext is not public, so it is reached through
        ' TestHost.CallPrivate.
        TestHost.CallPrivate(f.wcAddReport, "GoNext")
    End Sub

    ''' <summary>From the welcome page through the server and table pages to the fields of the table.</summary>
    Public Shared Sub GoToFields(ByVal f As frmAddReport, ByVal sTable As String)
        ' The first GoNext leaves the welcome page, the second accepts the server page, and the
        ' third opens the fields of the chosen table.
        GoNext(f)
        f.cbeSQLServerName.Text = "127.0.0.1,14331"
        f.cbeDBName.Text = "Sales"
        f.teSQLUserName.Text = "sa"
        f.telcSQLUserPassword.Text = "QSReport1"
        GoNext(f)
        f.clbcTables.SelectedItem = sTable
        GoNext(f)
    End Sub

    Public Shared Function RowOf(ByVal f As frmAddReport, ByVal sField As String) As Integer
        ' Single throws when no row or more than one row has the field name, so a missing or
        ' duplicated column fails the test.
        Return Enumerable.Range(0, f.gvFields.RowCount).Single(Function(q) CStr(f.gvFields.GetRowCellValue(q, "FIELDNAME")) = sField)
    End Function

    Private Function OpenOnKinds() As frmAddReport
        Dim f As New frmAddReport
        f.Show()
        GoToFields(f, "KINDS")
        Return f
    End Function

    <Test>
    Public Sub FillTableFieldsGivesEachColumnTheKindOfItsType()
        sUserLanguage = Nothing
        Using f As frmAddReport = OpenOnKinds()
            Dim aKinds() As Integer = {"I", "F", "V", "D", "N"}.Select(Function(c) CInt(f.gvFields.GetRowCellValue(RowOf(f, c), "FIELDKIND"))).ToArray()
            ' int and nvarchar both get kind 2, float gets 1, varchar gets 3 and datetime gets 4.
            Assert.AreEqual({2, 1, 3, 4, 2}, aKinds)
            Assert.AreEqual(4, CInt(TestHost.Scalar("SELECT FIELDKIND FROM TMP_FIELD WHERE FIELDNAME = 'D' AND ID_USER = 1 AND SELECTED = 'True'")))
            ' Five rows, one for each KINDS column, so TMP_FIELD holds nothing from other tables.
            Assert.AreEqual(5, CInt(TestHost.Scalar("SELECT COUNT(*) FROM TMP_FIELD")))
        End Using
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub CreateSelectStringSelectsTheCheckedFieldsUnderTheirAliases()
        Using f As frmAddReport = OpenOnKinds()
            f.gvFields.SetRowCellValue(RowOf(f, "F"), "SELECTED", "False")
            f.gvFields.SetRowCellValue(RowOf(f, "I"), "ALIAS", "Number")
            Assert.AreEqual("SELECT I AS [Number], V AS [V], D AS [D], N AS [N] FROM KINDS", TestHost.CallPrivate(f, "CreateSelectString"))
        End Using
    End Sub

    <Test>
    Public Sub SaveReportRollsBackTheReportWhenAFieldCannotBeWritten()
        Using f As frmAddReport = OpenOnKinds()
            ' Moves from the fields page to the page where the report is named.
            GoNext(f)
            f.teReportName.Text = "Rolled back"
            Dim iCounter As Object = TestHost.Scalar("SELECT INT_COUNTER FROM CNS_COUNTER WHERE STR_TABLE = 'CNS_REPORT_FIELDS'")
            TestHost.Exec("INSERT INTO CNS_REPORT_FIELDS (ID_REPORT_FIELDS, ID_REPORT) VALUES (99999, 0)")
            Try
                ' With 99999 already taken, a save that draws the number after 99998 collides with
                ' the planted row.
                TestHost.Exec("UPDATE CNS_COUNTER SET INT_COUNTER = 99998 WHERE STR_TABLE = 'CNS_REPORT_FIELDS'")
                GoNext(f)
            Finally
                ' Runs even if GoNext throws, restoring the saved counter and removing the planted
                ' row.
                TestHost.Exec("UPDATE CNS_COUNTER SET INT_COUNTER = @p0 WHERE STR_TABLE = 'CNS_REPORT_FIELDS'", iCounter)
                TestHost.Exec("DELETE FROM CNS_REPORT_FIELDS WHERE ID_REPORT_FIELDS = 99999")
            End Try
        End Using
        ' No report row remains, so the report insert was undone along with the failed field
        ' write.
        Assert.AreEqual(0, CInt(TestHost.Scalar("SELECT COUNT(*) FROM CNS_REPORT WHERE STR_REPORT = 'Rolled back'")))
        CollectionAssert.AreEqual({"The report could not be saved."}, Dialogs.Messages)
    End Sub
End Class
