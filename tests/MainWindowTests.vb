
''' <summary>
''' The jobs of the main window, on one window opened as the program starts it. Each test makes
''' its own report over the Sales sample (REGION row, PRODUCT column, QUANTITY as Qty data, PRICE
''' hidden data, SOLD filter) and loads it through the tree and the Load button.
''' </summary>
<TestFixture>
Public Class MainWindowTests
    ''' <summary>
    ''' One main window is shared by every test in the fixture. Tests change its state, so several
    ''' undo their changes in Finally blocks.
    ''' </summary>
    Private oMain As frmMain
    ''' <summary>
    ''' The skin name is read right after Open, before any skin button test can change it.
    ''' </summary>
    Private sStartSkin As String

    <OneTimeSetUp>
    Public Sub OpenMainWindow()
        ' The user row is written before Open, so the window starts with this skin and English
        ' captions. 'Folder parent' is created so the tree test can look it up by name and hang a
        ' child report under it.
        TestHost.Exec("UPDATE CNS_USER SET STR_SKIN = 'Money Twins', STR_LANGUAGE = 'EN' WHERE STR_USER = 'sys'")
        MainWindow.AddReport("Folder parent")
        oMain = MainWindow.Open()
        sStartSkin = oMain.dlfMain.LookAndFeel.SkinName
    End Sub

    <OneTimeTearDown>
    Public Sub CloseMainWindow()
        MainWindow.Close()
    End Sub

    ''' <summary>
    ''' Dialogs.Reply is Yes so any confirmation, such as the remove prompt, is answered yes.
    ''' Messages are cleared so each test counts only its own.
    ''' </summary>
    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
        Dialogs.Reply = DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Focuses the tree node whose ID_REPORT2 equals the id. Tests focus a report before opening
    ''' the compare panel or calling CreateSelectString.
    ''' </summary>
    Private Sub Focus(ByVal id As Integer)
        oMain.tlReport.FocusedNode = oMain.tlReport.FindNodeByFieldValue("ID_REPORT2", id)
    End Sub

    ''' <summary>A new report, chosen in the tree and loaded with the Load button.</summary>
    Private Function LoadNewReport(Optional ByVal sName As String = "Sales") As Integer
        Dim id As Integer = MainWindow.AddReport(sName)
        MainWindow.LoadReport(id)
        Return id
    End Function

    Private ReadOnly Property Pivot As PivotGridControl
        Get
            Return oMain.pgcReport
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored fields as 'alias kind visible' triples ordered by alias and joined with
    ''' comma and space. For example, the sample report as loaded gives 'PRICE 1 0, PRODUCT 4 1, Qty
    ''' 1 1, REGION 3 1, SOLD 2 1'. A report with no field rows gives an empty string.
    ''' </summary>
    Private Function FieldRows(ByVal id As Integer) As String
        Dim lRows As New List(Of String)
        Using cn As New SqlConnection(TestHost.ConnectionString)
            cn.Open()
            Using cm As New SqlCommand("SELECT STR_ALIAS, ID_FIELD_KIND, IS_VISIBLE FROM CNS_REPORT_FIELDS WHERE ID_REPORT = @p0 ORDER BY STR_ALIAS", cn)
                cm.Parameters.AddWithValue("@p0", id)
                Using dr As SqlDataReader = cm.ExecuteReader()
                    While dr.Read()
                        lRows.Add(dr.GetValue(0) & " " & dr.GetValue(1) & " " & dr.GetValue(2))
                    End While
                End Using
            End Using
        End Using
        Return String.Join(", ", lRows)
    End Function

    ''' <summary>
    ''' Casts the pivot to IListSource to read the rows it feeds to the chart, then returns the
    ''' 'Values' column of each row as Double.
    ''' </summary>
    Private Function ChartValues(ByVal pgr As PivotGridControl) As List(Of Double)
        Return CType(pgr, ComponentModel.IListSource).GetList().Cast(Of DataRowView).Select(Function(r) CDbl(r("Values"))).ToList()
    End Function

    '---------------------------------------------------------------- start, tree, login
    <Test>
    Public Sub StartWithoutValidLicenceOpensRegistrationWithProductKeyAndCheckRefuses()
        ' This relies on what Open recorded when the fixture started. With no valid licence,
        ' registration is shown, no start message appears, and the product key shown has four
        ' groups of five word characters, equal to the window's private sProgKey.
        Assert.IsTrue(MainWindow.RegisterShown)
        Assert.IsEmpty(MainWindow.StartMessages)
        Assert.That(MainWindow.ProductKeyShown, Does.Match("^\w{5}-\w{5}-\w{5}-\w{5}$"))
        Assert.AreEqual(MainWindow.ProductKeyShown, TestHost.Member(oMain, "sProgKey"))
        Assert.AreEqual("00000-00000-00000-00000", sRegisterKey)
        ' CheckRegistration is private and returns False here, yet the main window stays visible.
        Assert.IsFalse(CBool(TestHost.CallPrivate(oMain, "CheckRegistration")))
        Assert.IsTrue(oMain.Visible)
    End Sub

    <Test>
    Public Sub TreeShowsReportsUnderTheirParentsAndUserSkinIsApplied()
        Dim idParent As Integer = CInt(TestHost.Scalar("SELECT ID_REPORT FROM CNS_REPORT WHERE STR_REPORT = 'Folder parent'"))
        Dim idChild As Integer = MainWindow.AddReport("Child report", idParent)
        ' In a tree node, column 1 holds the report name and column 18 the report id, which is
        ' compared with the parent's id.
        Dim oNode As DevExpress.XtraTreeList.Nodes.TreeListNode = oMain.tlReport.FindNodeByFieldValue("ID_REPORT2", idChild)
        Assert.AreEqual("Child report", oNode.GetValue(1))
        Assert.AreEqual(idParent, oNode.ParentNode.GetValue(18))
        Assert.AreEqual("Money Twins", sStartSkin)
        Assert.AreEqual("sys", sCurrentUser)
    End Sub

    '---------------------------------------------------------------- load, compare, save
    <Test>
    Public Sub LoadReportPlacesStoredFieldsWithNumberFormatsAndFeedsTheChart()
        ' Loading turns stored kinds into pivot areas, with QUANTITY appearing under its alias
        ' Qty. The checks also cover the number formats set on the data field, the chart's
        ' DataSource being the pivot itself, the current report id and the status caption.
        Dim id As Integer = LoadNewReport("Loaded")
        Assert.AreEqual(PivotArea.RowArea, Pivot.Fields("REGION").Area)
        Assert.AreEqual(PivotArea.ColumnArea, Pivot.Fields("PRODUCT").Area)
        Assert.AreEqual(PivotArea.DataArea, Pivot.Fields("Qty").Area)
        Assert.AreEqual(PivotArea.FilterArea, Pivot.Fields("SOLD").Area)
        Assert.IsFalse(Pivot.Fields("PRICE").Visible)
        Assert.AreEqual("##,#0.00", Pivot.Fields("Qty").CellFormat.FormatString)
        Assert.AreEqual(DevExpress.Utils.FormatType.Numeric, Pivot.Fields("Qty").TotalCellFormat.FormatType)
        CollectionAssert.Contains(ChartValues(Pivot), 20.0)
        Assert.AreSame(Pivot, CType(TestHost.Member(oMain, "ccReport"), ChartControl).DataSource)
        Assert.AreEqual(id, iCurrentReportID)
        Assert.AreEqual("Loaded", oMain.bsiReportInfo.Caption)
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub ComparePanelLoadsReportsIntoTheCompareGridAndChart()
        Dim idMain As Integer = LoadNewReport("Main one")
        Dim idCompare As Integer = MainWindow.AddReport("Compared one")
        ' The compare panel loads the focused report, while iCurrentReportID stays on the report
        ' loaded in the main grid.
        Focus(idCompare)
        Try
            TestHost.Click(oMain.bciShowCompare)
            Assert.AreEqual(SplitPanelVisibility.Both, oMain.sccContainer.PanelVisibility)
            Assert.AreEqual(PivotArea.RowArea, oMain.pgcReportCompare.Fields("REGION").Area)
            CollectionAssert.Contains(ChartValues(oMain.pgcReportCompare), 20.0)
            ' Opening the compare panel must leave each chart type in the list only once.
            CollectionAssert.AllItemsAreUnique(oMain.repbeiChartType.Items)
            Assert.AreSame(oMain.pgcReportCompare, CType(TestHost.Member(oMain, "ccReportCompare"), ChartControl).DataSource)
            Assert.AreEqual(idMain, iCurrentReportID)
            ' With the compare panel open, the Load button refills the compare grid rather than
            ' the main one, and the current report id does not move.
            oMain.pgcReportCompare.DataSource = Nothing
            TestHost.Click(oMain.bbiLoadReport)
            Assert.AreEqual(PivotArea.RowArea, oMain.pgcReportCompare.Fields("REGION").Area)
            Assert.AreEqual(idMain, iCurrentReportID)
        Finally
            ' Clicking the check item again hides the second panel. It sits in Finally so later
            ' tests see a single panel even after a failed assertion.
            TestHost.Click(oMain.bciShowCompare)
        End Try
        Assert.AreEqual(SplitPanelVisibility.Panel1, oMain.sccContainer.PanelVisibility)
        Assert.AreEqual(2, Dialogs.Messages.Count)
    End Sub

    <Test>
    Public Sub LoadAndCompareGiveBackTheirConnections()
        ' With one connection to a pool, a connection that a load keeps stops the next load.
        Const sOne As String = ";Max Pool Size=1;Connect Timeout=2"
        Dim id As Integer = MainWindow.AddReport("One connection", 0, TestHost.SalesConnection & sOne)
        ' The window's own database connection is also limited to one pooled connection, so a kept
        ' connection on either side makes the next load time out.
        sLocalConnection = TestHost.ConnectionString & sOne
        Try
            MainWindow.LoadReport(id)
            MainWindow.LoadReport(id)
            TestHost.Click(oMain.bciShowCompare)
            TestHost.Click(oMain.bbiLoadReport)
            TestHost.Click(oMain.bciShowCompare)
        Finally
            ' Restored in Finally because every later test reads and writes through
            ' sLocalConnection.
            sLocalConnection = TestHost.ConnectionString
        End Try
        ' The failure text joins the recorded messages, so a timeout shows which load complained.
        Assert.AreEqual(2, Dialogs.Messages.Count, String.Join(" | ", Dialogs.Messages))
    End Sub

    <Test>
    Public Sub SaveReportStoresFieldAreasAndVisibility()
        Dim id As Integer = LoadNewReport()
        ' Moving REGION to the column area and hiding PRODUCT makes the save write REGION with
        ' kind 4 and PRODUCT with visible 0. The other fields keep their loaded values, such as
        ' SOLD staying at kind 2.
        Pivot.Fields("REGION").Area = PivotArea.ColumnArea
        Pivot.Fields("PRODUCT").Visible = False
        TestHost.Click(oMain.bbiSave)
        Assert.AreEqual("PRICE 1 0, PRODUCT 4 0, Qty 1 1, REGION 4 1, SOLD 2 1", FieldRows(id))
        CollectionAssert.AreEqual({"The report has been saved."}, Dialogs.Messages)
    End Sub

    <Test>
    Public Sub SaveReportAsCopiesTheReportWithTheAreasOnScreenAndShowsTheCopy()
        Dim id As Integer = LoadNewReport("Original")
        Pivot.Fields("SOLD").Area = PivotArea.RowArea
        ' The first click only shows the name panel. The second click, after a name is typed,
        ' writes the copy.
        TestHost.Click(oMain.bbiSaveReportAs)
        Assert.IsTrue(oMain.gcSaveReportAs.Visible)
        oMain.teSaveAsReportName.Text = "Copy of original"
        TestHost.Click(oMain.bbiSaveReportAs)
        Dim idCopy As Integer = CInt(TestHost.Scalar("SELECT ID_REPORT FROM CNS_REPORT WHERE STR_REPORT = 'Copy of original'"))
        Assert.AreEqual(id, CInt(TestHost.Scalar("SELECT ID_PARENT FROM CNS_REPORT WHERE ID_REPORT = @p0", idCopy)))
        ' The copy takes the areas on screen, so SOLD becomes kind 3 (row) and its ID_PARENT
        ' points to the original. The original keeps SOLD at kind 2 because only the copy is
        ' written. The copy then becomes the current report, sits under the original in the tree,
        ' and the name panel is hidden.
        Assert.AreEqual("PRICE 1 0, PRODUCT 4 1, Qty 1 1, REGION 3 1, SOLD 3 1", FieldRows(idCopy))
        Assert.AreEqual("PRICE 1 0, PRODUCT 4 1, Qty 1 1, REGION 3 1, SOLD 2 1", FieldRows(id))
        Assert.AreEqual(idCopy, iCurrentReportID)
        Assert.AreEqual(id, oMain.tlReport.FindNodeByFieldValue("ID_REPORT2", idCopy).ParentNode.GetValue(18))
        Assert.IsFalse(oMain.gcSaveReportAs.Visible)
        CollectionAssert.AreEqual({"The report has been saved under the new name."}, Dialogs.Messages)
    End Sub

    <Test>
    Public Sub SaveReportAsRollsBackTheCopyWhenAFieldCannotBeWritten()
        Dim id As Integer = LoadNewReport()
        ' The counter value is read first and written back in Finally, so later saves get ids from
        ' where they were.
        Dim iCounter As Object = TestHost.Scalar("SELECT INT_COUNTER FROM CNS_COUNTER WHERE STR_TABLE = 'CNS_REPORT_FIELDS'")
        Try
            ' The next field id is one that the report's own fields already use.
            TestHost.Exec("UPDATE CNS_COUNTER SET INT_COUNTER = @p0 WHERE STR_TABLE = 'CNS_REPORT_FIELDS'", id * 10 + 1)
            oMain.teSaveAsReportName.Text = "Broken copy"
            ' SaveReportAs is called directly with the original's id, bypassing the button's
            ' two-click name panel.
            TestHost.CallPrivate(oMain, "SaveReportAs", id)
        Finally
            TestHost.Exec("UPDATE CNS_COUNTER SET INT_COUNTER = @p0 WHERE STR_TABLE = 'CNS_REPORT_FIELDS'", iCounter)
        End Try
        ' No report row named 'Broken copy' remains and exactly one failure message is shown.
        Assert.AreEqual(0, CInt(TestHost.Scalar("SELECT COUNT(*) FROM CNS_REPORT WHERE STR_REPORT = 'Broken copy'")))
        CollectionAssert.AreEqual({"The report could not be saved."}, Dialogs.Messages)
    End Sub

    <Test>
    Public Sub RemoveReportDeletesItsRowsAndEmptiesTheGridShowingIt()
        Dim id As Integer = LoadNewReport("To remove")
        ' The Yes reply from SetUp answers the confirmation, whose text begins with the report
        ' name. Removing the loaded report deletes its report and field rows and its tree node,
        ' and clears every field from the grid.
        TestHost.Click(oMain.bbiRemove)
        Assert.AreEqual(0, CInt(TestHost.Scalar("SELECT COUNT(*) FROM CNS_REPORT WHERE ID_REPORT = @p0", id)))
        Assert.AreEqual("", FieldRows(id))
        Assert.IsNull(oMain.tlReport.FindNodeByFieldValue("ID_REPORT2", id))
        Assert.AreEqual(0, Pivot.Fields.Count)
        StringAssert.StartsWith("To remove - this report will be deleted", Dialogs.Messages.Single())
    End Sub

    <Test>
    Public Sub DeleteReportLeavesTheGridAloneForAnotherReport()
        LoadNewReport()
        Dim idOther As Integer = MainWindow.AddReport("Other")
        ' Deleting a report that is not loaded leaves the grid with its five fields and its data
        ' source.
        TestHost.CallPrivate(oMain, "DeleteReport", idOther)
        Assert.AreEqual(0, CInt(TestHost.Scalar("SELECT COUNT(*) FROM CNS_REPORT WHERE ID_REPORT = @p0", idOther)))
        Assert.AreEqual(5, Pivot.Fields.Count)
        Assert.IsNotNull(Pivot.DataSource)
    End Sub

    <Test>
    Public Sub SaveAndLoadLayoutKeepTheArrangementInXmlLayout()
        Dim id As Integer = LoadNewReport()
        ' The arrangement is saved as bytes in XML_LAYOUT. After REGION is moved to the filter
        ' area and PRICE shown, loading the layout puts REGION back in rows and hides PRICE again.
        TestHost.Click(oMain.bbiXmlSave)
        Assert.IsInstanceOf(Of Byte())(TestHost.Scalar("SELECT XML_LAYOUT FROM CNS_REPORT WHERE ID_REPORT = @p0", id))
        Pivot.Fields("REGION").Area = PivotArea.FilterArea
        Pivot.Fields("PRICE").Visible = True
        TestHost.Click(oMain.bbiXmlLoad)
        Assert.AreEqual(PivotArea.RowArea, Pivot.Fields("REGION").Area)
        Assert.IsFalse(Pivot.Fields("PRICE").Visible)
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    '---------------------------------------------------------------- pivot options
    <Test>
    Public Sub HideFilterFieldsHidesOnlyFilterAreaFields()
        LoadNewReport()
        ' Only SOLD sits in the filter area, so only it is hidden, while REGION in the row area
        ' stays visible.
        TestHost.Click(oMain.bbiHideFilterFields)
        Assert.IsFalse(Pivot.Fields("SOLD").Visible)
        Assert.IsTrue(Pivot.Fields("REGION").Visible)
    End Sub

    <Test>
    Public Sub TotalsOptionReachesTheGrid()
        LoadNewReport()
        ' The row count is taken while row grand totals are on. Switching them off through the bar
        ' edit item removes exactly one row.
        Dim iRows As Integer = Pivot.Cells.RowCount
        Assert.AreEqual(True, oMain.beiShowRowGrandTotals.EditValue)
        TestHost.Edit(oMain.beiShowRowGrandTotals, False)
        Assert.IsFalse(Pivot.OptionsView.ShowRowGrandTotals)
        Assert.AreEqual(iRows - 1, Pivot.Cells.RowCount)
    End Sub

    <Test>
    Public Sub DataFieldListHoldsTheDataAreaFields()
        LoadNewReport()
        ' OnShowingEditor is invoked with a single Nothing argument so the edit item fills its
        ' list. The list holds every data-area field, including the hidden PRICE.
        TestHost.CallPrivate(oMain.beiDataField, "OnShowingEditor", New Object() {Nothing})
        CollectionAssert.AreEquivalent({"Qty", "PRICE"}, oMain.repbeiDatafield.Items.Cast(Of Object).Select(Function(o) CStr(o)))
    End Sub

    <Test>
    Public Sub RefreshRecomputesTheGridFromItsData()
        LoadNewReport()
        ' The value is written into the grid's DataTable, whose column carries the alias Qty.
        ' After Refresh, the chart feed contains 1000.
        CType(Pivot.DataSource, DataTable).Rows(0)("Qty") = 1000
        TestHost.Click(oMain.bbiRefresh)
        CollectionAssert.Contains(ChartValues(Pivot), 1000.0)
    End Sub

    <Test>
    Public Sub GetFieldCurrentAreaNumbersAreasAsFieldKinds()
        LoadNewReport()
        ' Area numbers match the kinds stored in ID_FIELD_KIND: data 1, filter 2, row 3, column 4.
        Assert.AreEqual(1, TestHost.CallPrivate(oMain, "GetFieldCurrentArea", "Qty"))
        Assert.AreEqual(2, TestHost.CallPrivate(oMain, "GetFieldCurrentArea", "SOLD"))
        Assert.AreEqual(3, TestHost.CallPrivate(oMain, "GetFieldCurrentArea", "REGION"))
        Assert.AreEqual(4, TestHost.CallPrivate(oMain, "GetFieldCurrentArea", "PRODUCT"))
    End Sub

    <Test>
    Public Sub CreateSelectStringSelectsTheStoredFieldsUnderTheirAliases()
        Dim id As Integer = MainWindow.AddReport("Select")
        Focus(id)
        ' Each stored field becomes [column] AS [alias], so QUANTITY goes out as [Qty], and the
        ' table comes from the report row.
        Assert.AreEqual("SELECT [REGION] AS [REGION], [PRODUCT] AS [PRODUCT], [QUANTITY] AS [Qty], [PRICE] AS [PRICE], [SOLD] AS [SOLD] FROM SALES",
                        TestHost.CallPrivate(oMain, "CreateSelectString", id))
        ' With no node, CreateSelectString returns an empty string and records one message.
        nNode = Nothing
        Assert.AreEqual("", TestHost.CallPrivate(oMain, "CreateSelectString", id))
        Assert.AreEqual(1, Dialogs.Messages.Count)
    End Sub

    '---------------------------------------------------------------- chart
    <Test>
    Public Sub ChartOptionsReachBothGridsAndChartsAndTheTypeListHoldsEachTypeOnce()
        ' The report is loaded twice, and the chart type list must still hold each type once.
        MainWindow.LoadReport(LoadNewReport())
        CollectionAssert.AllItemsAreUnique(oMain.repbeiChartType.Items)
        CollectionAssert.Contains(oMain.repbeiChartType.Items, ViewType.Bar3D)
        Dim ccReport As ChartControl = CType(TestHost.Member(oMain, "ccReport"), ChartControl)
        ' aChecked positions: 0 vertical data, 1 point labels, 2 selection only, 3 to 6 the four
        ' kinds of totals. Position 1 goes to the chart's label visibility; the rest go to
        ' OptionsChartDataSource of both grids.
        Dim aItems() As DevExpress.XtraBars.BarCheckItem = {oMain.bciChartDataVertical, oMain.bciShowPointLabels, oMain.bciSelecetionOnly, oMain.bciShowRowTotalsInChart, oMain.bciShowColumnTotalsInChart, oMain.bciShowRowGrandTotalsInChart, oMain.bciShowColumnGrandTotalsInChart}
        Dim aBefore() As Boolean = aItems.Select(Function(i) i.Checked).ToArray()
        Try
            For Each oItem As DevExpress.XtraBars.BarCheckItem In aItems
                TestHost.Click(oItem)
            Next
            Dim aChecked() As Boolean = aItems.Select(Function(i) i.Checked).ToArray()
            Assert.AreEqual(aBefore.Select(Function(b) Not b).ToArray(), aChecked)
            For Each pgr As PivotGridControl In {Pivot, oMain.pgcReportCompare}
                With pgr.OptionsChartDataSource
                    Assert.AreEqual({aChecked(0), aChecked(2), aChecked(3), aChecked(4), aChecked(5), aChecked(6)}, {.ChartDataVertical, .SelectionOnly, .ShowRowTotals, .ShowColumnTotals, .ShowRowGrandTotals, .ShowColumnGrandTotals})
                End With
            Next
            Assert.AreEqual(aChecked(1), ccReport.SeriesTemplate.Label.Visible)
            Dim lSeries As List(Of String) = CType(Pivot, ComponentModel.IListSource).GetList().Cast(Of DataRowView).Select(Function(r) CStr(r("Series"))).ToList()
            ' When ChartDataVertical is off, row values such as North show up as series names;
            ' when it is on, they do not.
            Assert.AreEqual(Not aChecked(0), lSeries.Contains("North"))
            ' Choosing Bar3D gives the main chart a 3D diagram with runtime rotation and switches
            ' the compare chart to 3D as well.
            oMain.beiChartTypes.EditValue = ViewType.Bar3D
            Assert.IsTrue(CType(ccReport.Diagram, Diagram3D).RuntimeRotation)
            Assert.IsInstanceOf(Of Diagram3D)(CType(TestHost.Member(oMain, "ccReportCompare"), ChartControl).Diagram)
        Finally
            ' Each item is clicked a second time to flip it back, and the chart type is set to
            ' Line, so the shared window is left as the later tests expect.
            For Each oItem As DevExpress.XtraBars.BarCheckItem In aItems
                TestHost.Click(oItem)
            Next
            oMain.beiChartTypes.EditValue = ViewType.Line
        End Try
    End Sub

    <Test>
    Public Sub ChartViewButtonsShowPivotChartOrBothSideBySideOrStacked()
        Try
            ' Only chart shows panel 2 of the main split and hides the orientation button. Only
            ' pivot shows panel 1 of the compare split and selects the pivot options page. Show
            ' chart shows both panels, selects the chart options page and shows the orientation
            ' button again.
            TestHost.Click(oMain.bciOnlyChart)
            Assert.AreEqual(SplitPanelVisibility.Panel2, oMain.sccMainView.PanelVisibility)
            Assert.AreEqual(DevExpress.XtraBars.BarItemVisibility.Never, oMain.bciHorizontal.Visibility)
            TestHost.Click(oMain.bciOnlyPivot)
            Assert.AreEqual(SplitPanelVisibility.Panel1, oMain.sccCompareView.PanelVisibility)
            Assert.AreSame(oMain.rpPivotOptions, oMain.rcMain.SelectedPage)
            TestHost.Click(oMain.bbiShowChart)
            Assert.AreSame(oMain.rpChartOptions, oMain.rcMain.SelectedPage)
            Assert.AreEqual(SplitPanelVisibility.Both, oMain.sccMainView.PanelVisibility)
            Assert.AreEqual(DevExpress.XtraBars.BarItemVisibility.Always, oMain.bciHorizontal.Visibility)
            ' bciVertical sets Horizontal to True on both split containers, and bciHorizontal sets
            ' it back to False. The Finally block clicks bciHorizontal for that reason.
            TestHost.Click(oMain.bciVertical)
            Assert.IsTrue(oMain.sccMainView.Horizontal)
            Assert.IsTrue(oMain.sccCompareView.Horizontal)
            TestHost.Click(oMain.bciHorizontal)
            Assert.IsFalse(oMain.sccMainView.Horizontal)
        Finally
            TestHost.Click(oMain.bciHorizontal)
        End Try
    End Sub

    '---------------------------------------------------------------- export and print
    <TestCase("bbiExportToExcel", ".xls", "D0-CF-11-E0")>
    <TestCase("bbiExportToWord", ".rtf", "{\rtf")>
    <TestCase("bbiExportToTextl", ".txt", "North")>
    <TestCase("bbiExportToPdf", ".pdf", "%PDF")>
    <TestCase("bbiExportToHtml", ".htm", "<table")>
    <TestCase("bbiExportToImage", ".jpg", "FF-D8-FF")>
    Public Sub ExportWritesAFileOfItsFormat(ByVal sButton As String, ByVal sExtension As String, ByVal sMark As String)
        LoadNewReport()
        Dim sFile As String = Path.Combine(TestHost.DataDir, sButton & sExtension)
        ' Dialogs.FileName supplies the path the save dialog returns, so the export lands inside
        ' the test data folder.
        Dialogs.FileName = sFile
        TestHost.Click(CType(TestHost.Member(oMain, sButton), DevExpress.XtraBars.BarItem))
        Dim aBytes() As Byte = File.ReadAllBytes(sFile)
        If sMark Like "??-??-*" Then
            StringAssert.StartsWith(sMark, BitConverter.ToString(aBytes, 0, 4))
        Else
            StringAssert.Contains(sMark, Text.Encoding.UTF8.GetString(aBytes))
        End If
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub PrintPreviewShowsThePagesOfTheGrid()
        LoadNewReport()
        Dim iPages As Integer = 0
        ' The handler runs when the preview form opens. It counts the controls in the form's
        ' single FlowLayoutPanel as pages, then closes the form so the click can return.
        Dialogs.Handle(Of Form)(Sub(f)
                                    iPages = f.Controls.OfType(Of FlowLayoutPanel).Single().Controls.Count
                                    f.Close()
                                End Sub)
        TestHost.Click(oMain.bbiPrinPreview)
        Assert.GreaterOrEqual(iPages, 1)
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    '---------------------------------------------------------------- skins, languages, lock, about, register
    <Test>
    Public Sub SkinButtonAppliesTheSkinAndSavesItForTheUser()
        ' The skin is applied at once and stored in STR_SKIN of the user row with ID_USER 1.
        TestHost.Click(oMain.bbiCoffee)
        Assert.AreEqual("Coffee", oMain.dlfMain.LookAndFeel.SkinName)
        Assert.AreEqual("Coffee", TestHost.Scalar("SELECT STR_SKIN FROM CNS_USER WHERE ID_USER = 1"))
    End Sub

    <Test>
    Public Sub LanguageButtonRecaptionsTheRibbonAndSavesTheLanguageForTheUser()
        Dim sEnglish As String = oMain.bbiSave.Caption
        Try
            ' The Russian button changes ribbon captions and stores RU. Finally switches back to
            ' English even after a failed assertion, which restores the caption and EN.
            TestHost.Click(oMain.bbiRussian)
            Assert.AreEqual("Сохранить отчёт", oMain.bbiSave.Caption)
            Assert.AreEqual("RU", TestHost.Scalar("SELECT STR_LANGUAGE FROM CNS_USER WHERE ID_USER = 1"))
        Finally
            TestHost.Click(oMain.bbiEnglish)
        End Try
        Assert.AreEqual(sEnglish, oMain.bbiSave.Caption)
        Assert.AreEqual("EN", TestHost.Scalar("SELECT STR_LANGUAGE FROM CNS_USER WHERE ID_USER = 1"))
    End Sub

    <Test>
    Public Sub LockAsksForTheLoginAgainAndKeepsTheWindow()
        Dim bAsked As Boolean
        ' Lock opens the login dialog. The handler logs in through MainWindow.LogIn, and because
        ' sys is already online from start-up, the one message is the online warning.
        Dialogs.Handle(Of frmLogin)(Sub(f)
                                        bAsked = True
                                        MainWindow.LogIn(f)
                                    End Sub)
        TestHost.Click(oMain.bbiLock)
        Assert.IsTrue(bAsked)
        Assert.IsTrue(oMain.Visible)
        StringAssert.Contains("online", Dialogs.Messages.Single())
    End Sub

    <Test>
    Public Sub AboutShowsTheProgramsInformation()
        Dim sProduct As String = Nothing, sVersion As String = Nothing
        ' The handler copies the product name and version labels, then closes the About form with
        ' its OK button.
        Dialogs.Handle(Of About)(Sub(f)
                                     sProduct = f.LabelProductName.Text
                                     sVersion = f.LabelVersion.Text
                                     f.sbOk.PerformClick()
                                 End Sub)
        TestHost.Click(oMain.bbiAbout)
        Assert.AreEqual("QSReport for MS SQL", sProduct)
        Assert.AreEqual("Version 1.0.0.0", sVersion)
    End Sub

    <Test>
    Public Sub RegisterMailsTheProductKey()
        Dim sMail As String = Path.Combine(TestHost.DataDir, "mail")
        ' Starts a local SMTP server from Python's aiosmtpd with its Mailbox handler, which stores
        ' each received message as a file under the 'new' subfolder of the mail folder. Kill in
        ' Finally stops it even when an assertion fails.
        Using oSmtp As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & TestHost.SmtpPort & " -c aiosmtpd.handlers.Mailbox """ & sMail & """") With {.UseShellExecute = False})
            Try
                WaitForPort(TestHost.SmtpPort)
                ' The handler types the same address twice, sends the key and cancels the dialog.
                ' The mail must then contain both the address and sProgKey.
                Dialogs.Handle(Of frmRegister)(Sub(f)
                                                   f.teEmail1.Text = "user@example.org"
                                                   f.teEmail2.Text = "user@example.org"
                                                   f.sbSendProductKey.PerformClick()
                                                   f.sbCancel.PerformClick()
                                               End Sub)
                TestHost.Click(oMain.bbiRegister)
                CollectionAssert.AreEqual({"The product key has been sent by e-mail."}, Dialogs.Messages)
                Dim sFile As String = Directory.GetFiles(Path.Combine(sMail, "new")).Single()
                StringAssert.Contains(CStr(TestHost.Member(oMain, "sProgKey")), File.ReadAllText(sFile))
                StringAssert.Contains("user@example.org", File.ReadAllText(sFile))
            Finally
                oSmtp.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Tries up to 100 connections 100 ms apart, about ten seconds in all, and returns on the first
    ''' success. If none succeeds, it returns quietly and the later send fails instead.
    ''' </summary>
    Private Shared Sub WaitForPort(ByVal iPort As Integer)
        For i As Integer = 1 To 100
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", iPort)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    '---------------------------------------------------------------- new report wizard
    <Test>
    Public Sub NewReportWizardSavesTheReportAndItsChosenFields()
        ' The WizardTests helpers drive the wizard: choose SALES, untick PRICE, give QUANTITY the
        ' alias Qty, name the report and step to the end.
        Dialogs.Handle(Of frmAddReport)(Sub(f)
                                            WizardTests.GoToFields(f, "SALES")
                                            f.gvFields.SetRowCellValue(WizardTests.RowOf(f, "PRICE"), "SELECTED", "False")
                                            f.gvFields.SetRowCellValue(WizardTests.RowOf(f, "QUANTITY"), "ALIAS", "Qty")
                                            WizardTests.GoNext(f)
                                            f.teReportName.Text = "Wizard report"
                                            WizardTests.GoNext(f)
                                            WizardTests.GoNext(f)
                                        End Sub)
        TestHost.Click(oMain.bbiNewReport)
        CollectionAssert.AreEqual({"The report has been saved."}, Dialogs.Messages)
        Dim id As Integer = CInt(TestHost.Scalar("SELECT ID_REPORT FROM CNS_REPORT WHERE STR_REPORT = 'Wizard report'"))
        ' PRICE is absent because it was unticked, and ID is stored instead. SOLD is saved with
        ' kind 4, so loading the report puts it in the column area.
        Assert.AreEqual("ID 2 1, PRODUCT 3 1, Qty 2 1, REGION 3 1, SOLD 4 1", FieldRows(id))
        Assert.AreEqual("SALES", TestHost.Scalar("SELECT STR_TABLE FROM CNS_REPORT WHERE ID_REPORT = @p0", id))
        StringAssert.Contains("Initial Catalog=Sales", CStr(TestHost.Scalar("SELECT STR_CONNECTION FROM CNS_REPORT WHERE ID_REPORT = @p0", id)))
        MainWindow.LoadReport(id)
        Assert.AreEqual("Wizard report", oMain.bsiReportInfo.Caption)
        Assert.AreEqual(PivotArea.ColumnArea, Pivot.Fields("SOLD").Area)
    End Sub
End Class
