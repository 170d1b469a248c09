' Loads, saves and displays pivot-grid reports kept in the CNS_REPORT tables, and wires the ribbon
' and tree-list events of the main form to that work. A report is chosen in tlReport, whose
' focused node is kept in nNode. LoadXmlLayout restores a saved grid layout by report ID.
' SaveReport writes each field's area and visibility back in one transaction. The chart controls
' use the pivot grids as their data source, and a second grid (pgcReportCompare) can be shown
' beside the first for comparison. The flags bLayoutChanged, bXmlLoaded and bCompareOpen are
' shared across handlers and decide which prompts appear on exit and when a report is loaded.
Imports DevExpress
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data
Imports System.Text
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    '################################################################################################
    Private Sub LoadXmlLayout()
        ' Restores the pivot grid layout stored as bytes in CNS_REPORT.XML_LAYOUT. The DBNull
        ' check uses column 0 of the focused node, but the query itself is keyed by
        ' iCurrentReportID, so both must refer to the same report.
        Dim cn As New SqlConnection(sLocalConnection)
        Try
            ' Exit Sub inside Try still runs Finally, so even this early exit closes the
            ' unopened connection.
            If nNode.GetValue(0).GetType().Name = "DBNull" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            cn.Open()

            Using cm As SqlCommand = cn.CreateCommand
                cm.CommandText = _
                "SELECT [XML_LAYOUT] " & _
                "FROM CNS_REPORT " & _
                "WHERE [ID_REPORT] = @ID_REPORT"
                cm.Parameters.AddWithValue( _
                  "@ID_REPORT", iCurrentReportID)
                ' If no row matches, ExecuteScalar returns Nothing and the MemoryStream
                ' constructor throws. A DBNull column fails the DirectCast instead. Either way the
                ' Catch block shows the load-error message and logs the failure, and bXmlLoaded
                ' stays False.
                Dim lByteArray As Byte() = DirectCast( _
                  cm.ExecuteScalar(), Byte())
                Dim ms As New MemoryStream(lByteArray)
                pgcReport.RestoreLayoutFromStream(ms)
                ' bXmlLoaded is set only when the layout was restored. bbiSecureExit uses it to
                ' choose between the XML save prompt and the field-region save prompt.
                bXmlLoaded = True
            End Using

        Catch ex As Exception
            ' The cursor is reset here so the error dialog shows a normal pointer. Finally resets
            ' it again for the success path.
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(rmngr.GetString("_msg_t_layoutloaderror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "LoadXmlLayout")
        Finally
            Me.Cursor = Cursors.Arrow
            cn.Close()
            cn = Nothing
        End Try
    End Sub
    '################################################################################################
    Private Sub HideFilterAreaFields()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer
            ' Only visibility changes, not Area. A later SaveReport therefore writes these fields
            ' as kind 2 with IS_VISIBLE 0, and they stay in the filter area, hidden.
            For i = 0 To pgcReport.Fields.Count - 1
                If pgcReport.Fields(i).Area = PivotArea.FilterArea Then pgcReport.Fields(i).Visible = False
            Next
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(rmngr.GetString("_msg_t_hidefielderror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "HideFilterAreaFields")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    '################################################################################################
    Private Sub SetLayoutChanged()
        ' Only sets the flag; nothing in this file clears it. bbiSecureExit reads it to decide
        ' whether to offer a save before logging out.
        bLayoutChanged = True
    End Sub
    '################################################################################################
    Private Sub SaveReport()

        ' The connection is opened and the transaction begun before the Try. The Catch and Finally
        ' blocks rely on ts and cn already existing.
        Dim cn As New SqlConnection(sLocalConnection)
        Dim cmm As New SqlCommand("", cn)
        cn.Open()
        ' Every field update runs inside this one transaction, so the report's field regions are
        ' saved all together or rolled back all together.
        Dim ts As SqlTransaction = cn.BeginTransaction()
        cmm.Transaction = ts
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim sSQL As String
            sSQL = "UPDATE CNS_REPORT_FIELDS SET "
            sSQL += "[ID_FIELD_KIND] = @ID_FIELD_KIND"
            sSQL += ",[IS_VISIBLE]   = @IS_VISIBLE"
            sSQL += " WHERE"
            sSQL += " [ID_REPORT]    = @ID_REPORT AND"
            sSQL += " [STR_ALIAS]    = @STR_ALIAS"

            cmm.CommandText = sSQL
            ' The four parameters are created once and found by position (0 to 3) in the loop
            ' below. Their order must match these Add calls.
            cmm.Parameters.Add("@ID_FIELD_KIND", SqlDbType.Int)
            cmm.Parameters.Add("@IS_VISIBLE", SqlDbType.Int)
            cmm.Parameters.Add("@ID_REPORT", SqlDbType.Int)
            cmm.Parameters.Add("@STR_ALIAS", SqlDbType.VarChar)

            ' *** zapisujem spremembe ***
            Dim i As Integer
            ' One UPDATE per pivot field. A field is matched by report ID and by STR_ALIAS equal
            ' to its FieldName. A field with no matching row updates zero rows without raising an
            ' error.
            For i = 0 To pgcReport.Fields.Count - 1
                ' --- Nastavim podatek ID_FIELD_KIND ----
                Select Case pgcReport.Fields(i).Area
                    ' Area is mapped to ID_FIELD_KIND as Data 1, Filter 2, Row 3, Column 4. For
                    ' example, a visible field placed in the row area is written with
                    ' ID_FIELD_KIND 3 and IS_VISIBLE 1.
                    Case PivotArea.DataArea
                        cmm.Parameters(0).Value = 1
                    Case PivotArea.FilterArea
                        cmm.Parameters(0).Value = 2
                    Case PivotArea.RowArea
                        cmm.Parameters(0).Value = 3
                    Case PivotArea.ColumnArea
                        cmm.Parameters(0).Value = 4
                End Select
                ' -----------------------------------

                ' --- Nastavim podatke ID_REPORT, STR_ALIAS in IS_VISIBLE ----
                If pgcReport.Fields(i).Visible Then
                    cmm.Parameters(1).Value = 1
                Else
                    cmm.Parameters(1).Value = 0
                End If
                cmm.Parameters(2).Value = iCurrentReportID
                cmm.Parameters(3).Value = pgcReport.Fields(i).FieldName
                ' ------------------------------------------------------------

                ' *** izvedba Update cmm.CommandTexta
                cmm.ExecuteNonQuery()
            Next

            ' Commit runs only after every field has been written. An exception in any
            ' ExecuteNonQuery skips it and goes to the rollback in Catch.
            ts.Commit()
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(rmngr.GetString("_msg_t_reportsavedsuccesfullyinfo"), rmngr.GetString("_msg_c_info"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(rmngr.GetString("_msg_t_reportcoulntsavederror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "SaveReport")
            ' The rollback has its own Try so that a failure there is logged and reported rather
            ' than escaping the handler.
            Try
                ts.Rollback()
            Catch ex1 As Exception
                WriteToErrorLog(ex1.ToString, "SaveReport")
                MessageBox.Show(rmngr.GetString("_msg_t_rollbackerror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            Me.Cursor = Cursors.Arrow
            cn.Close()
            ts = Nothing
            cn = Nothing
            cmm = Nothing
        End Try

    End Sub
    '################################################################################################
    Private Sub LoadChart()
        ' Copies the chart-option check items into the grid's chart data source settings. These
        ' settings decide which cells and totals the chart receives.
        pgcReport.OptionsChartDataSource.ChartDataVertical = bciChartDataVertical.Checked
        pgcReport.OptionsChartDataSource.SelectionOnly = bciSelecetionOnly.Checked
        pgcReport.OptionsChartDataSource.ShowColumnTotals = bciShowColumnTotalsInChart.Checked
        pgcReport.OptionsChartDataSource.ShowRowTotals = bciShowRowTotalsInChart.Checked
        pgcReport.OptionsChartDataSource.ShowColumnGrandTotals = bciShowColumnGrandTotalsInChart.Checked
        pgcReport.OptionsChartDataSource.ShowRowGrandTotals = bciShowRowGrandTotalsInChart.Checked

        ' These view types are left out of the chart-type list. Each other ViewType value is added
        ' to repbeiChartType, in enum order.
        Dim unsuitableTypes() As ViewType = New ViewType() {
            ViewType.PolarArea,
            ViewType.PolarLine,
            ViewType.SideBySideGantt,
            ViewType.SideBySideRangeBar,
            ViewType.RangeBar,
            ViewType.Gantt,
            ViewType.PolarPoint,
            ViewType.Stock,
            ViewType.CandleStick,
            ViewType.Bubble
        }
        ' The list is cleared first, so calling this method again rebuilds it instead of adding
        ' duplicates.
        repbeiChartType.Items.Clear()
        For Each chartViewType As ViewType In [Enum].GetValues(GetType(ViewType))
            If Array.IndexOf(unsuitableTypes, chartViewType) < 0 Then
                Select Case chartViewType
                    Case ViewType.Area
                    Case ViewType.Area3D
                    Case ViewType.Bar
                    Case ViewType.Bar3D
                    Case ViewType.Doughnut
                    Case ViewType.Doughnut3D
                    Case ViewType.FullStackedArea
                    Case ViewType.FullStackedArea3D
                    Case ViewType.FullStackedBar
                    Case ViewType.FullStackedBar3D
                    Case ViewType.FullStackedSplineArea
                    Case ViewType.FullStackedSplineArea3D
                    Case ViewType.Line
                    Case ViewType.Line3D
                    Case ViewType.ManhattanBar
                    Case ViewType.Pie
                    Case ViewType.Pie3D
                    Case ViewType.Point
                    Case ViewType.RadarArea
                    Case ViewType.RadarLine
                    Case ViewType.RadarPoint
                    Case ViewType.Spline
                    Case ViewType.Spline3D
                    Case ViewType.SplineArea
                    Case ViewType.SplineArea3D
                    Case ViewType.StackedArea
                    Case ViewType.StackedArea3D
                    Case ViewType.StackedBar
                    Case ViewType.StackedBar3D
                    Case ViewType.StackedSplineArea
                    Case ViewType.StackedSplineArea3D
                    Case ViewType.StepLine
                    Case ViewType.StepLine3D
                End Select
                repbeiChartType.Items.Add(chartViewType)
            End If
        Next chartViewType

        ' Line is the default selection after each rebuild of the list.
        beiChartTypes.EditValue = ViewType.Line

        ' The chart is bound to the pivot grid itself. Series, Arguments and Values are the
        ' columns the grid exposes as a chart data source.
        ccReport.DataSource = pgcReport
        ccReport.SeriesDataMember = "Series"
        ccReport.SeriesTemplate.ArgumentDataMember = "Arguments"
        ccReport.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Values"})

    End Sub
    '################################################################################################
    Private Sub LoadChartCompare()
        ' Mirrors LoadChart for the comparison grid and chart. It reads the same option check
        ' items, refills the same repbeiChartType list and also resets beiChartTypes to Line.
        pgcReportCompare.OptionsChartDataSource.ChartDataVertical = bciChartDataVertical.Checked
        pgcReportCompare.OptionsChartDataSource.SelectionOnly = bciSelecetionOnly.Checked
        pgcReportCompare.OptionsChartDataSource.ShowColumnTotals = bciShowColumnTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowRowTotals = bciShowRowTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowColumnGrandTotals = bciShowColumnGrandTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowRowGrandTotals = bciShowRowGrandTotalsInChart.Checked

        Dim unsuitableTypes() As ViewType = New ViewType() {
            ViewType.PolarArea,
            ViewType.PolarLine,
            ViewType.SideBySideGantt,
            ViewType.SideBySideRangeBar,
            ViewType.RangeBar,
            ViewType.Gantt,
            ViewType.PolarPoint,
            ViewType.Stock,
            ViewType.CandleStick,
            ViewType.Bubble
        }
        repbeiChartType.Items.Clear()
        For Each chartViewType As ViewType In [Enum].GetValues(GetType(ViewType))
            If Array.IndexOf(unsuitableTypes, chartViewType) < 0 Then
                Select Case chartViewType
                    Case ViewType.Area
                    Case ViewType.Area3D
                    Case ViewType.Bar
                    Case ViewType.Bar3D
                    Case ViewType.Doughnut
                    Case ViewType.Doughnut3D
                    Case ViewType.FullStackedArea
                    Case ViewType.FullStackedArea3D
                    Case ViewType.FullStackedBar
                    Case ViewType.FullStackedBar3D
                    Case ViewType.FullStackedSplineArea
                    Case ViewType.FullStackedSplineArea3D
                    Case ViewType.Line
                    Case ViewType.Line3D
                    Case ViewType.ManhattanBar
                    Case ViewType.Pie
                    Case ViewType.Pie3D
                    Case ViewType.Point
                    Case ViewType.RadarArea
                    Case ViewType.RadarLine
                    Case ViewType.RadarPoint
                    Case ViewType.Spline
                    Case ViewType.Spline3D
                    Case ViewType.SplineArea
                    Case ViewType.SplineArea3D
                    Case ViewType.StackedArea
                    Case ViewType.StackedArea3D
                    Case ViewType.StackedBar
                    Case ViewType.StackedBar3D
                    Case ViewType.StackedSplineArea
                    Case ViewType.StackedSplineArea3D
                    Case ViewType.StepLine
                    Case ViewType.StepLine3D
                End Select
                repbeiChartType.Items.Add(chartViewType)
            End If
        Next chartViewType

        beiChartTypes.EditValue = ViewType.Line

        ' Binds the comparison chart to pgcReportCompare with the same three data members used for
        ' the main chart.
        ccReportCompare.DataSource = pgcReportCompare
        ccReportCompare.SeriesDataMember = "Series"
        ccReportCompare.SeriesTemplate.ArgumentDataMember = "Arguments"
        ccReportCompare.SeriesTemplate.ValueDataMembers.AddRange(New String() {"Values"})

    End Sub
    '################################################################################################
    Private Sub tlReport_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlReport.DoubleClick
        ' When the compare panel is open, the user chooses the target: Yes loads into the
        ' comparison grid, No loads into the main grid. GetGridTotalViews always reads pgcReport,
        ' so the total toggles reflect the main grid in both cases.
        If bCompareOpen Then
            If MessageBox.Show(rmngr.GetString("_msg_t_comparepanelopenloadreportquestion"), rmngr.GetString("_msg_c_question"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                LoadReportCompare()
                GetGridTotalViews()
                SetReportFormatString(pgcReportCompare)
            Else
                LoadReport()
                GetGridTotalViews()
                SetReportFormatString(pgcReport)
            End If
        Else
            LoadReport()
            GetGridTotalViews()
            SetReportFormatString(pgcReport)
        End If
    End Sub
    '################################################################################################
    Private Sub tlReport_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tlReport.FocusedNodeChanged
        ' Errors are ignored so that a focus change can never interrupt the form. nNode is the
        ' node LoadXmlLayout and bbiRemove read later.
        On Error Resume Next
        nNode = tlReport.FocusedNode
    End Sub
    '################################################################################################
    Private Sub FillDataFieldCombo()
        Try
            ' The list is cleared, then refilled with the FieldName of each field currently in the
            ' data area. With no data fields, it stays empty.
            repbeiDatafield.Items.Clear()
            Dim i As Integer
            For i = 0 To pgcReport.Fields.Count - 1
                If pgcReport.Fields(i).Area = PivotArea.DataArea Then repbeiDatafield.Items.Add(pgcReport.Fields(i).FieldName)
            Next

        Catch ex As Exception
            MessageBox.Show(rmngr.GetString("_msg_t_loaddatafielderror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "FillDataFieldCombo")
        End Try
    End Sub
    '################################################################################################
    Private Sub SetGridTotalViews()
        ' Pushes the bar editors' values into the grid's total options. EditValue is an Object and
        ' is converted to Boolean on assignment, so an editor holding a non-boolean value would
        ' throw here.
        With pgcReport.OptionsView
            .ShowColumnGrandTotals = beiShowColumnGrandTotals.EditValue
            .ShowColumnTotals = beiShowColumnTotals.EditValue
            .ShowCustomTotalsForSingleValues = beiShowCustomTotalsForsingleValues.EditValue
            .ShowGrandTotalsForSingleValues = beiShowGrandTotalsForsingleValues.EditValue
            .ShowRowGrandTotals = beiShowRowGrandTotals.EditValue
            .ShowRowTotals = beiShowRowTotals.EditValue
            .ShowTotalsForSingleValues = beiShowTotalsForSingleValues.EditValue
        End With
    End Sub
    '################################################################################################
    Private Sub GetGridTotalViews()
        ' The reverse of SetGridTotalViews: copies the grid's current total options into the bar
        ' editors. It is called after a report or XML layout is loaded, so the toggles match what
        ' was restored.
        With pgcReport.OptionsView
            beiShowColumnGrandTotals.EditValue = .ShowColumnGrandTotals
            beiShowColumnTotals.EditValue = .ShowColumnTotals
            beiShowCustomTotalsForsingleValues.EditValue = .ShowCustomTotalsForSingleValues
            beiShowGrandTotalsForsingleValues.EditValue = .ShowGrandTotalsForSingleValues
            beiShowRowGrandTotals.EditValue = .ShowRowGrandTotals
            beiShowRowTotals.EditValue = .ShowRowTotals
            beiShowTotalsForSingleValues.EditValue = .ShowTotalsForSingleValues
        End With
    End Sub
    '################################################################################################
#Region "Event handlers"
    '################################################################################################
    Private Sub bbiNewReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNewReport.ItemClick
        ' The dialog's result is not checked. The CNS_REPORT table is cleared and refilled in
        ' every case, so the tree shows any report the dialog added.
        Dim frmAdd As New frmAddReport
        frmAdd.ShowDialog()
        Me.TORROVELAnalysisDataSet.CNS_REPORT.Clear()
        Me.CNS_REPORTTableAdapter.Fill(Me.TORROVELAnalysisDataSet.CNS_REPORT)
    End Sub
    '################################################################################################
    Private Sub bbiLoadReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLoadReport.ItemClick
        ' Same load logic as tlReport_DoubleClick, so the button and a double-click on the tree
        ' behave alike.
        If bCompareOpen Then
            If MessageBox.Show(rmngr.GetString("_msg_t_comparepanelopenloadreportquestion"), rmngr.GetString("_msg_c_question"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                LoadReportCompare()
                GetGridTotalViews()
                SetReportFormatString(pgcReportCompare)
            Else
                LoadReport()
                GetGridTotalViews()
                SetReportFormatString(pgcReport)
            End If
        Else
            LoadReport()
            GetGridTotalViews()
            SetReportFormatString(pgcReport)
        End If
    End Sub
    '################################################################################################
    Private Sub bbiLock_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLock.ItemClick
        Try
            ' The login dialog locks the form. Cancel closes the main form, and any other result
            ' returns to it.
            Dim frmLog As New frmLogin
            If frmLog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Me.Close()
        Catch ex As Exception
            MessageBox.Show(rmngr.GetString("_msg_t_formlockerror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "bbiLock_ItemClick")
        Finally
        End Try
    End Sub
    '################################################################################################
    Private Sub bbiSecureExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSecureExit.ItemClick
        ' Prompts only when bLayoutChanged is set. An XML-restored layout offers the XML save,
        ' otherwise the field-region save is offered.
        If bLayoutChanged = True Then
            If bXmlLoaded Then
                If MessageBox.Show(rmngr.GetString("_msg_t_savexmlquestion"), rmngr.GetString("_msg_c_question"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then SaveXmlLayout()
            Else
                If MessageBox.Show(rmngr.GetString("_msg_t_savefieldregionsquestion"), rmngr.GetString("_msg_c_question"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then SaveReport()
            End If
        End If
        ' Logout and close run whatever the answer to the save prompt, and even if no prompt
        ' appeared.
        LogoutUser()
        Me.Close()
    End Sub
    '################################################################################################
    Private Sub bbiRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRefresh.ItemClick
        ' Reloads the grid's data from its current source without changing the layout.
        pgcReport.RefreshData()
    End Sub
    '################################################################################################
    Private Sub bbiSaveReportAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSaveReportAs.ItemClick
        ' A two-step button. The first click only shows the save-as panel, and the next click
        ' validates the name and saves.
        If gcSaveReportAs.Visible = False Then
            gcSaveReportAs.Visible = True
        Else
            ' Trimming both ends means a name of only spaces counts as empty. The user is returned
            ' to the text box without saving.
            If RTrim(LTrim(teSaveAsReportName.Text)) = "" Then
                MessageBox.Show(rmngr.GetString("_msg_t_saveasinformation"), rmngr.GetString("_msg_c_information") _
                                                      , MessageBoxButtons.OK, MessageBoxIcon.Information)
                teSaveAsReportName.Focus()
                Exit Sub
            Else
                ' After saving, the report table is refilled so the new entry appears. The new
                ' node is then found by ID_REPORT2 matching iIDReport and made current in nNode,
                ' so LoadReport works on that node.
                SaveReportAs(iCurrentReportID)
                Me.TORROVELAnalysisDataSet.CNS_REPORT.Clear()
                Me.CNS_REPORTTableAdapter.Fill(Me.TORROVELAnalysisDataSet.CNS_REPORT)
                nNode = tlReport.FindNodeByFieldValue("ID_REPORT2", iIDReport)
                LoadReport()
                SetReportFormatString(pgcReport)
                gcSaveReportAs.Visible = False
                tlReport.ExpandAll()
            End If
        End If
    End Sub
    '################################################################################################
    Private Sub bbiXmlSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiXmlSave.ItemClick
        SaveXmlLayout()
    End Sub
    '################################################################################################
    Private Sub bbiXmlLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiXmlLoad.ItemClick
        ' The total toggles are refreshed after the restore so the ribbon shows the options stored
        ' in the XML layout.
        LoadXmlLayout()
        GetGridTotalViews()
    End Sub
    '################################################################################################
    Private Sub bbiHideFilterFields_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHideFilterFields.ItemClick
        HideFilterAreaFields()
    End Sub
    '################################################################################################
    Private Sub bbiSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSave.ItemClick
        SaveReport()
    End Sub
    '################################################################################################
    Private Sub bbiShowChart_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiShowChart.ItemClick
        ' Switches the ribbon to the chart options page and checks bciBoth. Whatever handles
        ' bciBoth then decides how the grid and chart are shown.
        rcMain.SelectedPage = rpChartOptions
        bciBoth.Checked = True
    End Sub
    '################################################################################################
    Private Sub bbiRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRemove.ItemClick
        ' Column 1 gives the report name shown in the warning, and column 18 gives the ID passed
        ' to DeleteReport. Because VB's And evaluates both sides, column 18 is read even when the
        ' user answers No. A DBNull ID prevents deletion even after Yes.
        If MessageBox.Show(nNode.GetValue(1) & rmngr.GetString("_msg_t_namedreportwillbedeletedquestion"), rmngr.GetString("_msg_c_warning") _
                           , MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes _
                           And nNode.GetValue(18).GetType().Name <> "DBNull" Then
            DeleteReport(nNode.GetValue(18))
        End If
    End Sub
    '################################################################################################
    Private Sub bciShowCompare_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowCompare.CheckedChanged
        ' Showing both panels makes the comparison grid visible before the user is asked whether
        ' to load the current report into it. Answering No leaves that grid as it was.
        If bciShowCompare.Checked Then
            sccContainer.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            If MessageBox.Show(rmngr.GetString("_msg_t_loadcurrentreportforcomparequestion"), rmngr.GetString("_msg_c_question") _
                             , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                LoadReportCompare()
            End If
        Else
            sccContainer.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        End If
        ' bCompareOpen follows the check state and is set after the panels change. The load
        ' handlers read it to decide whether to ask which grid to load into.
        bCompareOpen = bciShowCompare.Checked
    End Sub
    '################################################################################################
    Private Sub bbiPrinPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiPrinPreview.ItemClick
        Try
            ' Tab 0 previews the pivot grid and tab 1 the chart. Tab 2 and any other index do
            ' nothing.
            Select Case xtcMain.SelectedTabPageIndex
                Case 0
                    pgcReport.ShowPrintPreview()
                Case 1
                    ccReport.ShowPrintPreview()
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(rmngr.GetString("_msg_t_printpreviewerror"), rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "bbiPrinPreview_ItemClick")
        End Try
    End Sub
    '################################################################################################
    Private Sub bbiAbout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAbout.ItemClick
        ' Shown modally, so the main form waits until the dialog is closed.
        Dim frmAbout As New About
        frmAbout.ShowDialog()
    End Sub
    '################################################################################################
    Private Sub bbiRegister_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRegister.ItemClick
        ' The program key is handed to the registration form before it is shown, so the form can
        ' display or check it.
        Dim frmReg As New frmRegister()
        frmReg.sProductKey = sProgKey
        frmReg.ShowDialog()
    End Sub
    '################################################################################################
#End Region      ' - Event handlers
End Class
