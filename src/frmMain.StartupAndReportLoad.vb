' Starts the main form and loads SQL Server reports into two DevExpress pivot grids, each feeding
' its own chart. On load the form registers bonus skins, checks the licence (offering a
' registration dialog when it fails), fills the report list and binds each chart to its pivot
' grid; then, in Finally, it always shows the login dialog and applies the user's saved skin and
' culture. Skin and language menu clicks apply the choice at once and write both values to the
' user's row. LoadReport and LoadReportCompare read the selected tree node nNode, build a SELECT
' with CreateSelectString, fill a grid, name its fields, place them in areas and draw the chart.
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so its events can be handled with Handles clauses; frmMain_Load binds it
    ''' to pgcReportCompare.
    ''' </summary>
    Private WithEvents ccReportCompare As DevExpress.XtraCharts.ChartControl

#Region "FORM LOAD/UNLOAD"
    ''' <summary>
    ''' Skins are registered before any skin style is set. Closing is queued on the Shown event
    ''' rather than done here, so the form finishes loading before it closes.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            BonusSkins.Register() ' Registers all the available bonus skins
            ' Security check
            If Not CheckRegistration() Then
                Dim frmReg As New frmRegister()
                frmReg.sProductKey = sProgKey
                ' On OK loading simply carries on; any other result queues a close.
                If frmReg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Else
                    AddHandler Me.Shown, Sub() Me.Close()
                End If
            End If
            'load report list
            Me.CNS_REPORTTableAdapter.Fill(Me.TORROVELAnalysisDataSet.CNS_REPORT)
            'bind reports to both charts
            ccReport.DataSource = pgcReport
            ccReportCompare.DataSource = pgcReportCompare
            'read local connection string
            sLocalConnection = My.MySettings.Default.QSReportsforSQLConnectionString
            'show tree
            sccContainer.PanelVisibility = SplitPanelVisibility.Panel1
            'show main menu on form load
            rcMain.SelectedPage = rpReportTools
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_formloaderror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "frmMain_Load")
        Finally
            'show login form
            Dim frmLoginBox As New frmLogin
            ' The login dialog runs even after a registration failure or a load error. Cancel
            ' queues another close on Shown.
            If frmLoginBox.ShowDialog = Windows.Forms.DialogResult.Cancel Then AddHandler Me.Shown, Sub() Me.Close()
            'if user has custom color theme, load it
            If sCurrentUserSkin <> Nothing Then dlfMain.LookAndFeel.SetSkinStyle(sCurrentUserSkin)
            'set UI culture according to language saved in settings
            Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(If(sUserLanguage, String.Empty))
            ' In VB a string compared with Nothing is treated as empty, so SetCulture runs only
            ' for a non-empty language.
            If sUserLanguage <> Nothing Then SetCulture(sUserLanguage)
            tlReport.ExpandAll()
            Me.WindowState = FormWindowState.Maximized
        End Try
    End Sub
    ''' <summary>
    ''' Stores the current skin and language on the CNS_USER row of iCurrentUser, writing Nothing as
    ''' an empty string. Errors are shown and logged but not rethrown, and the connection is closed
    ''' in Finally whether or not the update ran.
    ''' </summary>
    Private Sub SaveUserSeetings()
        Dim sqlConn As New SqlClient.SqlConnection(sLocalConnection)
        Dim sqlComm As New SqlClient.SqlCommand("UPDATE CNS_USER SET STR_SKIN = @Skin, STR_LANGUAGE = @Language WHERE ID_USER = @User", sqlConn)
        sqlComm.Parameters.AddWithValue("@Skin", If(sCurrentUserSkin, String.Empty))
        sqlComm.Parameters.AddWithValue("@Language", If(sUserLanguage, String.Empty))
        sqlComm.Parameters.AddWithValue("@User", iCurrentUser)
        Try
            sqlConn.Open()
            sqlComm.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_saveusersettingserror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SaveUserSeetings")
        Finally
            sqlConn.Close()
            sqlConn = Nothing
            sqlComm = Nothing
        End Try
    End Sub

