' Routes the ribbon's export commands by the selected tab page: page 0 passes the pivot grid
' pgcReport to a Pgr export routine, page 1 passes the chart ccReport to a Chr routine, and page 2
' does nothing. The Word and text formats have no chart routine, so on page 1 they show an
' information message instead. Any export exception is caught and shown as a localized message
' from Rmngr, then logged with WriteToErrorLog. The chart and layout option handlers write each
' setting to both the main pair (pgcReport, ccReport) and the compare pair (pgcReportCompare,
' ccReportCompare), so the two views stay in step. The file also exposes pgcReport through two
' properties and can select every data cell of either grid.
Imports QSReportforMSSQL.mdlTORROVELAnalysis
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Local variable "

#End Region
#Region " Export "
    ''' <summary>
    ''' Excel export: no case matches page 2 or any other index, so the click ends silently. The
    ''' exception is not rethrown; the user sees only the localized text, and the full ex.ToString()
    ''' goes to the log, tagged with the handler name so the log shows which command failed.
    ''' </summary>
    Private Sub bbiExportToExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToExcel.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToXlsPgr(pgcReport)
                Case 1
                    ExportToXlsChr(ccReport)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_xlsexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToExcel_ItemClick")
        End Try

    End Sub

    ''' <summary>
    ''' Word export covers only the pivot grid. Page 1 gets an informational box, not an error,
    ''' because nothing has failed.
    ''' </summary>
    Private Sub bbiExportToWord_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToWord.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToRtfPgr(pgcReport)
                Case 1
                    MessageBox.Show(Rmngr.GetString("_msg_t_unsupportedexportformaterror"), Rmngr.GetString("_msg_c_info"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_rtfexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToWord_ItemClick")
        End Try
    End Sub

    ''' <summary>
    ''' Text export follows the same pattern as Word. The pivot grid is exported, and the chart page
    ''' reports the format as unsupported.
    ''' </summary>
    Private Sub bbiExportToTextl_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToTextl.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToTxtPgr(pgcReport)
                Case 1
                    MessageBox.Show(Rmngr.GetString("_msg_t_unsupportedexportformaterror"), Rmngr.GetString("_msg_c_info"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_txtexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToTextl_ItemClick")
        End Try
    End Sub

    ''' <summary>
    ''' PDF export has routines for both the grid and the chart, like Excel.
    ''' </summary>
    Private Sub bbiExportToPdf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToPdf.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToPdfPgr(pgcReport)
                Case 1
                    ExportToPdfChr(ccReport)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_pdfexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToPdf_ItemClick")
        End Try
    End Sub

    ''' <summary>
    ''' HTML export covers both the grid and the chart, and has its own error message key.
    ''' </summary>
    Private Sub bbiExportToHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToHtml.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToHtmlPgr(pgcReport)
                Case 1
                    ExportToHtmlChr(ccReport)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_htmlexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToHtml_ItemClick")
        End Try
    End Sub

    ''' <summary>
    ''' Image export is the only handler whose error message key names one image format, jpg, while
    ''' it dispatches to both the grid and the chart routines.
    ''' </summary>
    Private Sub bbiExportToImage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiExportToImage.ItemClick
        Try
            Select Case Me.xtcMain.SelectedTabPageIndex
                Case 0
                    ExportToImgPgr(pgcReport)
                Case 1
                    ExportToImgChr(ccReport)
                Case 2
            End Select
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_jpgexporterror"), Rmngr.GetString("_msg_c_error"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString(), "bbiExportToImage_ItemClick")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The data field list is rebuilt by FillDataFieldCombo each time the editor is about to open,
    ''' so the choices reflect the grid's fields at that moment. e.Cancel is never set, so the
    ''' editor always opens.
    ''' </summary>
    Private Sub beiDataField_ShowingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemCancelEventArgs) Handles beiDataField.ShowingEditor
        FillDataFieldCombo()
    End Sub

    ''' <summary>
    ''' One handler serves all seven totals check boxes; any of them reapplies the whole totals
    ''' setup through SetGridTotalViews. Because On Error Resume Next is in force, an error inside
    ''' that call is not shown to the user.
    ''' </summary>
    Private Sub repbeiShowColumnGrandTotals_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles repbeiShowGrandTotalsForsingleValues.CheckStateChanged, repbeiShowColumnTotals.CheckStateChanged, repbeiShowCustomTotalsForsingleValues.CheckStateChanged, repbeiShowColumnGrandTotals.CheckStateChanged, repbeiShowRowGrandTotals.CheckStateChanged, repbeiShowRowTotals.CheckStateChanged, repbeiShowTotalsForSingleValues.CheckStateChanged
        On Error Resume Next
        SetGridTotalViews()
    End Sub
    ''' <summary>
    ''' Returns the same control as ExportControl; both give callers outside the form access to
    ''' pgcReport.
    ''' </summary>
    Public ReadOnly Property ViewOptionsControl() As DevExpress.XtraPivotGrid.PivotGridControl
        Get
            Return pgcReport
        End Get
    End Property

    Public ReadOnly Property ExportControl() As DevExpress.XtraPivotGrid.PivotGridControl
        Get
            Return pgcReport
        End Get
    End Property

#Region "Menu Item Events"

    ''' <summary>
    ''' Selects every data cell of pgcReport. When SelectionOnly is on, the chart is fed from the
    ''' selection, so a full selection makes it show the whole grid.
    ''' </summary>
    Private Sub ChartLoad()
        pgcReport.Cells.MultiSelection.SetSelection(CreateSelectedPoints())
    End Sub

    ''' <summary>
    ''' Does the same as ChartLoad, for the compare grid.
    ''' </summary>
    Private Sub ChartLoadCompare()
        pgcReportCompare.Cells.MultiSelection.SetSelection(CreateSelectedPointsCompare())
    End Sub

    Private Function CreateSelectedPoints() As Point()
        Return GetDataCells(pgcReport)
    End Function

    Private Function CreateSelectedPointsCompare() As Point()
        Return GetDataCells(pgcReportCompare)
    End Function

    ''' <summary>
    ''' Builds the points row by row. For 2 rows and 3 columns it returns 6 points: (0,0), (1,0),
    ''' (2,0), (0,1), (1,1), (2,1). A grid with no rows or columns yields an empty array.
    ''' </summary>
    Private Function GetDataCells(ByVal pgr As DevExpress.XtraPivotGrid.PivotGridControl) As Point()
        ' Every data cell of the grid, as (column, row).
        Dim lPoints As New List(Of Point)
        For iRow As Integer = 0 To pgr.Cells.RowCount - 1
            For iColumn As Integer = 0 To pgr.Cells.ColumnCount - 1
                lPoints.Add(New Point(iColumn, iRow))
            Next
        Next
        Return lPoints.ToArray()
    End Function
    ''' <summary>
    ''' Both split containers get Horizontal = Not bciHorizontal.Checked, so checking this item sets
    ''' Horizontal to False and unchecking it sets True.
    ''' </summary>
    Private Sub bciHorizontal_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciHorizontal.CheckedChanged
        sccCompareView.Horizontal = Not bciHorizontal.Checked
        sccMainView.Horizontal = Not bciHorizontal.Checked
    End Sub

    ''' <summary>
    ''' The result depends only on bciHorizontal's check state, not on bciVertical's. Both
    ''' containers therefore get the same value as in the Horizontal handler.
    ''' </summary>
    Private Sub bciVertical_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciVertical.CheckedChanged
        sccCompareView.Horizontal = Not bciHorizontal.Checked
        sccMainView.Horizontal = Not bciHorizontal.Checked
    End Sub

    ''' <summary>
    ''' Acts only when the item becomes checked; unchecking changes nothing here. With only the
    ''' pivot panel shown, the orientation items are hidden and the ribbon switches to the pivot
    ''' options page.
    ''' </summary>
    Private Sub bciOnlyPivot_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciOnlyPivot.CheckedChanged
        If bciOnlyPivot.Checked = True Then
            sccMainView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            sccCompareView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            bciHorizontal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            bciVertical.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            rcMain.SelectedPage = rpPivotOptions
        End If
    End Sub

    ''' <summary>
    ''' There is no Checked test, so the chart-only layout is applied on both check and uncheck.
    ''' Panel2 is shown in both containers, and the orientation items are hidden.
    ''' </summary>
    Private Sub bciOnlyChart_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciOnlyChart.CheckedChanged
        sccMainView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        sccCompareView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        bciHorizontal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        bciVertical.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Showing both panels makes orientation meaningful again, so the Horizontal and Vertical items
    ''' are made visible again.
    ''' </summary>
    Private Sub bciBoth_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciBoth.CheckedChanged
        sccMainView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        sccCompareView.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        bciHorizontal.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        bciVertical.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Both pivot grids get the same SelectionOnly value, so the main chart and the compare chart
    ''' use the same rule. The wait cursor covers the chart refresh that the option change may
    ''' start.
    ''' </summary>
    Private Sub bciSelecetionOnly_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciSelecetionOnly.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        pgcReport.OptionsChartDataSource.SelectionOnly = bciSelecetionOnly.Checked
        pgcReportCompare.OptionsChartDataSource.SelectionOnly = bciSelecetionOnly.Checked
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' This handler and the three below it mirror one totals option into both grids' chart data
    ''' sources. A change therefore affects the main chart and the compare chart alike.
    ''' </summary>
    Private Sub bciShowColumnTotalsInChart_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowColumnTotalsInChart.CheckedChanged
        pgcReport.OptionsChartDataSource.ShowColumnTotals = bciShowColumnTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowColumnTotals = bciShowColumnTotalsInChart.Checked
    End Sub

    Private Sub bciShowRowTotalsInChart_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowRowTotalsInChart.CheckedChanged
        pgcReport.OptionsChartDataSource.ShowRowTotals = bciShowRowTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowRowTotals = bciShowRowTotalsInChart.Checked
    End Sub

    Private Sub bciShowColumnGrandTotalsInChart_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowColumnGrandTotalsInChart.CheckedChanged
        pgcReport.OptionsChartDataSource.ShowColumnGrandTotals = bciShowColumnGrandTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowColumnGrandTotals = bciShowColumnGrandTotalsInChart.Checked
    End Sub

    Private Sub bciShowRowGrandTotalsInChart_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowRowGrandTotalsInChart.CheckedChanged
        pgcReport.OptionsChartDataSource.ShowRowGrandTotals = bciShowRowGrandTotalsInChart.Checked
        pgcReportCompare.OptionsChartDataSource.ShowRowGrandTotals = bciShowRowGrandTotalsInChart.Checked
    End Sub

    ''' <summary>
    ''' Set on SeriesTemplate rather than on existing series, so every series the chart generates
    ''' from the pivot data follows the setting.
    ''' </summary>
    Private Sub bciShowPointLabels_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciShowPointLabels.CheckedChanged
        ccReport.SeriesTemplate.Label.Visible = bciShowPointLabels.Checked
        ccReportCompare.SeriesTemplate.Label.Visible = bciShowPointLabels.Checked
    End Sub

    ''' <summary>
    ''' Swaps which pivot axis supplies the series and which supplies the arguments, on both grids
    ''' together.
    ''' </summary>
    Private Sub bciChartDataVertical_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciChartDataVertical.CheckedChanged
        pgcReport.OptionsChartDataSource.ChartDataVertical = bciChartDataVertical.Checked
        pgcReportCompare.OptionsChartDataSource.ChartDataVertical = bciChartDataVertical.Checked
    End Sub

    ''' <summary>
    ''' EditValue is passed unchanged to ChangeView as the new view type. Because On Error Resume
    ''' Next is in force, a failure on the main chart does not stop the compare chart from being
    ''' updated.
    ''' </summary>
    Private Sub beiChartTypes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles beiChartTypes.EditValueChanged
        On Error Resume Next
        ccReport.SeriesTemplate.ChangeView(beiChartTypes.EditValue)
        ' The diagram type follows the view, so it is checked only after ChangeView. Only 3D
        ' diagrams get runtime rotation, zooming and scrolling; a 2D diagram skips this block.
        If TypeOf ccReport.Diagram Is Diagram3D Then
            With CType(ccReport.Diagram, Diagram3D)
                .RuntimeRotation = True
                .RuntimeZooming = True
                .RuntimeScrolling = True
            End With
        End If

        ' Repeats the same view change and 3D setup for the compare chart, so both charts show the
        ' same chart type.
        ccReportCompare.SeriesTemplate.ChangeView(beiChartTypes.EditValue)
        If TypeOf ccReportCompare.Diagram Is Diagram3D Then
            With CType(ccReportCompare.Diagram, Diagram3D)
                .RuntimeRotation = True
                .RuntimeZooming = True
                .RuntimeScrolling = True
            End With
        End If
    End Sub
#End Region


End Class
