' Runs a wizard that defines a report over one table or view of a SQL Server database and stores
' that definition in the application's local database. On the server page the user picks a server
' and database and enters a SQL login. CheckConnection tests these, keeps the working string in
' sConnection and sets bConnected. Committing the server page lists the tables and views, and
' committing the table page loads the selected object's columns into the TMP_FIELD grid for the
' current user. On the report page, SaveReport writes one CNS_REPORT row and one CNS_REPORT_FIELDS
' row per selected field in a single transaction, and the page is accepted only if that commit
' succeeds.
Imports System.Resources
Imports System.Globalization
Imports System.Threading
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo

Public Class frmAddReport

    ''' <summary>
    ''' Connection string to the chosen source database, set only when CheckConnection opens it
    ''' successfully; FillDBTables and FillTableFields connect with it, and SaveReport stores it in
    ''' STR_CONNECTION.
    ''' </summary>
    Dim sConnection As String
    ''' <summary>
    ''' Written into CNS_REPORT.ID_PARENT; nothing in this form changes it, so reports saved here
    ''' get 0.
    ''' </summary>
    Dim iParent As Integer = 0
    ''' <summary>
    ''' Looks up captions and messages by key for the thread's current UI culture.
    ''' </summary>
    Dim Rmngr As New ResourceManager(GetType(frmAddReport))
    ''' <summary>
    ''' Result of the last connection test on the server page; it stays False until that page has
    ''' been validated, and every later read from the source server checks it.
    ''' </summary>
    Dim bConnected As Boolean
    ''' <summary>
    ''' Id of the CNS_REPORT row being saved, repeated as the foreign key of each CNS_REPORT_FIELDS
    ''' row.
    ''' </summary>
    Dim iIDReport As Integer

    Private Sub frmAddReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A null language becomes the empty string, which selects the invariant culture, so the
        ' thread always gets a defined UI culture.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(If(sUserLanguage, String.Empty))
        ' In VB, comparing a string with Nothing treats Nothing as empty, so captions are reloaded
        ' only for a non-empty language.
        If sUserLanguage <> Nothing Then SetCultureUI(sUserLanguage)
        ' TMP_FIELD is loaded here because FillTableFields and the fields page later rewrite it
        ' through this same adapter.
        Me.TMP_FIELDTableAdapter.Fill(Me.TORROVELAnalysisDataSet.TMP_FIELD)
        Me.CNS_FIELD_KINDTableAdapter.Fill(Me.TORROVELAnalysisDataSet.CNS_FIELD_KIND)

    End Sub

    Private Sub SetCultureUI(ByVal sLanguage As String)
        ' A failing assignment, such as one for a missing resource key, is skipped and the
        ' remaining captions are still set, so one bad entry cannot stop the form from opening.
        On Error Resume Next

        ' The culture is set before the lookups because GetString uses the current UI culture to
        ' choose the resource set.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(sLanguage)

        Me.colALIAS.Caption = Rmngr.GetString("colALIAS.Caption")
        Me.colFIELDKIND.Caption = Rmngr.GetString("colFIELDKIND.Caption")
        Me.colFIELDNAME.Caption = Rmngr.GetString("colFIELDNAME.Caption")
        Me.colID_USER.Caption = Rmngr.GetString("colID_USER.Caption")
        Me.colSELECTED.Caption = Rmngr.GetString("colSELECTED.Caption")
        Me.gcFields.EmbeddedNavigator.ToolTip = Rmngr.GetString("gcFields.EmbeddedNavigator.ToolTip")
        Me.gcFields.EmbeddedNavigator.ToolTipTitle = Rmngr.GetString("gcFields.EmbeddedNavigator.ToolTipTitle")
        Me.lcDBName.Text = Rmngr.GetString("lcDBName.Text")
        Me.lcReportName.Text = Rmngr.GetString("lcReportName.Text")
        Me.lcSQLServerName.Text = Rmngr.GetString("lcSQLServerName.Text")
        Me.lcSQLUserName.Text = Rmngr.GetString("lcSQLUserName.Text")
        Me.lcSQLUserPassword.Text = Rmngr.GetString("lcSQLUserPassword.Text")
        Me.replueFieldType.NullText = Rmngr.GetString("replueFieldType.NullText")
        Me.telcSQLUserPassword.Properties.Mask.EditMask = Rmngr.GetString("telcSQLUserPassword.Properties.Mask.EditMask")
        Me.teReportName.Properties.Mask.EditMask = Rmngr.GetString("teReportName.Properties.Mask.EditMask")
        Me.teSQLUserName.Properties.Mask.EditMask = Rmngr.GetString("teSQLUserName.Properties.Mask.EditMask")
        Me.wcAddReport.CancelText = Rmngr.GetString("wcAddReport.CancelText")
        Me.wcAddReport.FinishText = Rmngr.GetString("wcAddReport.FinishText")
        Me.wcAddReport.HelpText = Rmngr.GetString("wcAddReport.HelpText")
        Me.wcAddReport.NextText = Rmngr.GetString("wcAddReport.NextText")
        Me.wcAddReport.PreviousText = Rmngr.GetString("wcAddReport.PreviousText")
        Me.wp1WellCome.IntroductionText = Rmngr.GetString("wp1WellCome.IntroductionText")
        Me.wp1WellCome.ProceedText = Rmngr.GetString("wp1WellCome.ProceedText")
        Me.wp1WellCome.Text = Rmngr.GetString("wp1WellCome.Text")
        Me.wp2Server.DescriptionText = Rmngr.GetString("wp2Server.DescriptionText")
        Me.wp2Server.Text = Rmngr.GetString("wp2Server.Text")
        Me.wp3Tables.DescriptionText = Rmngr.GetString("wp3Tables.DescriptionText")
        Me.wp3Tables.Text = Rmngr.GetString("wp3Tables.Text")
        Me.wp4Fields.DescriptionText = Rmngr.GetString("wp4Fields.DescriptionText")
        Me.wp4Fields.Text = Rmngr.GetString("wp4Fields.Text")
        Me.wp5Report.DescriptionText = Rmngr.GetString("wp5Report.DescriptionText")
        Me.wp5Report.Text = Rmngr.GetString("wp5Report.Text")
        Me.wp6Complete.FinishText = Rmngr.GetString("wp6Complete.FinishText")
        Me.wp6Complete.ProceedText = Rmngr.GetString("wp6Complete.ProceedText")
        Me.wp6Complete.Text = Rmngr.GetString("wp6Complete.Text")

    End Sub

    Private Sub cbeSQLServerName_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cbeSQLServerName.ButtonClick
        Try
            ' Only the ellipsis button browses the network for servers; the editor's other buttons
            ' do nothing here.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then

                Me.Cursor = Cursors.WaitCursor

                cbeSQLServerName.Properties.Items.Clear()

                ' Enumeration waits for servers on the network to answer, hence the wait cursor.
                ' Column 0 holds the server name and column 1 the instance name.
                Dim table As DataTable = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()

                For Each row As DataRow In table.Rows
                    ' A default instance has no instance name, so only the server is listed; a
                    ' named instance is shown as server\instance, e.g. SRV and SQL1 give SRV\SQL1.
                    If row(1).GetType().Name = "DBNull" Then
                        cbeSQLServerName.Properties.Items.Add(row(0))
                    Else
                        cbeSQLServerName.Properties.Items.Add(row(0) & "\" & row(1))
                    End If

                Next

                ' Selecting the first entry raises SelectedIndexChanged, which fills the database
                ' list for that server.
                cbeSQLServerName.SelectedIndex = 0
                Me.Cursor = Cursors.Arrow

            End If
        Catch ex As Exception
            ' The cursor is reset here too, because an exception skips the reset inside the If.
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_cannotreachsqlserverserror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "cbeSQLServerName_ButtonClick")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a SQL-login connection string from the four server-page fields and proves it by
    ''' opening and closing a connection. The string is kept only on success, so sConnection always
    ''' holds the last combination that worked.
    ''' </summary>
    Private Function CheckConnection() As Boolean
        Try
            Dim dbAdvCon As New SqlConnection("Data Source=" & cbeSQLServerName.Text & _
                                           ";Initial Catalog=" & cbeDBName.Text & _
                                           ";Persist Security Info=True;User ID=" & teSQLUserName.Text & _
                                           ";Password=" & telcSQLUserPassword.Text & _
                                           "")

            dbAdvCon.Open()
            dbAdvCon.Close()

            ' With Persist Security Info=True the password stays in ConnectionString after Open,
            ' which the later reconnects and the saved report rely on.
            sConnection = dbAdvCon.ConnectionString

            Return True
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_cannotfindservergiveninformationerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "CheckConnection")
            ' False is stored in bConnected, so later pages skip every read from the source
            ' server.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Lists the databases of the chosen server through SMO. This lookup does not use the user name
    ''' and password typed on the page, and any error is swallowed, leaving the list empty or partly
    ''' filled.
    ''' </summary>
    Private Sub cbeSQLServerName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeSQLServerName.SelectedIndexChanged
        cbeDBName.Properties.Items.Clear()
        Dim smoServer As Server
        Dim d As Database
        Dim ex As Exception

        ' -1 means no list item is selected, so no server is contacted.
        If Not cbeSQLServerName.SelectedIndex = -1 Then
            smoServer = New Server(cbeSQLServerName.Text)
            Try
                For Each d In smoServer.Databases

                    cbeDBName.Properties.Items.Add(d.Name)
                Next
            Catch ex
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Lists every user table (XTYPE U) and view (XTYPE V) of the source database in name order,
    ''' each one checked.
    ''' </summary>
    Private Sub FillDBTables()
        Try
            clbcTables.Items.Clear()

            Dim dbAdvCon As New SqlConnection(sConnection)
            dbAdvCon.Open()
            Dim commandTable As New SqlCommand("SELECT NAME " & _
                                               "FROM SYSOBJECTS " & _
                                               "WHERE XTYPE = 'U' " & _
                                               "OR XTYPE = 'V' " & _
                                               "ORDER BY NAME", dbAdvCon)

            Dim readerTable As SqlDataReader = commandTable.ExecuteReader()

            If readerTable.HasRows Then
                Do While readerTable.Read()
                    clbcTables.Items.Add(readerTable.GetValue(0), CheckState.Checked)
                    ' Moving the selection to each new item leaves the last name in order
                    ' selected. FillTableFields and SaveReport use this selected item, not the
                    ' check marks.
                    clbcTables.SelectedIndex = clbcTables.ItemCount - 1
                    clbcTables.Refresh()
                Loop
            End If
            dbAdvCon.Close()

        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_cannotreadtablenameserror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "CheckConnection")
        End Try
    End Sub

    ''' <summary>
    ''' Tables are listed only when the connection test on this page passed.
    ''' </summary>
    Private Sub wp2Server_PageCommit(ByVal sender As Object, ByVal e As System.EventArgs) Handles wp2Server.PageCommit
        If bConnected = True Then FillDBTables()
    End Sub

    Private Sub wp2Server_PageValidating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles wp2Server.PageValidating
        ' Only records the test result for the commit handlers; the page's validity flag is left
        ' as it is.
        bConnected = CheckConnection()
    End Sub

    Private Sub wp3Tables_PageCommit(ByVal sender As Object, ByVal e As System.EventArgs) Handles wp3Tables.PageCommit
        ' Reads the columns of whichever table is selected when the table page is committed.
        If bConnected = True Then FillTableFields()
    End Sub

    Private Sub FillTableFields()
        Try
            Dim dbAdvCon As New SqlConnection(sConnection)
            dbAdvCon.Open()
            ' WHERE 1=0 returns no rows but the full column schema. Any ] in the name is doubled
            ' so the name stays inside the brackets, e.g. a]b becomes [a]]b].
            Dim commandTable As New SqlCommand("SELECT * FROM [" & clbcTables.SelectedItem.ToString().Replace("]", "]]") & "] WHERE 1=0", dbAdvCon)
            Dim readerTable As SqlDataReader = commandTable.ExecuteReader()

            ' Existing grid rows are deleted and the deletions are written to TMP_FIELD before new
            ' rows are added, so the grid holds only the columns of the currently selected table.
            gvFields.SelectAll()
            gvFields.DeleteSelectedRows()
            Me.TMP_FIELDTableAdapter.Update(TORROVELAnalysisDataSet)

            For iField As Integer = 0 To readerTable.FieldCount - 1 Step 1
                gvFields.AddNewRow()
                ' Each new row starts selected, with its alias equal to the column name, so by
                ' default every column appears under its own name.
                gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "SELECTED", True)
                gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDNAME", readerTable.GetName(iField))
                gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "ALIAS", readerTable.GetName(iField))
                ' Maps the SQL type name to a field kind id: float gives 1, int gives 2, varchar
                ' gives 3 and datetime gives 4. Any other type, such as nvarchar or decimal, falls
                ' back to 2, the same as int.
                Select Case readerTable.GetDataTypeName(iField)
                    Case "int"
                        gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDKIND", 2)
                    Case "float"
                        gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDKIND", 1)
                    Case "varchar"
                        gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDKIND", 3)
                    Case "datetime"
                        gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDKIND", 4)
                    Case Else
                        gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "FIELDKIND", 2)
                End Select
                ' Tagging rows with the current user lets SaveReport read back only this user's
                ' fields.
                gvFields.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "ID_USER", iCurrentUser)
            Next
            ' Saves the new rows to the database, where SaveReport reads TMP_FIELD from.
            Me.TMP_FIELDTableAdapter.Update(TORROVELAnalysisDataSet)
            dbAdvCon.Close()

        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_cannotreadfieldserror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "FillTableFields")

        End Try
    End Sub

    Private Sub wp4Fields_PageValidating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles wp4Fields.PageValidating
        ' Edits made on the fields page (selection, aliases and kinds) are written to TMP_FIELD
        ' here, before SaveReport reads that table.
        If bConnected = True Then Me.TMP_FIELDTableAdapter.Update(TORROVELAnalysisDataSet)

        CreateSelectString()
    End Sub
    ''' <summary>
    ''' Builds a SELECT over the grid's selected rows, one "name AS [alias]" per row, from the
    ''' selected table. For example, ID aliased Code and NAME aliased Title on table T give SELECT
    ''' ID AS [Code], NAME AS [Title] FROM T.
    ''' </summary>
    Private Function CreateSelectString() As String
        Dim sReportString As String = "SELECT "
        Dim iFirstFieldSelectedCount As Integer
        Try
            For iRow As Integer = 0 To gvFields.RowCount - 1

                If gvFields.GetRowCellValue(iRow, "SELECTED") = True Then
                    ' The count of fields already written decides the separator: the first
                    ' selected field gets no leading comma.
                    If iFirstFieldSelectedCount = 0 Then
                        sReportString &= gvFields.GetRowCellValue(iRow, "FIELDNAME") & " AS [" & gvFields.GetRowCellValue(iRow, "ALIAS") & "]"
                    Else
                        sReportString &= ", " & gvFields.GetRowCellValue(iRow, "FIELDNAME") & " AS [" & gvFields.GetRowCellValue(iRow, "ALIAS") & "]"
                    End If
                    iFirstFieldSelectedCount += 1
                End If

            Next
            ' With no field selected, the result is "SELECT  FROM " followed by the table name.
            sReportString &= " FROM " & clbcTables.SelectedItem.ToString()
            Return sReportString
        Catch ex As Exception
            WriteToErrorLog(ex.ToString, "CreateSelectString")
            ' On any error the caller gets an empty string rather than a partial statement.
            Return ""
        End Try

    End Function

    Private Sub wp5Report_PageValidating(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles wp5Report.PageValidating
        ' The report page cannot be left until SaveReport has committed.
        e.Valid = SaveReport()
    End Sub

    ''' <summary>
    ''' Writes the report header and its fields inside one transaction and returns True only after
    ''' the commit. The result stays at its default of False on any failure after the transaction
    ''' starts.
    ''' </summary>
    Private Function SaveReport() As Boolean
        Dim dbTrans As SqlTransaction
        Dim dbAdvConLocal As New SqlConnection(sLocalConnection)
        Dim cmdInsertReport As New SqlCommand("", dbAdvConLocal)
        ' A second connection is needed because the open data reader over TMP_FIELD would block
        ' other commands on the transactional connection.
        Dim dbAdvConLocalFields As New SqlConnection(sLocalConnection)
        Dim cmdInsertReportFields As New SqlCommand("", dbAdvConLocalFields)
        dbAdvConLocal.Open()

        dbTrans = dbAdvConLocal.BeginTransaction()

        cmdInsertReport.Transaction = dbTrans

        Try
            dbAdvConLocalFields.Open()

            ' The report id is drawn first because each field row repeats it.
            iIDReport = GetIdFromCounter("CNS_REPORT")
            '/////////////////////////////////////////////////////CNS_REPORT
            Dim sInsertReportSQL As String
            sInsertReportSQL = "INSERT INTO CNS_REPORT "
            sInsertReportSQL = sInsertReportSQL & "([ID_REPORT]"
            sInsertReportSQL = sInsertReportSQL & ",[ID_PARENT]"
            sInsertReportSQL = sInsertReportSQL & ",[IS_REPORT]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_REPORT]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_CONNECTION]"
            sInsertReportSQL = sInsertReportSQL & ",[ID_DBSERVER_TYPE]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_SRVER_NAME]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_SERVER_IP]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_DATABASE]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_TABLE]"
            sInsertReportSQL = sInsertReportSQL & ",[STR_TABLE_KIND]"
            sInsertReportSQL = sInsertReportSQL & ",[IS_STATIC]"
            sInsertReportSQL = sInsertReportSQL & ",[ID_ORGINAL_USER]"
            sInsertReportSQL = sInsertReportSQL & ",[ID_CREATE_USER]"
            sInsertReportSQL = sInsertReportSQL & ",[DT_CREATE_DATETIME]"
            sInsertReportSQL = sInsertReportSQL & ") VALUES "
            sInsertReportSQL = sInsertReportSQL & "("
            ' Ids, flags and the timestamp are concatenated into the statement, while user text
            ' goes in as parameters. IS_REPORT is 1, ID_DBSERVER_TYPE and IS_STATIC are 0,
            ' STR_SERVER_IP and STR_TABLE_KIND are empty, and the current user is both the
            ' original and the creating user.
            sInsertReportSQL = sInsertReportSQL & iIDReport
            sInsertReportSQL = sInsertReportSQL & ", " & iParent
            sInsertReportSQL = sInsertReportSQL & ", 1"
            sInsertReportSQL = sInsertReportSQL & ", @STR_REPORT"
            sInsertReportSQL = sInsertReportSQL & ", @STR_CONNECTION"
            sInsertReportSQL = sInsertReportSQL & ", 0"
            sInsertReportSQL = sInsertReportSQL & ", @STR_SRVER_NAME"
            sInsertReportSQL = sInsertReportSQL & ", ''"
            sInsertReportSQL = sInsertReportSQL & ", @STR_DATABASE"
            sInsertReportSQL = sInsertReportSQL & ", @STR_TABLE"
            sInsertReportSQL = sInsertReportSQL & ", ''"
            sInsertReportSQL = sInsertReportSQL & ", 0"
            sInsertReportSQL = sInsertReportSQL & ", " & iCurrentUser
            sInsertReportSQL = sInsertReportSQL & ", " & iCurrentUser
            sInsertReportSQL = sInsertReportSQL & ", '" & ConvertToSQLDateTime(Now) & "'"
            sInsertReportSQL = sInsertReportSQL & ")"

            cmdInsertReport.CommandText = sInsertReportSQL
            ' A null text becomes an empty string, so each parameter always carries a value.
            cmdInsertReport.Parameters.AddWithValue("@STR_REPORT", If(teReportName.Text, ""))
            cmdInsertReport.Parameters.AddWithValue("@STR_CONNECTION", If(sConnection, ""))
            cmdInsertReport.Parameters.AddWithValue("@STR_SRVER_NAME", If(cbeSQLServerName.Text, ""))
            cmdInsertReport.Parameters.AddWithValue("@STR_DATABASE", If(cbeDBName.Text, ""))
            ' The table name is the selected item of the tables list, the same object whose
            ' columns were read into TMP_FIELD.
            cmdInsertReport.Parameters.AddWithValue("@STR_TABLE", clbcTables.SelectedItem.ToString())

            cmdInsertReport.ExecuteNonQuery()

            '/////////////////////////////////////////////////////CNS_REPORT_FIELDS
            cmdInsertReportFields.CommandText = "SELECT FIELDNAME, ALIAS, FIELDKIND " & _
                                           "FROM TMP_FIELD " & _
                                           "WHERE SELECTED = 'True' " & _
                                           "AND ID_USER = " & iCurrentUser

            ' Reads only the rows this user marked as selected; each one becomes one
            ' CNS_REPORT_FIELDS row.
            Dim treader As SqlDataReader = cmdInsertReportFields.ExecuteReader

            Dim sInsertReportFieldsSQL As String
            If treader.HasRows Then
                Do While treader.Read()
                    sInsertReportFieldsSQL = "INSERT INTO CNS_REPORT_FIELDS "
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & "([ID_REPORT_FIELDS] "
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",[ID_FIELD_KIND] "
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",[ID_REPORT] "
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",[STR_FIELDNAME] "
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",[STR_ALIAS]"
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",[IS_VISIBLE]) VALUES ("
                    ' Each field gets a fresh counter id. The kind from column 2 is concatenated
                    ' as a number, while the field name and alias are passed as parameters.
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & GetIdFromCounter("CNS_REPORT_FIELDS")
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & "," & treader.GetValue(2)
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & "," & iIDReport
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",@STR_FIELDNAME"
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ",@STR_ALIAS"
                    sInsertReportFieldsSQL = sInsertReportFieldsSQL & ", 1)"

                    ' The field inserts reuse the transactional command, so field rows commit or
                    ' roll back together with the report row.
                    cmdInsertReport.CommandText = sInsertReportFieldsSQL
                    ' Clearing drops the previous row's parameters; adding @STR_FIELDNAME a second
                    ' time to the same command would make the insert fail.
                    cmdInsertReport.Parameters.Clear()
                    cmdInsertReport.Parameters.AddWithValue("@STR_FIELDNAME", treader.GetValue(0))
                    cmdInsertReport.Parameters.AddWithValue("@STR_ALIAS", treader.GetValue(1))
                    cmdInsertReport.ExecuteNonQuery()
                Loop
            End If
            ' Reached only when the header and every field insert succeeded.
            dbTrans.Commit()
            SaveReport = True

            MessageBox.Show(Rmngr.GetString("_msg_t_reportsavedsuccesfullyinfo"), Rmngr.GetString("_msg_c_info"), MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch eX As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_reportsaveerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(eX.ToString, "SaveReport")
            ' The rollback has its own Try so that a failed rollback is logged and reported
            ' separately, after the save error has already been shown.
            Try
                dbTrans.Rollback()
            Catch exRollback As Exception
                WriteToErrorLog(exRollback.ToString, "SaveReport")
                MessageBox.Show(Rmngr.GetString("_msg_t_rollbackerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Finally
            ' Closing both connections also closes the open reader, on success and on failure.
            dbAdvConLocal.Close()
            dbAdvConLocalFields.Close()
            dbTrans = Nothing
            dbAdvConLocal = Nothing
            dbAdvConLocalFields = Nothing
            cmdInsertReportFields = Nothing
            cmdInsertReport = Nothing

        End Try
    End Function
End Class
