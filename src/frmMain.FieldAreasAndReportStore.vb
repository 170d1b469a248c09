' Stores and restores pivot report definitions in the local SQL Server database for the main form.
' Two loaders read a report's rows from CNS_REPORT_FIELDS and apply each row's area and visibility
' to a field of a pivot grid. One loader targets pgcReport and the other pgcReportCompare. Other
' routines delete a report with its fields, mark the current user offline, copy a report and its
' field rows under a new id, and save pgcReport's layout as bytes. Every routine opens its own
' connection from sLocalConnection and catches errors from its main work, reporting them through
' message boxes and usually WriteToErrorLog instead of rethrowing.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraWizard
Imports System.Resources
Imports DevExpress.XtraPivotGrid.Data
Imports System.Text

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Functions"

    ''' <summary>
    ''' Applies the stored field layout of report iReport to pgcReport. Each field is looked up by
    ''' its STR_ALIAS value, so pgcReport must already hold fields that answer to those aliases when
    ''' this runs.
    ''' </summary>
    Private Sub SetFieldsArea(ByVal iReport As Integer)
        Dim cnFields As New SqlConnection
        Dim cmFields As New SqlCommand
        Dim drFields As SqlDataReader
        Try
            Cursor = Cursors.WaitCursor
            cmFields.Connection = cnFields
            ' The column order here fixes the reader indexes used below: 0 is the field kind, 2
            ' the alias and 3 the visibility flag.
            cmFields.CommandText = "SELECT ID_FIELD_KIND, STR_FIELDNAME, STR_ALIAS, IS_VISIBLE FROM CNS_REPORT_FIELDS WHERE ID_REPORT = " & iReport

            cnFields.ConnectionString = sLocalConnection
            cnFields.Open()
            drFields = cmFields.ExecuteReader

            If drFields.HasRows Then
                While drFields.Read
                    ' Kind 1 maps to data, 2 to filter, 3 to row and 4 to column. Any other kind
                    ' leaves the field's area as it is. For example, a row (3, 'Qty', 'Quantity',
                    ' 1) moves the field found by "Quantity" into the row area and shows it.
                    Select Case drFields.GetValue(0)
                        'Select Case Principal field kind
                        Case 1
                            pgcReport.Fields.Item(drFields.GetValue(2)).Area = PivotArea.DataArea
                        Case 2
                            pgcReport.Fields.Item(drFields.GetValue(2)).Area = PivotArea.FilterArea
                        'Select Case secondary field kind
                        Case 3
                            pgcReport.Fields.Item(drFields.GetValue(2)).Area = PivotArea.RowArea
                        Case 4
                            pgcReport.Fields.Item(drFields.GetValue(2)).Area = PivotArea.ColumnArea
                    End Select

                    ' Only a stored value of 1 shows the field; 0 or any other number hides it.
                    If drFields.GetValue(3) = 1 Then
                        pgcReport.Fields.Item(drFields.GetValue(2)).Visible = True
                    Else
                        pgcReport.Fields.Item(drFields.GetValue(2)).Visible = False
                    End If
                End While
            End If
            drFields.Close()
            cnFields.Close()
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_definefieldregionerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SetFieldsArea")
        Finally
            ' Runs on success and on failure, so the cursor is always restored. Closing an already
            ' closed SqlConnection does nothing.
            Cursor = Cursors.Arrow
            cnFields.Close()


            drFields = Nothing
            cnFields = Nothing
            cmFields = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same mapping as SetFieldsArea but applied to pgcReportCompare; a change to the kind-to-area
    ''' mapping must be made in both.
    ''' </summary>
    Private Sub SetFieldsAreaCompare(ByVal iReport As Integer)
        Dim cnFields As New SqlConnection
        Dim cmFields As New SqlCommand
        Dim drFields As SqlDataReader
        Try
            Cursor = Cursors.WaitCursor
            cmFields.Connection = cnFields
            cmFields.CommandText = "SELECT ID_FIELD_KIND, STR_FIELDNAME, STR_ALIAS, IS_VISIBLE FROM CNS_REPORT_FIELDS WHERE ID_REPORT = " & iReport

            cnFields.ConnectionString = sLocalConnection
            cnFields.Open()
            drFields = cmFields.ExecuteReader

            If drFields.HasRows Then
                While drFields.Read
                    Select Case drFields.GetValue(0)
                        'Select Case Principal field kind
                        Case 1
                            pgcReportCompare.Fields.Item(drFields.GetValue(2)).Area = PivotArea.DataArea
                        Case 2
                            pgcReportCompare.Fields.Item(drFields.GetValue(2)).Area = PivotArea.FilterArea
                        'Select Case secondary field kind
                        Case 3
                            pgcReportCompare.Fields.Item(drFields.GetValue(2)).Area = PivotArea.RowArea
                        Case 4
                            pgcReportCompare.Fields.Item(drFields.GetValue(2)).Area = PivotArea.ColumnArea
                    End Select

                    If drFields.GetValue(3) = 1 Then
                        pgcReportCompare.Fields.Item(drFields.GetValue(2)).Visible = True

                    Else
                        pgcReportCompare.Fields.Item(drFields.GetValue(2)).Visible = False

                    End If
                End While
            End If
            drFields.Close()
            cnFields.Close()
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_definefieldregionerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SetFieldsAreaCompare")
        Finally

            Cursor = Cursors.Arrow
            cnFields.Close()

            drFields = Nothing
            cnFields = Nothing
            cmFields = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Opening the connection and starting the transaction happen before the Try, so a failure
    ''' there goes to the caller and skips the list refresh below.
    ''' </summary>
    Private Sub DeleteReport(ByVal iReport As Integer)
        Dim cnDeleteReport As New SqlConnection
        Dim cmDeleteReport As New SqlCommand

        cnDeleteReport.ConnectionString = sLocalConnection
        cnDeleteReport.Open()
        Dim trnDeleteReport As SqlTransaction = cnDeleteReport.BeginTransaction
        Try
            Cursor = Cursors.WaitCursor

            ' Both deletes share one transaction, so a report row and its field rows are removed
            ' together or not at all.
            cmDeleteReport.Transaction = trnDeleteReport
            cmDeleteReport.Connection = cnDeleteReport
            'Delete Principal Report

            cmDeleteReport.CommandText = "DELETE FROM CNS_REPORT WHERE ID_REPORT = " & iReport
            cmDeleteReport.ExecuteNonQuery()

            'Delete Report Fields
            cmDeleteReport.CommandText = "DELETE FROM CNS_REPORT_FIELDS WHERE ID_REPORT = " & iReport
            cmDeleteReport.ExecuteNonQuery()

            trnDeleteReport.Commit()

        Catch ex As Exception
            Cursor = Cursors.Arrow
            MessageBox.Show(ex.ToString, Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On any failure the transaction is rolled back. The error is written to the log only
            ' when the rollback itself throws.
            Try
                trnDeleteReport.Rollback()
            Catch exp As Exception
                MessageBox.Show(Rmngr.GetString("_msg_t_removereporterror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                WriteToErrorLog(ex.ToString, "DeleteReport")
            End Try
        Finally
            Cursor = Cursors.Arrow

            Try
                cnDeleteReport.Close()

                cnDeleteReport = Nothing
                cmDeleteReport = Nothing
                trnDeleteReport = Nothing

                ' The refresh runs in Finally even after a failed delete, so the bound report list
                ' is reloaded from the database either way.
                TORROVELAnalysisDataSet.CNS_REPORT.Clear()
                CNS_REPORTTableAdapter.Fill(TORROVELAnalysisDataSet.CNS_REPORT)

                ' If the deleted report is the one on screen, the grid is unbound and its fields
                ' cleared so none of the removed report stays visible.
                If iReport = iCurrentReportID Then
                    pgcReport.DataSource = Nothing

                    pgcReport.Fields.Clear()
                End If
            Catch ex As Exception
                MessageBox.Show(Rmngr.GetString("_msg_t_rollbackerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                WriteToErrorLog(ex.ToString, "DeleteReportRollback")
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Sets IS_ONLINE to 0 for iCurrentUser. If no row matches, nothing changes and no error is
    ''' raised.
    ''' </summary>
    Private Sub LogoutUser()
        Dim cnLogout As New SqlConnection(sLocalConnection)
        Dim cmLogout As New SqlCommand("UPDATE CNS_USER SET IS_ONLINE = 0 WHERE ID_USER =" & iCurrentUser, cnLogout)
        Try
            cnLogout.Open()
            cmLogout.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_userlogouterror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "LogoutUser")
        Finally
            cnLogout.Close()
            cnLogout = Nothing
            cmLogout = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' The parameter hides the form field of the same name. Here it is the source report, which
    ''' becomes ID_PARENT of the copy. A second connection reads the source fields because the
    ''' insert connection cannot run commands while a reader is open on it. The reads are not part
    ''' of the transaction.
    ''' </summary>
    Private Sub SaveReportAs(ByVal iCurrentReportID As Integer)
        Dim cnSaveAsInsert As New SqlConnection(sLocalConnection)
        Dim cmSaveAsInsert As New SqlCommand("", cnSaveAsInsert)

        Dim cnSaveAsSelect As New SqlConnection(sLocalConnection)
        Dim cmSaveAsSelect As New SqlCommand("", cnSaveAsSelect)

        cnSaveAsInsert.Open()

        Dim trnSaveInsert As SqlTransaction
        trnSaveInsert = cnSaveAsInsert.BeginTransaction
        cmSaveAsInsert.Transaction = trnSaveInsert
        Try
            Cursor = Cursors.WaitCursor
            cnSaveAsSelect.Open()
            'Get Report Id
            iIDReport = GetIdFromCounter("CNS_REPORT")

            'Insert Report
            Dim sStrComand As String
            ' Numbers are concatenated into the SQL, while the report name and node text go in as
            ' parameters. IS_REPORT is fixed at 1 and ID_DBSERVER_TYPE at 0, and server IP and
            ' table kind are stored empty.
            sStrComand = "INSERT INTO CNS_REPORT "
            sStrComand += "([ID_REPORT]"
            sStrComand += ",[ID_PARENT]"
            sStrComand += ",[IS_REPORT]"
            sStrComand += ",[STR_REPORT]"
            sStrComand += ",[STR_CONNECTION]"
            sStrComand += ",[ID_DBSERVER_TYPE]"
            sStrComand += ",[STR_SRVER_NAME]"
            sStrComand += ",[STR_SERVER_IP]"
            sStrComand += ",[STR_DATABASE]"
            sStrComand += ",[STR_TABLE]"
            sStrComand += ",[STR_TABLE_KIND]"
            sStrComand += ",[IS_STATIC]"
            sStrComand += ",[ID_ORGINAL_USER]"
            sStrComand += ",[ID_CREATE_USER]"
            sStrComand += ",[DT_CREATE_DATETIME]"
            sStrComand += ") VALUES "
            sStrComand += "("
            sStrComand &= iIDReport
            sStrComand += ", " & iCurrentReportID
            sStrComand += ", 1"
            sStrComand += ", @STR_REPORT"
            sStrComand += ", @STR_CONNECTION"
            sStrComand += ", 0"
            sStrComand += ", @STR_SRVER_NAME"
            sStrComand += ", ''"
            sStrComand += ", @STR_DATABASE"
            sStrComand += ", @STR_TABLE"
            sStrComand += ", ''"
            ' nNode supplies the original user from column 12, plus the connection, server,
            ' database and table from columns 3, 5, 7 and 8 below.
            sStrComand += ", " & nNode.GetValue(12)
            sStrComand += ", " & iCurrentUser
            sStrComand += ", " & iCurrentUser
            ' The creation time is formatted by ConvertToSQLDateTime and inserted as a quoted
            ' literal.
            sStrComand += ", '" & ConvertToSQLDateTime(Now) & "'"
            sStrComand += ")"

            cmSaveAsInsert.CommandText = sStrComand
            cmSaveAsInsert.Parameters.AddWithValue("@STR_REPORT", teSaveAsReportName.Text)
            cmSaveAsInsert.Parameters.AddWithValue("@STR_CONNECTION", Convert.ToString(nNode.GetValue(3)))
            cmSaveAsInsert.Parameters.AddWithValue("@STR_SRVER_NAME", Convert.ToString(nNode.GetValue(5)))
            cmSaveAsInsert.Parameters.AddWithValue("@STR_DATABASE", Convert.ToString(nNode.GetValue(7)))
            cmSaveAsInsert.Parameters.AddWithValue("@STR_TABLE", Convert.ToString(nNode.GetValue(8)))
            cmSaveAsInsert.ExecuteNonQuery()

            ' Reads the source report's field rows through the second connection while inserts
            ' continue on the transactional one.
            cmSaveAsSelect.CommandText = "SELECT STR_FIELDNAME, STR_ALIAS, ID_FIELD_KIND, IS_VISIBLE FROM CNS_REPORT_FIELDS WHERE ID_REPORT = " & iCurrentReportID
            Dim drSaveAs As SqlDataReader
            drSaveAs = cmSaveAsSelect.ExecuteReader
            If drSaveAs.HasRows Then
                While drSaveAs.Read
                    Dim sInsertRLP As String
                    sInsertRLP = "INSERT INTO CNS_REPORT_FIELDS "
                    sInsertRLP += "([ID_REPORT_FIELDS] "
                    sInsertRLP += ",[ID_FIELD_KIND] "
                    sInsertRLP += ",[ID_REPORT] "
                    sInsertRLP += ",[STR_FIELDNAME] "
                    sInsertRLP += ",[STR_ALIAS]"
                    sInsertRLP += ",[IS_VISIBLE]) VALUES ("
                    ' Each copied field gets its own id from GetIdFromCounter. Its kind comes from
                    ' GetFieldCurrentArea on the alias, so the copy records the grid's current
                    ' layout rather than the stored kind.
                    sInsertRLP &= GetIdFromCounter("CNS_REPORT_FIELDS")
                    sInsertRLP += "," & GetFieldCurrentArea(drSaveAs.GetValue(1))
                    sInsertRLP += "," & iIDReport
                    sInsertRLP += ",@STR_FIELDNAME"
                    sInsertRLP += ",@STR_ALIAS"
                    sInsertRLP += "," & drSaveAs.GetValue(3) & ")"

                    cmSaveAsInsert.CommandText = sInsertRLP
                    ' The command is reused, so the header's parameters must be cleared before
                    ' each field insert adds its own two.
                    cmSaveAsInsert.Parameters.Clear()
                    cmSaveAsInsert.Parameters.AddWithValue("@STR_FIELDNAME", Convert.ToString(drSaveAs.GetValue(0)))
                    cmSaveAsInsert.Parameters.AddWithValue("@STR_ALIAS", Convert.ToString(drSaveAs.GetValue(1)))
                    cmSaveAsInsert.ExecuteNonQuery()
                End While
            End If


            ' The commit happens only after the header and every field row are inserted, so a
            ' failure anywhere rolls back the whole copy.
            trnSaveInsert.Commit()
            Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_reportsavetsuccesfullyinfo"), Rmngr.GetString("_msg_c_info"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_reportcoulntsavederror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SaveReportAs")
            Try
                trnSaveInsert.Rollback()
            Catch exp As Exception
                WriteToErrorLog(exp.ToString, "SaveReportAs")
                MessageBox.Show(Rmngr.GetString("_msg_t_rollbackerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            Cursor = Cursors.Arrow
            ' Both connections are closed here whether the copy succeeded or not.
            cnSaveAsInsert.Close()
            cnSaveAsSelect.Close()

            trnSaveInsert = Nothing
            cnSaveAsInsert = Nothing
            cnSaveAsSelect = Nothing


            cmSaveAsSelect = Nothing
            cmSaveAsInsert = Nothing


        End Try
    End Sub
    ''' <summary>
    ''' Serializes pgcReport's layout and writes the bytes into XML_LAYOUT of report
    ''' iCurrentReportID.
    ''' </summary>
    Private Sub SaveXmlLayout()
        Dim oConnection As New SqlConnection(sLocalConnection)
        Try

            ' Nothing is saved when column 0 of nNode is DBNull. The early Return still runs
            ' Finally, which resets the cursor and closes the unopened connection.
            If nNode.GetValue(0).GetType.Name = "DBNull" Then
                Return
            End If
            Cursor = Cursors.WaitCursor
            oConnection.Open()
            Using command As SqlCommand = oConnection.CreateCommand
                ' The layout is written to memory, and ToArray passes the bytes as the @XML_LAYOUT
                ' parameter.
                Dim layoutStream As MemoryStream = New MemoryStream()
                pgcReport.SaveLayoutToStream(layoutStream)
                command.CommandText = "UPDATE CNS_REPORT SET [XML_LAYOUT] = @XML_LAYOUT WHERE [ID_REPORT] = @ID_REPORT"
                command.Parameters.AddWithValue("@ID_REPORT", iCurrentReportID)
                command.Parameters.AddWithValue("@XML_LAYOUT", layoutStream.ToArray())
                command.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_layoutsaveerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SaveXmlLayout")
        Finally
            Cursor = Cursors.Arrow
            oConnection.Close()
            oConnection = Nothing
        End Try
    End Sub
#End Region
End Class