#End Region

#Region "Registration"
    ''' <summary>
    ''' Sets sProgKey as a side effect, which frmMain_Load then hands to the registration dialog.
    ''' The product key hashes the machine name, product name and major version, so a change to any
    ''' of them gives a different key. The check passes only when sRegisterKey is non-empty and
    ''' matches the derived check key, and sEmailKey matches the product key.
    ''' </summary>
    Private Function CheckRegistration() As Boolean
        ' The product key belongs to this installation; a licence for it carries the check key
        ' on its first line and the product key on its second.
        sProgKey = GetKeyHash(Environment.MachineName & "|" & My.Application.Info.ProductName & "|" & My.Application.Info.Version.Major)
        sCheckKey = GetKeyHash(StrReverse(sProgKey) & "|" & My.Application.Info.ProductName)
        Return sRegisterKey = sCheckKey AndAlso sEmailKey = sProgKey AndAlso sRegisterKey <> ""
    End Function

    ''' <summary>
    ''' Hashes the UTF-8 bytes with SHA-256 and keeps the first 10 bytes. BitConverter turns them
    ''' into 20 upper-case hex digits once the dashes are removed. These are cut into four groups of
    ''' five joined by dashes, giving a 23-character key such as hex digits 1–5, "-", digits 6–10
    ''' and so on.
    ''' </summary>
    Private Function GetKeyHash(ByVal sText As String) As String
        Dim bHash() As Byte = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(sText))
        Dim sHex As String = BitConverter.ToString(bHash, 0, 10).Replace("-", "")
        Return sHex.Substring(0, 5) & "-" & sHex.Substring(5, 5) & "-" & sHex.Substring(10, 5) & "-" & sHex.Substring(15, 5)
    End Function

    ''' <summary>
    ''' Host and port come from settings. Exceptions from Send reach the caller. Using disposes both
    ''' the message, with its attachments, and the client after sending.
    ''' </summary>
    Public Sub SendEmailMessage(ByVal sTo As String, ByVal sFrom As String, ByVal sSubject As String, ByVal sBody As String, ByVal sAttachment As String)
        Using mMessage As New System.Net.Mail.MailMessage(sFrom, sTo, sSubject, sBody), sClient As New System.Net.Mail.SmtpClient(My.Settings.SmtpHost, My.Settings.SmtpPort)
            ' Nothing equals "" in VB string comparison, so a Nothing path also skips the
            ' attachment.
            If sAttachment <> "" Then mMessage.Attachments.Add(New System.Net.Mail.Attachment(sAttachment))
            sClient.Send(mMessage)
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' One handler serves every skin button; the button's Tag is the skin name. The skin is applied
    ''' first, then remembered and saved for the user.
    ''' </summary>
    Private Sub bbiCaramel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCaramel.ItemClick, bbiMoneyTwins.ItemClick, bbiLilian.ItemClick, bbiTheAsphaltWorld.ItemClick, bbiiMaginary.ItemClick, bbiBlack.ItemClick, bbiBlue.ItemClick, bbiCoffee.ItemClick, bbiLiquidSky.ItemClick, bbiLondonLiquidSky.ItemClick, bbiGlassOceans.ItemClick, bbiSturdust.ItemClick, bbiXmas2008Blue.ItemClick, bbiValentine.ItemClick, bbiMcSkin.ItemClick, bbiSummer2008.ItemClick, bbiPumpkin.ItemClick, bbiDarkSide.ItemClick
        dlfMain.LookAndFeel.SetSkinStyle(e.Item.Tag)
        sCurrentUserSkin = e.Item.Tag
        SaveUserSeetings()
    End Sub

    Private Sub bbiTurkish_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiTurkish.ItemClick, bbiEnglish.ItemClick, bbiRussian.ItemClick, bbiFrench.ItemClick, bbiItalian.ItemClick, bbiGerman.ItemClick, bbiGreek.ItemClick
        ' The button's Tag holds the culture code, saved for the user like the skin.
        sUserLanguage = e.Item.Tag
        Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(sUserLanguage)
        SetCulture(sUserLanguage)
        ' Saves the skin too, so both columns stay current on every change.
        SaveUserSeetings()
    End Sub

    ''' <summary>
    ''' Reads the report's field list through the local connection and builds the column list. For
    ''' example, rows (X, A) and (Y, B) give "SELECT [X] AS [A], [Y] AS [B] FROM " followed by
    ''' column 8 of nNode. With no rows the result is "SELECT  FROM " and the table, with no
    ''' columns. The query itself runs elsewhere, on the node's own connection string.
    ''' </summary>
    Private Function CreateSelectString(ByVal iReport As Integer) As String
        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCom As New SqlClient.SqlCommand
        Dim dtReader As SqlClient.SqlDataReader
        Dim sSQLTxt As String = "SELECT "
        Dim iCount As Int32
        Try
            With sqlCom
                .Connection = sqlCon
                .CommandText = "SELECT STR_FIELDNAME, STR_ALIAS FROM CNS_REPORT_FIELDS WHERE ID_REPORT = " & iReport
            End With

            sqlCon.ConnectionString = sLocalConnection
            sqlCon.Open()
            dtReader = sqlCom.ExecuteReader
            If dtReader.HasRows Then
                While dtReader.Read
                    ' iCount starts at the Int32 default of 0, so only the first field is written
                    ' without a leading comma.
                    If iCount = 0 Then
                        sSQLTxt &= "[" & dtReader.GetValue(0) & "] AS [" & dtReader.GetValue(1) & "]"
                    Else
                        sSQLTxt &= ", [" & dtReader.GetValue(0) & "] AS [" & dtReader.GetValue(1) & "]"
                    End If
                    iCount += 1
                End While
            End If
            Return sSQLTxt & " FROM " & nNode.GetValue(8)
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_fieldnamereaderror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "CreateSelectString")
            ' On failure an empty command text goes back to the caller, whose query then fails and
            ' is reported by its own handler.
            Return ""
        Finally
            sqlCon.Close()
            dtReader = Nothing
            sqlCon = Nothing
            sqlCom = Nothing
        End Try
    End Function
    Private Function GetFieldCurrentArea(ByVal sField As String) As Int32
        ' Maps the grid's area to this form's own area number: Column gives 4, Data gives 1,
        ' Filter gives 2, Row gives 3. Any other value falls through and returns 0, the Int32 default.
        Select Case pgcReport.Fields(sField).Area
            Case PivotArea.ColumnArea
                Return 4
            Case PivotArea.DataArea
                Return 1
            Case PivotArea.FilterArea
                Return 2
            Case PivotArea.RowArea
                Return 3
        End Select
    End Function

    ''' <summary>
    ''' Nodes whose column 0 is DBNull are skipped. Exit Sub inside Try still runs Finally, so the
    ''' report ID, caption and flags are set from that node anyway. Column 18 is the report ID and
    ''' column 3 the connection string for the data.
    ''' </summary>
    Private Sub LoadReport()
        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCom As New SqlClient.SqlCommand
        Dim sqlDa As New SqlClient.SqlDataAdapter
        Dim dsReport As New DataSet
        Dim iFields As Int32
        Try
            If nNode.GetValue(0).GetType.Name = "DBNull" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            With sqlCom
                .Connection = sqlCon
                .CommandText = CreateSelectString(nNode.GetValue(18))
            End With
            sqlCon.ConnectionString = nNode.GetValue(3)
            sqlCon.Open()
            sqlDa.SelectCommand = sqlCom
            sqlDa.Fill(dsReport)
            ' The single SELECT yields one table, so Tables(0) is the report data.
            pgcReport.DataSource = dsReport.Tables(0)
            pgcReport.RetrieveFields()
            pgcReport.Refresh()

            ' Each field's Name becomes "field" plus its column name; a column Amount, for
            ' example, gives fieldAmount.
            For iFields = 0 To pgcReport.Fields.Count - 1
                pgcReport.Fields(iFields).Name = "field" & pgcReport.Fields(iFields).FieldName
            Next
            pgcReport.RefreshData()

            ' Areas are set only after the fields exist and are named, and the chart is drawn last
            ' from the arranged grid.
            SetFieldsArea(nNode.GetValue(18))
            LoadChart()
        Catch ex As Exception
            ' The cursor is reset before the message box so the box does not appear under a wait
            ' cursor.
            Me.Cursor = Cursors.Default
            MessageBox.Show(Rmngr.GetString("_msg_t_reportloaderror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "LoadReport")
        Finally
            sqlCon.Close()
            ' These run on success, on failure and after an early exit alike, so the caption and
            ' flags always follow the selected node.
            iCurrentReportID = nNode.GetValue(18)
            bsiReportInfo.Caption = nNode.GetValue(1)
            tlReport.ExpandAll()
            bLayoutChanged = True
            bXmlLoaded = False
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Touches only fields in the data area; all four formats become numeric with two decimals. For
    ''' example, 1234.5 shows as 1,234.50, with the separators taken from the current culture.
    ''' </summary>
    Private Sub SetReportFormatString(ByVal pgr As PivotGridControl)
        Dim iFields As Int32
        For iFields = 0 To pgr.Fields.Count - 1
            If pgr.Fields(iFields).Area = PivotArea.DataArea Then
                pgr.Fields(iFields).CellFormat.FormatType = FormatType.Numeric
                pgr.Fields(iFields).GrandTotalCellFormat.FormatType = FormatType.Numeric
                pgr.Fields(iFields).TotalCellFormat.FormatType = FormatType.Numeric
                pgr.Fields(iFields).ValueFormat.FormatType = FormatType.Numeric
                pgr.Fields(iFields).CellFormat.FormatString = "##,#0.00"
                pgr.Fields(iFields).GrandTotalCellFormat.FormatString = "##,#0.00"
                pgr.Fields(iFields).TotalCellFormat.FormatString = "##,#0.00"
                pgr.Fields(iFields).ValueFormat.FormatString = "##,#0.00"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Repeats LoadReport for the compare grid and chart, using the same node. Its Finally only
    ''' closes the connection and restores the cursor; it leaves the report ID, caption and flags
    ''' unchanged.
    ''' </summary>
    Private Sub LoadReportCompare()
        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCom As New SqlClient.SqlCommand
        Dim sqlDa As New SqlClient.SqlDataAdapter
        Dim dsReport As New DataSet
        Dim iFields As Int32
        Try
            If nNode.GetValue(0).GetType.Name = "DBNull" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            With sqlCom
                .Connection = sqlCon
                .CommandText = CreateSelectString(nNode.GetValue(18))
            End With
            sqlCon.ConnectionString = nNode.GetValue(3)
            sqlCon.Open()
            sqlDa.SelectCommand = sqlCom
            sqlDa.Fill(dsReport)
            pgcReportCompare.DataSource = dsReport.Tables(0)
            pgcReportCompare.RetrieveFields()
            pgcReportCompare.Refresh()

            For iFields = 0 To pgcReportCompare.Fields.Count - 1
                pgcReportCompare.Fields(iFields).Name = "field" & pgcReportCompare.Fields(iFields).FieldName
            Next
            pgcReportCompare.RefreshData()

            SetFieldsAreaCompare(nNode.GetValue(18))
            LoadChartCompare()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(Rmngr.GetString("_msg_t_reportloaderror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "LoadReportCompare")
        Finally
            sqlCon.Close()
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

End Class
