Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Me.sccContainer = New DevExpress.XtraEditors.SplitContainerControl()
        Me.sccMainView = New DevExpress.XtraEditors.SplitContainerControl()
        Me.pgcReport = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.ccReport = New DevExpress.XtraCharts.ChartControl()
        Me.sccCompareView = New DevExpress.XtraEditors.SplitContainerControl()
        Me.pgcReportCompare = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.ccReportCompare = New DevExpress.XtraCharts.ChartControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dpReports = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcTreeview = New DevExpress.XtraEditors.GroupControl()
        Me.tlReport = New DevExpress.XtraTreeList.TreeList()
        Me.colIS_REPORT = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_REPORT = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colXML_LAYOUT = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_CONNECTION = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_DBSERVER_TYPE = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_SRVER_NAME = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_SERVER_IP = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_DATABASE = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_TABLE = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTR_TABLE_KIND = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIS_STATIC = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_ORGINAL_USER = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_CREATE_USER = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_MODIFY_USER = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_LASTUSE_USER = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDT_CREATE_DATETIME = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDT_MODIFY_DATETIME = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDT_LASTUSE_DATETIME = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_REPORT2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_PARENT2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.CNSREPORTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TORROVELAnalysisDataSet = New QSReportforMSSQL.TORROVELAnalysisDataSet()
        Me.gcSaveReportAs = New DevExpress.XtraEditors.GroupControl()
        Me.teSaveAsReportName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSaveAsReportName = New DevExpress.XtraEditors.LabelControl()
        Me.dlfMain = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.rcMain = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ic32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bbiCaramel = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiMoneyTwins = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLilian = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiTheAsphaltWorld = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiiMaginary = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiBlack = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiBlue = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCoffee = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLiquidSky = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLondonLiquidSky = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGlassOceans = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSturdust = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiXmas2008Blue = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiValentine = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiMcSkin = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSummer2008 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPumpkin = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDarkSide = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiNewReport = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLoadReport = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPrinPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToWord = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToTextl = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportToImage = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiTurkish = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEnglish = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRussian = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiFrench = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiItalian = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGerman = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSaveReportAs = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSecureExit = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLock = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiXmlSave = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSave = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiXmlLoad = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiReportInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiUserInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiServerInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.bbiHideFilterFields = New DevExpress.XtraBars.BarButtonItem()
        Me.beiDataField = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiDatafield = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.beiSummaryType = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiSummaryType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.beiShowColumnGrandTotals = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowColumnGrandTotals = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowColumnTotals = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowColumnTotals = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowCustomTotalsForsingleValues = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowCustomTotalsForsingleValues = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowGrandTotalsForsingleValues = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowGrandTotalsForsingleValues = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowRowGrandTotals = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowRowGrandTotals = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowRowTotals = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowRowTotals = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiShowTotalsForSingleValues = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiShowTotalsForSingleValues = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiChartTypes = New DevExpress.XtraBars.BarEditItem()
        Me.repbeiChartType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bsi1 = New DevExpress.XtraBars.BarStaticItem()
        Me.bciHorizontal = New DevExpress.XtraBars.BarCheckItem()
        Me.bciVertical = New DevExpress.XtraBars.BarCheckItem()
        Me.bbiShowChart = New DevExpress.XtraBars.BarButtonItem()
        Me.bciOnlyPivot = New DevExpress.XtraBars.BarCheckItem()
        Me.bciOnlyChart = New DevExpress.XtraBars.BarCheckItem()
        Me.bciBoth = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonGroup3 = New DevExpress.XtraBars.BarButtonGroup()
        Me.bciChartDataVertical = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowPointLabels = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowColumnTotalsInChart = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowRowTotalsInChart = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowColumnGrandTotalsInChart = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowRowGrandTotalsInChart = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonGroup4 = New DevExpress.XtraBars.BarButtonGroup()
        Me.bciSelecetionOnly = New DevExpress.XtraBars.BarCheckItem()
        Me.bciShowCompare = New DevExpress.XtraBars.BarCheckItem()
        Me.bbiRegister = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGreek = New DevExpress.XtraBars.BarButtonItem()
        Me.ic48 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.rpReportTools = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgServerTools = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgLoad = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgSave = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgReportTools = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgHelp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpChartOptions = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgChartTypes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgCharViews = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgWindowOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpPivotOptions = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgSummaryShow = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpConditionalFormatting = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpCalculatedFields = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpSkins = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgClassicSkins = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExtraSkins = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpPrintOptions = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgPrint = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpLanguage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgLanguageOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.repbeiChartTypes = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.RepositoryItemTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.repbeiShowColumnGrandTotalsInChart = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiChartDataVertical = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiSelecetionOnly = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiShowPointLabels = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiShowColumnTotalsInChar = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiShowRowTotalsInChart = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiShowRowGrandTotalsInChart = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiShowColumnTotalsInChart = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repbeiWindowOptions = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.rsbMain = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection()
        Me.xtcMain = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpPivot = New DevExpress.XtraTab.XtraTabPage()
        Me.CNS_REPORTTableAdapter = New QSReportforMSSQL.TORROVELAnalysisDataSetTableAdapters.CNS_REPORTTableAdapter()
        Me.acReport = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        CType(Me.sccContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sccContainer.SuspendLayout()
        CType(Me.sccMainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sccMainView.SuspendLayout()
        CType(Me.pgcReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sccCompareView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sccCompareView.SuspendLayout()
        CType(Me.pgcReportCompare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccReportCompare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpReports.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.gcTreeview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcTreeview.SuspendLayout()
        CType(Me.tlReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CNSREPORTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TORROVELAnalysisDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSaveReportAs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSaveReportAs.SuspendLayout()
        CType(Me.teSaveAsReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiDatafield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiSummaryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowColumnGrandTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowColumnTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowCustomTotalsForsingleValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowGrandTotalsForsingleValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowRowGrandTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowRowTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowTotalsForSingleValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiChartType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiChartTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowColumnGrandTotalsInChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiChartDataVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiSelecetionOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowPointLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowColumnTotalsInChar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowRowTotalsInChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowRowGrandTotalsInChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiShowColumnTotalsInChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repbeiWindowOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcMain.SuspendLayout()
        Me.xtpPivot.SuspendLayout()
        Me.SuspendLayout()
        '
        'sccContainer
        '
        resources.ApplyResources(Me.sccContainer, "sccContainer")
        Me.sccContainer.Name = "sccContainer"
        Me.sccContainer.Panel1.Controls.Add(Me.sccMainView)
        Me.sccContainer.Panel2.Controls.Add(Me.sccCompareView)
        resources.ApplyResources(Me.sccContainer.Panel2, "sccContainer.Panel2")
        Me.sccContainer.SplitterPosition = 350
        '
        'sccMainView
        '
        resources.ApplyResources(Me.sccMainView, "sccMainView")
        Me.sccMainView.Horizontal = False
        Me.sccMainView.Name = "sccMainView"
        Me.sccMainView.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sccMainView.Panel1.Controls.Add(Me.pgcReport)
        resources.ApplyResources(Me.sccMainView.Panel1, "sccMainView.Panel1")
        Me.sccMainView.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sccMainView.Panel2.Controls.Add(Me.ccReport)
        resources.ApplyResources(Me.sccMainView.Panel2, "sccMainView.Panel2")
        Me.sccMainView.SplitterPosition = 235
        '
        'pgcReport
        '
        Me.pgcReport.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.pgcReport, "pgcReport")
        Me.pgcReport.Name = "pgcReport"
        '
        'ccReport
        '
        resources.ApplyResources(Me.ccReport, "ccReport")
        Me.ccReport.Name = "ccReport"
        Me.ccReport.RuntimeHitTesting = False
        Me.ccReport.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccReport.SeriesTemplate.View = LineSeriesView1
        PointSeriesLabel1.Visible = False
        PointSeriesLabel1.LineVisible = True
        PointSeriesLabel1.OverlappingOptionsTypeName = "PointOverlappingOptions"
        Me.ccReport.SeriesTemplate.Label = PointSeriesLabel1
        '
        'sccCompareView
        '
        resources.ApplyResources(Me.sccCompareView, "sccCompareView")
        Me.sccCompareView.Horizontal = False
        Me.sccCompareView.Name = "sccCompareView"
        Me.sccCompareView.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sccCompareView.Panel1.Controls.Add(Me.pgcReportCompare)
        resources.ApplyResources(Me.sccCompareView.Panel1, "sccCompareView.Panel1")
        Me.sccCompareView.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sccCompareView.Panel2.Controls.Add(Me.ccReportCompare)
        resources.ApplyResources(Me.sccCompareView.Panel2, "sccCompareView.Panel2")
        Me.sccCompareView.SplitterPosition = 236
        '
        'pgcReportCompare
        '
        Me.pgcReportCompare.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.pgcReportCompare, "pgcReportCompare")
        Me.pgcReportCompare.Name = "pgcReportCompare"
        '
        'ccReportCompare
        '
        resources.ApplyResources(Me.ccReportCompare, "ccReportCompare")
        Me.ccReportCompare.Name = "ccReportCompare"
        Me.ccReportCompare.RuntimeHitTesting = False
        Me.ccReportCompare.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ccReportCompare.SeriesTemplate.View = LineSeriesView2
        PointSeriesLabel2.Visible = False
        PointSeriesLabel2.LineVisible = True
        PointSeriesLabel2.OverlappingOptionsTypeName = "PointOverlappingOptions"
        Me.ccReportCompare.SeriesTemplate.Label = PointSeriesLabel2
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dpReports})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'dpReports
        '
        Me.dpReports.Controls.Add(Me.DockPanel1_Container)
        Me.dpReports.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dpReports.ID = New System.Guid("33d64f49-6335-47d9-b5ce-2a270f303057")
        resources.ApplyResources(Me.dpReports, "dpReports")
        Me.dpReports.Name = "dpReports"
        Me.dpReports.Tag = "1"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.gcTreeview)
        Me.DockPanel1_Container.Controls.Add(Me.gcSaveReportAs)
        resources.ApplyResources(Me.DockPanel1_Container, "DockPanel1_Container")
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        '
        'gcTreeview
        '
        Me.gcTreeview.Controls.Add(Me.tlReport)
        resources.ApplyResources(Me.gcTreeview, "gcTreeview")
        Me.gcTreeview.Name = "gcTreeview"
        '
        'tlReport
        '
        Me.tlReport.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colIS_REPORT, Me.colSTR_REPORT, Me.colXML_LAYOUT, Me.colSTR_CONNECTION, Me.colID_DBSERVER_TYPE, Me.colSTR_SRVER_NAME, Me.colSTR_SERVER_IP, Me.colSTR_DATABASE, Me.colSTR_TABLE, Me.colSTR_TABLE_KIND, Me.colIS_STATIC, Me.colID_ORGINAL_USER, Me.colID_CREATE_USER, Me.colID_MODIFY_USER, Me.colID_LASTUSE_USER, Me.colDT_CREATE_DATETIME, Me.colDT_MODIFY_DATETIME, Me.colDT_LASTUSE_DATETIME, Me.colID_REPORT2, Me.colID_PARENT2})
        Me.tlReport.DataSource = Me.CNSREPORTBindingSource
        resources.ApplyResources(Me.tlReport, "tlReport")
        Me.tlReport.KeyFieldName = "ID_REPORT"
        Me.tlReport.Name = "tlReport"
        Me.tlReport.ParentFieldName = "ID_PARENT"
        '
        'colIS_REPORT
        '
        resources.ApplyResources(Me.colIS_REPORT, "colIS_REPORT")
        Me.colIS_REPORT.FieldName = "IS_REPORT"
        Me.colIS_REPORT.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIS_REPORT.Name = "colIS_REPORT"
        Me.colIS_REPORT.OptionsColumn.AllowEdit = False
        Me.colIS_REPORT.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSTR_REPORT
        '
        resources.ApplyResources(Me.colSTR_REPORT, "colSTR_REPORT")
        Me.colSTR_REPORT.FieldName = "STR_REPORT"
        Me.colSTR_REPORT.Name = "colSTR_REPORT"
        Me.colSTR_REPORT.OptionsColumn.AllowEdit = False
        Me.colSTR_REPORT.OptionsColumn.AllowMove = False
        Me.colSTR_REPORT.OptionsColumn.AllowMoveToCustomizationForm = False
        '
        'colXML_LAYOUT
        '
        resources.ApplyResources(Me.colXML_LAYOUT, "colXML_LAYOUT")
        Me.colXML_LAYOUT.FieldName = "XML_LAYOUT"
        Me.colXML_LAYOUT.Name = "colXML_LAYOUT"
        Me.colXML_LAYOUT.OptionsColumn.AllowEdit = False
        Me.colXML_LAYOUT.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSTR_CONNECTION
        '
        resources.ApplyResources(Me.colSTR_CONNECTION, "colSTR_CONNECTION")
        Me.colSTR_CONNECTION.FieldName = "STR_CONNECTION"
        Me.colSTR_CONNECTION.Name = "colSTR_CONNECTION"
        Me.colSTR_CONNECTION.OptionsColumn.AllowEdit = False
        Me.colSTR_CONNECTION.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_DBSERVER_TYPE
        '
        resources.ApplyResources(Me.colID_DBSERVER_TYPE, "colID_DBSERVER_TYPE")
        Me.colID_DBSERVER_TYPE.FieldName = "ID_DBSERVER_TYPE"
        Me.colID_DBSERVER_TYPE.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_DBSERVER_TYPE.Name = "colID_DBSERVER_TYPE"
        Me.colID_DBSERVER_TYPE.OptionsColumn.AllowEdit = False
        Me.colID_DBSERVER_TYPE.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSTR_SRVER_NAME
        '
        resources.ApplyResources(Me.colSTR_SRVER_NAME, "colSTR_SRVER_NAME")
        Me.colSTR_SRVER_NAME.FieldName = "STR_SRVER_NAME"
        Me.colSTR_SRVER_NAME.Name = "colSTR_SRVER_NAME"
        Me.colSTR_SRVER_NAME.OptionsColumn.AllowEdit = False
        '
        'colSTR_SERVER_IP
        '
        resources.ApplyResources(Me.colSTR_SERVER_IP, "colSTR_SERVER_IP")
        Me.colSTR_SERVER_IP.FieldName = "STR_SERVER_IP"
        Me.colSTR_SERVER_IP.Name = "colSTR_SERVER_IP"
        Me.colSTR_SERVER_IP.OptionsColumn.AllowEdit = False
        Me.colSTR_SERVER_IP.OptionsColumn.ShowInCustomizationForm = False
        '
        'colSTR_DATABASE
        '
        resources.ApplyResources(Me.colSTR_DATABASE, "colSTR_DATABASE")
        Me.colSTR_DATABASE.FieldName = "STR_DATABASE"
        Me.colSTR_DATABASE.Name = "colSTR_DATABASE"
        Me.colSTR_DATABASE.OptionsColumn.AllowEdit = False
        '
        'colSTR_TABLE
        '
        resources.ApplyResources(Me.colSTR_TABLE, "colSTR_TABLE")
        Me.colSTR_TABLE.FieldName = "STR_TABLE"
        Me.colSTR_TABLE.Name = "colSTR_TABLE"
        Me.colSTR_TABLE.OptionsColumn.AllowEdit = False
        '
        'colSTR_TABLE_KIND
        '
        resources.ApplyResources(Me.colSTR_TABLE_KIND, "colSTR_TABLE_KIND")
        Me.colSTR_TABLE_KIND.FieldName = "STR_TABLE_KIND"
        Me.colSTR_TABLE_KIND.Name = "colSTR_TABLE_KIND"
        Me.colSTR_TABLE_KIND.OptionsColumn.AllowEdit = False
        Me.colSTR_TABLE_KIND.OptionsColumn.ShowInCustomizationForm = False
        '
        'colIS_STATIC
        '
        resources.ApplyResources(Me.colIS_STATIC, "colIS_STATIC")
        Me.colIS_STATIC.FieldName = "IS_STATIC"
        Me.colIS_STATIC.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIS_STATIC.Name = "colIS_STATIC"
        Me.colIS_STATIC.OptionsColumn.AllowEdit = False
        Me.colIS_STATIC.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_ORGINAL_USER
        '
        resources.ApplyResources(Me.colID_ORGINAL_USER, "colID_ORGINAL_USER")
        Me.colID_ORGINAL_USER.FieldName = "ID_ORGINAL_USER"
        Me.colID_ORGINAL_USER.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_ORGINAL_USER.Name = "colID_ORGINAL_USER"
        Me.colID_ORGINAL_USER.OptionsColumn.AllowEdit = False
        Me.colID_ORGINAL_USER.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_CREATE_USER
        '
        resources.ApplyResources(Me.colID_CREATE_USER, "colID_CREATE_USER")
        Me.colID_CREATE_USER.FieldName = "ID_CREATE_USER"
        Me.colID_CREATE_USER.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_CREATE_USER.Name = "colID_CREATE_USER"
        Me.colID_CREATE_USER.OptionsColumn.AllowEdit = False
        Me.colID_CREATE_USER.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_MODIFY_USER
        '
        resources.ApplyResources(Me.colID_MODIFY_USER, "colID_MODIFY_USER")
        Me.colID_MODIFY_USER.FieldName = "ID_MODIFY_USER"
        Me.colID_MODIFY_USER.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_MODIFY_USER.Name = "colID_MODIFY_USER"
        Me.colID_MODIFY_USER.OptionsColumn.AllowEdit = False
        Me.colID_MODIFY_USER.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_LASTUSE_USER
        '
        resources.ApplyResources(Me.colID_LASTUSE_USER, "colID_LASTUSE_USER")
        Me.colID_LASTUSE_USER.FieldName = "ID_LASTUSE_USER"
        Me.colID_LASTUSE_USER.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_LASTUSE_USER.Name = "colID_LASTUSE_USER"
        Me.colID_LASTUSE_USER.OptionsColumn.AllowEdit = False
        '
        'colDT_CREATE_DATETIME
        '
        resources.ApplyResources(Me.colDT_CREATE_DATETIME, "colDT_CREATE_DATETIME")
        Me.colDT_CREATE_DATETIME.FieldName = "DT_CREATE_DATETIME"
        Me.colDT_CREATE_DATETIME.Format.FormatString = "d"
        Me.colDT_CREATE_DATETIME.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDT_CREATE_DATETIME.Name = "colDT_CREATE_DATETIME"
        Me.colDT_CREATE_DATETIME.OptionsColumn.AllowEdit = False
        Me.colDT_CREATE_DATETIME.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDT_MODIFY_DATETIME
        '
        resources.ApplyResources(Me.colDT_MODIFY_DATETIME, "colDT_MODIFY_DATETIME")
        Me.colDT_MODIFY_DATETIME.FieldName = "DT_MODIFY_DATETIME"
        Me.colDT_MODIFY_DATETIME.Format.FormatString = "d"
        Me.colDT_MODIFY_DATETIME.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDT_MODIFY_DATETIME.Name = "colDT_MODIFY_DATETIME"
        Me.colDT_MODIFY_DATETIME.OptionsColumn.AllowEdit = False
        Me.colDT_MODIFY_DATETIME.OptionsColumn.ShowInCustomizationForm = False
        '
        'colDT_LASTUSE_DATETIME
        '
        resources.ApplyResources(Me.colDT_LASTUSE_DATETIME, "colDT_LASTUSE_DATETIME")
        Me.colDT_LASTUSE_DATETIME.FieldName = "DT_LASTUSE_DATETIME"
        Me.colDT_LASTUSE_DATETIME.Format.FormatString = "d"
        Me.colDT_LASTUSE_DATETIME.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDT_LASTUSE_DATETIME.Name = "colDT_LASTUSE_DATETIME"
        Me.colDT_LASTUSE_DATETIME.OptionsColumn.AllowEdit = False
        Me.colDT_LASTUSE_DATETIME.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_REPORT2
        '
        resources.ApplyResources(Me.colID_REPORT2, "colID_REPORT2")
        Me.colID_REPORT2.FieldName = "ID_REPORT2"
        Me.colID_REPORT2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_REPORT2.Name = "colID_REPORT2"
        Me.colID_REPORT2.OptionsColumn.AllowEdit = False
        Me.colID_REPORT2.OptionsColumn.ReadOnly = True
        Me.colID_REPORT2.OptionsColumn.ShowInCustomizationForm = False
        '
        'colID_PARENT2
        '
        resources.ApplyResources(Me.colID_PARENT2, "colID_PARENT2")
        Me.colID_PARENT2.FieldName = "ID_PARENT2"
        Me.colID_PARENT2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_PARENT2.Name = "colID_PARENT2"
        Me.colID_PARENT2.OptionsColumn.AllowEdit = False
        Me.colID_PARENT2.OptionsColumn.ReadOnly = True
        Me.colID_PARENT2.OptionsColumn.ShowInCustomizationForm = False
        '
        'CNSREPORTBindingSource
        '
        Me.CNSREPORTBindingSource.DataMember = "CNS_REPORT"
        Me.CNSREPORTBindingSource.DataSource = Me.TORROVELAnalysisDataSet
        '
        'TORROVELAnalysisDataSet
        '
        Me.TORROVELAnalysisDataSet.DataSetName = "TORROVELAnalysisDataSet"
        Me.TORROVELAnalysisDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gcSaveReportAs
        '
        Me.gcSaveReportAs.Controls.Add(Me.teSaveAsReportName)
        Me.gcSaveReportAs.Controls.Add(Me.lblSaveAsReportName)
        resources.ApplyResources(Me.gcSaveReportAs, "gcSaveReportAs")
        Me.gcSaveReportAs.Name = "gcSaveReportAs"
        '
        'teSaveAsReportName
        '
        resources.ApplyResources(Me.teSaveAsReportName, "teSaveAsReportName")
        Me.teSaveAsReportName.Name = "teSaveAsReportName"
        '
        'lblSaveAsReportName
        '
        resources.ApplyResources(Me.lblSaveAsReportName, "lblSaveAsReportName")
        Me.lblSaveAsReportName.Name = "lblSaveAsReportName"
        '
        'dlfMain
        '
        Me.dlfMain.LookAndFeel.SkinName = "Money Twins"
        '
        'rcMain
        '
        Me.rcMain.ApplicationButtonKeyTip = ""
        Me.rcMain.ApplicationIcon = Nothing
        Me.rcMain.Images = Me.ic32
        Me.rcMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiCaramel, Me.bbiMoneyTwins, Me.bbiLilian, Me.bbiTheAsphaltWorld, Me.bbiiMaginary, Me.bbiBlack, Me.bbiBlue, Me.bbiCoffee, Me.bbiLiquidSky, Me.bbiLondonLiquidSky, Me.bbiGlassOceans, Me.bbiSturdust, Me.bbiXmas2008Blue, Me.bbiValentine, Me.bbiMcSkin, Me.bbiSummer2008, Me.bbiPumpkin, Me.bbiDarkSide, Me.bbiNewReport, Me.bbiLoadReport, Me.bbiPrinPreview, Me.bbiExportToExcel, Me.bbiExportToWord, Me.bbiExportToTextl, Me.bbiExportToPdf, Me.bbiExportToHtml, Me.bbiExportToImage, Me.bbiTurkish, Me.bbiEnglish, Me.bbiRussian, Me.bbiFrench, Me.bbiItalian, Me.bbiGerman, Me.bbiSaveReportAs, Me.bbiHelp, Me.bbiAbout, Me.bbiSecureExit, Me.bbiRefresh, Me.bbiRemove, Me.bbiLock, Me.bbiXmlSave, Me.bbiSave, Me.bbiXmlLoad, Me.bsiReportInfo, Me.bsiUserInfo, Me.bsiServerInfo, Me.BarButtonGroup1, Me.bbiHideFilterFields, Me.beiDataField, Me.beiSummaryType, Me.BarButtonGroup2, Me.beiShowColumnGrandTotals, Me.beiShowColumnTotals, Me.beiShowCustomTotalsForsingleValues, Me.beiShowGrandTotalsForsingleValues, Me.beiShowRowGrandTotals, Me.beiShowRowTotals, Me.beiShowTotalsForSingleValues, Me.beiChartTypes, Me.bsi1, Me.bciHorizontal, Me.bciVertical, Me.bbiShowChart, Me.bciOnlyPivot, Me.bciOnlyChart, Me.bciBoth, Me.BarButtonGroup3, Me.bciChartDataVertical, Me.bciShowPointLabels, Me.bciShowColumnTotalsInChart, Me.bciShowRowTotalsInChart, Me.bciShowColumnGrandTotalsInChart, Me.bciShowRowGrandTotalsInChart, Me.BarButtonGroup4, Me.bciSelecetionOnly, Me.bciShowCompare, Me.bbiRegister, Me.bbiGreek})
        Me.rcMain.LargeImages = Me.ic48
        resources.ApplyResources(Me.rcMain, "rcMain")
        Me.rcMain.MaxItemId = 113
        Me.rcMain.Name = "rcMain"
        Me.rcMain.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpReportTools, Me.rpChartOptions, Me.rpPivotOptions, Me.rpConditionalFormatting, Me.rpCalculatedFields, Me.rpSkins, Me.rpPrintOptions, Me.rpLanguage})
        Me.rcMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repbeiDatafield, Me.RepositoryItemLookUpEdit1, Me.repbeiSummaryType, Me.RepositoryItemCheckedComboBoxEdit1, Me.repbeiShowColumnGrandTotals, Me.repbeiShowColumnTotals, Me.repbeiShowCustomTotalsForsingleValues, Me.repbeiShowGrandTotalsForsingleValues, Me.repbeiShowRowGrandTotals, Me.repbeiShowRowTotals, Me.repbeiShowTotalsForSingleValues, Me.repbeiChartTypes, Me.RepositoryItemTrackBar1, Me.repbeiChartType, Me.RepositoryItemRadioGroup1, Me.repbeiShowColumnGrandTotalsInChart, Me.repbeiChartDataVertical, Me.repbeiSelecetionOnly, Me.repbeiShowPointLabels, Me.repbeiShowColumnTotalsInChar, Me.repbeiShowRowTotalsInChart, Me.repbeiShowRowGrandTotalsInChart, Me.repbeiShowColumnTotalsInChart, Me.repbeiWindowOptions})
        Me.rcMain.SelectedPage = Me.rpReportTools
        Me.rcMain.StatusBar = Me.rsbMain
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiNewReport)
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiLoadReport)
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiXmlLoad)
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiAbout)
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiLock)
        Me.rcMain.Toolbar.ItemLinks.Add(Me.bbiSecureExit)
        '
        'ic32
        '
        resources.ApplyResources(Me.ic32, "ic32")
        Me.ic32.ImageStream = CType(resources.GetObject("ic32.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'bbiCaramel
        '
        resources.ApplyResources(Me.bbiCaramel, "bbiCaramel")
        Me.bbiCaramel.Id = 1
        Me.bbiCaramel.ImageIndex = 32
        Me.bbiCaramel.LargeImageIndex = 32
        Me.bbiCaramel.Name = "bbiCaramel"
        Me.bbiCaramel.Tag = "Caramel"
        '
        'bbiMoneyTwins
        '
        resources.ApplyResources(Me.bbiMoneyTwins, "bbiMoneyTwins")
        Me.bbiMoneyTwins.Id = 2
        Me.bbiMoneyTwins.ImageIndex = 35
        Me.bbiMoneyTwins.LargeImageIndex = 35
        Me.bbiMoneyTwins.Name = "bbiMoneyTwins"
        Me.bbiMoneyTwins.Tag = "Money Twins"
        '
        'bbiLilian
        '
        resources.ApplyResources(Me.bbiLilian, "bbiLilian")
        Me.bbiLilian.Id = 3
        Me.bbiLilian.ImageIndex = 24
        Me.bbiLilian.LargeImageIndex = 24
        Me.bbiLilian.Name = "bbiLilian"
        Me.bbiLilian.Tag = "Lilian"
        '
        'bbiTheAsphaltWorld
        '
        resources.ApplyResources(Me.bbiTheAsphaltWorld, "bbiTheAsphaltWorld")
        Me.bbiTheAsphaltWorld.Id = 4
        Me.bbiTheAsphaltWorld.ImageIndex = 27
        Me.bbiTheAsphaltWorld.LargeImageIndex = 27
        Me.bbiTheAsphaltWorld.Name = "bbiTheAsphaltWorld"
        Me.bbiTheAsphaltWorld.Tag = "The Asphalt World"
        '
        'bbiiMaginary
        '
        resources.ApplyResources(Me.bbiiMaginary, "bbiiMaginary")
        Me.bbiiMaginary.Id = 5
        Me.bbiiMaginary.LargeImageIndex = 33
        Me.bbiiMaginary.Name = "bbiiMaginary"
        Me.bbiiMaginary.Tag = "iMaginary"
        '
        'bbiBlack
        '
        resources.ApplyResources(Me.bbiBlack, "bbiBlack")
        Me.bbiBlack.Id = 6
        Me.bbiBlack.ImageIndex = 37
        Me.bbiBlack.LargeImageIndex = 37
        Me.bbiBlack.Name = "bbiBlack"
        Me.bbiBlack.Tag = "Black"
        '
        'bbiBlue
        '
        resources.ApplyResources(Me.bbiBlue, "bbiBlue")
        Me.bbiBlue.Id = 7
        Me.bbiBlue.ImageIndex = 32
        Me.bbiBlue.LargeImageIndex = 31
        Me.bbiBlue.Name = "bbiBlue"
        Me.bbiBlue.Tag = "Blue"
        '
        'bbiCoffee
        '
        resources.ApplyResources(Me.bbiCoffee, "bbiCoffee")
        Me.bbiCoffee.Id = 8
        Me.bbiCoffee.ImageIndex = 36
        Me.bbiCoffee.LargeImageIndex = 36
        Me.bbiCoffee.Name = "bbiCoffee"
        Me.bbiCoffee.Tag = "Coffee"
        '
        'bbiLiquidSky
        '
        resources.ApplyResources(Me.bbiLiquidSky, "bbiLiquidSky")
        Me.bbiLiquidSky.Id = 9
        Me.bbiLiquidSky.ImageIndex = 39
        Me.bbiLiquidSky.LargeImageIndex = 39
        Me.bbiLiquidSky.Name = "bbiLiquidSky"
        Me.bbiLiquidSky.Tag = "Liquid Sky"
        '
        'bbiLondonLiquidSky
        '
        resources.ApplyResources(Me.bbiLondonLiquidSky, "bbiLondonLiquidSky")
        Me.bbiLondonLiquidSky.Id = 10
        Me.bbiLondonLiquidSky.ImageIndex = 38
        Me.bbiLondonLiquidSky.LargeImageIndex = 38
        Me.bbiLondonLiquidSky.Name = "bbiLondonLiquidSky"
        Me.bbiLondonLiquidSky.Tag = "London Liquid Sky"
        '
        'bbiGlassOceans
        '
        resources.ApplyResources(Me.bbiGlassOceans, "bbiGlassOceans")
        Me.bbiGlassOceans.Id = 11
        Me.bbiGlassOceans.ImageIndex = 40
        Me.bbiGlassOceans.LargeImageIndex = 40
        Me.bbiGlassOceans.Name = "bbiGlassOceans"
        Me.bbiGlassOceans.Tag = "Glass Oceans"
        '
        'bbiSturdust
        '
        resources.ApplyResources(Me.bbiSturdust, "bbiSturdust")
        Me.bbiSturdust.Id = 12
        Me.bbiSturdust.ImageIndex = 22
        Me.bbiSturdust.LargeImageIndex = 22
        Me.bbiSturdust.Name = "bbiSturdust"
        Me.bbiSturdust.Tag = "Stardust"
        '
        'bbiXmas2008Blue
        '
        resources.ApplyResources(Me.bbiXmas2008Blue, "bbiXmas2008Blue")
        Me.bbiXmas2008Blue.Id = 13
        Me.bbiXmas2008Blue.ImageIndex = 28
        Me.bbiXmas2008Blue.LargeImageIndex = 28
        Me.bbiXmas2008Blue.Name = "bbiXmas2008Blue"
        Me.bbiXmas2008Blue.Tag = "Xmas 2008 Blue"
        '
        'bbiValentine
        '
        resources.ApplyResources(Me.bbiValentine, "bbiValentine")
        Me.bbiValentine.Id = 14
        Me.bbiValentine.ImageIndex = 21
        Me.bbiValentine.LargeImageIndex = 21
        Me.bbiValentine.Name = "bbiValentine"
        Me.bbiValentine.Tag = "Valentine"
        '
        'bbiMcSkin
        '
        resources.ApplyResources(Me.bbiMcSkin, "bbiMcSkin")
        Me.bbiMcSkin.Id = 15
        Me.bbiMcSkin.ImageIndex = 25
        Me.bbiMcSkin.LargeImageIndex = 25
        Me.bbiMcSkin.Name = "bbiMcSkin"
        Me.bbiMcSkin.Tag = "Mc Skin"
        '
        'bbiSummer2008
        '
        resources.ApplyResources(Me.bbiSummer2008, "bbiSummer2008")
        Me.bbiSummer2008.Id = 16
        Me.bbiSummer2008.ImageIndex = 30
        Me.bbiSummer2008.LargeImageIndex = 30
        Me.bbiSummer2008.Name = "bbiSummer2008"
        Me.bbiSummer2008.Tag = "Summer 2008"
        '
        'bbiPumpkin
        '
        resources.ApplyResources(Me.bbiPumpkin, "bbiPumpkin")
        Me.bbiPumpkin.Id = 17
        Me.bbiPumpkin.ImageIndex = 26
        Me.bbiPumpkin.LargeImageIndex = 26
        Me.bbiPumpkin.Name = "bbiPumpkin"
        Me.bbiPumpkin.Tag = "Pumpkin"
        '
        'bbiDarkSide
        '
        resources.ApplyResources(Me.bbiDarkSide, "bbiDarkSide")
        Me.bbiDarkSide.Id = 18
        Me.bbiDarkSide.ImageIndex = 43
        Me.bbiDarkSide.LargeImageIndex = 34
        Me.bbiDarkSide.Name = "bbiDarkSide"
        Me.bbiDarkSide.Tag = "Dark Side"
        '
        'bbiNewReport
        '
        resources.ApplyResources(Me.bbiNewReport, "bbiNewReport")
        Me.bbiNewReport.Id = 20
        Me.bbiNewReport.ImageIndex = 43
        Me.bbiNewReport.LargeImageIndex = 43
        Me.bbiNewReport.Name = "bbiNewReport"
        '
        'bbiLoadReport
        '
        resources.ApplyResources(Me.bbiLoadReport, "bbiLoadReport")
        Me.bbiLoadReport.Id = 21
        Me.bbiLoadReport.ImageIndex = 49
        Me.bbiLoadReport.LargeImageIndex = 49
        Me.bbiLoadReport.Name = "bbiLoadReport"
        '
        'bbiPrinPreview
        '
        resources.ApplyResources(Me.bbiPrinPreview, "bbiPrinPreview")
        Me.bbiPrinPreview.Id = 22
        Me.bbiPrinPreview.ImageIndex = 20
        Me.bbiPrinPreview.LargeImageIndex = 20
        Me.bbiPrinPreview.Name = "bbiPrinPreview"
        '
        'bbiExportToExcel
        '
        resources.ApplyResources(Me.bbiExportToExcel, "bbiExportToExcel")
        Me.bbiExportToExcel.Id = 23
        Me.bbiExportToExcel.ImageIndex = 5
        Me.bbiExportToExcel.LargeImageIndex = 5
        Me.bbiExportToExcel.Name = "bbiExportToExcel"
        '
        'bbiExportToWord
        '
        resources.ApplyResources(Me.bbiExportToWord, "bbiExportToWord")
        Me.bbiExportToWord.Id = 24
        Me.bbiExportToWord.ImageIndex = 19
        Me.bbiExportToWord.LargeImageIndex = 19
        Me.bbiExportToWord.Name = "bbiExportToWord"
        '
        'bbiExportToTextl
        '
        resources.ApplyResources(Me.bbiExportToTextl, "bbiExportToTextl")
        Me.bbiExportToTextl.Id = 25
        Me.bbiExportToTextl.ImageIndex = 15
        Me.bbiExportToTextl.LargeImageIndex = 15
        Me.bbiExportToTextl.Name = "bbiExportToTextl"
        '
        'bbiExportToPdf
        '
        resources.ApplyResources(Me.bbiExportToPdf, "bbiExportToPdf")
        Me.bbiExportToPdf.Id = 26
        Me.bbiExportToPdf.ImageIndex = 0
        Me.bbiExportToPdf.LargeImageIndex = 0
        Me.bbiExportToPdf.Name = "bbiExportToPdf"
        '
        'bbiExportToHtml
        '
        resources.ApplyResources(Me.bbiExportToHtml, "bbiExportToHtml")
        Me.bbiExportToHtml.Id = 27
        Me.bbiExportToHtml.ImageIndex = 9
        Me.bbiExportToHtml.LargeImageIndex = 9
        Me.bbiExportToHtml.Name = "bbiExportToHtml"
        '
        'bbiExportToImage
        '
        resources.ApplyResources(Me.bbiExportToImage, "bbiExportToImage")
        Me.bbiExportToImage.Id = 28
        Me.bbiExportToImage.ImageIndex = 11
        Me.bbiExportToImage.LargeImageIndex = 11
        Me.bbiExportToImage.Name = "bbiExportToImage"
        '
        'bbiTurkish
        '
        resources.ApplyResources(Me.bbiTurkish, "bbiTurkish")
        Me.bbiTurkish.Id = 29
        Me.bbiTurkish.ImageIndex = 17
        Me.bbiTurkish.LargeImageIndex = 17
        Me.bbiTurkish.Name = "bbiTurkish"
        Me.bbiTurkish.Tag = "TR"
        '
        'bbiEnglish
        '
        resources.ApplyResources(Me.bbiEnglish, "bbiEnglish")
        Me.bbiEnglish.Id = 30
        Me.bbiEnglish.ImageIndex = 18
        Me.bbiEnglish.LargeImageIndex = 18
        Me.bbiEnglish.Name = "bbiEnglish"
        Me.bbiEnglish.Tag = "EN"
        '
        'bbiRussian
        '
        resources.ApplyResources(Me.bbiRussian, "bbiRussian")
        Me.bbiRussian.Id = 31
        Me.bbiRussian.ImageIndex = 13
        Me.bbiRussian.LargeImageIndex = 13
        Me.bbiRussian.Name = "bbiRussian"
        Me.bbiRussian.Tag = "RU"
        '
        'bbiFrench
        '
        resources.ApplyResources(Me.bbiFrench, "bbiFrench")
        Me.bbiFrench.Id = 32
        Me.bbiFrench.ImageIndex = 7
        Me.bbiFrench.LargeImageIndex = 7
        Me.bbiFrench.Name = "bbiFrench"
        Me.bbiFrench.Tag = "FR"
        '
        'bbiItalian
        '
        resources.ApplyResources(Me.bbiItalian, "bbiItalian")
        Me.bbiItalian.Id = 33
        Me.bbiItalian.ImageIndex = 10
        Me.bbiItalian.LargeImageIndex = 10
        Me.bbiItalian.Name = "bbiItalian"
        Me.bbiItalian.Tag = "IT"
        '
        'bbiGerman
        '
        resources.ApplyResources(Me.bbiGerman, "bbiGerman")
        Me.bbiGerman.Id = 34
        Me.bbiGerman.ImageIndex = 3
        Me.bbiGerman.LargeImageIndex = 3
        Me.bbiGerman.Name = "bbiGerman"
        Me.bbiGerman.Tag = "DE"
        '
        'bbiSaveReportAs
        '
        resources.ApplyResources(Me.bbiSaveReportAs, "bbiSaveReportAs")
        Me.bbiSaveReportAs.Id = 36
        Me.bbiSaveReportAs.ImageIndex = 41
        Me.bbiSaveReportAs.LargeImageIndex = 41
        Me.bbiSaveReportAs.Name = "bbiSaveReportAs"
        '
        'bbiHelp
        '
        resources.ApplyResources(Me.bbiHelp, "bbiHelp")
        Me.bbiHelp.Id = 37
        Me.bbiHelp.ImageIndex = 55
        Me.bbiHelp.LargeImageIndex = 55
        Me.bbiHelp.Name = "bbiHelp"
        '
        'bbiAbout
        '
        resources.ApplyResources(Me.bbiAbout, "bbiAbout")
        Me.bbiAbout.Id = 38
        Me.bbiAbout.ImageIndex = 54
        Me.bbiAbout.LargeImageIndex = 54
        Me.bbiAbout.Name = "bbiAbout"
        '
        'bbiSecureExit
        '
        resources.ApplyResources(Me.bbiSecureExit, "bbiSecureExit")
        Me.bbiSecureExit.Id = 39
        Me.bbiSecureExit.ImageIndex = 44
        Me.bbiSecureExit.LargeImageIndex = 44
        Me.bbiSecureExit.Name = "bbiSecureExit"
        '
        'bbiRefresh
        '
        resources.ApplyResources(Me.bbiRefresh, "bbiRefresh")
        Me.bbiRefresh.Id = 41
        Me.bbiRefresh.ImageIndex = 56
        Me.bbiRefresh.LargeImageIndex = 56
        Me.bbiRefresh.Name = "bbiRefresh"
        '
        'bbiRemove
        '
        resources.ApplyResources(Me.bbiRemove, "bbiRemove")
        Me.bbiRemove.Id = 42
        Me.bbiRemove.ImageIndex = 51
        Me.bbiRemove.LargeImageIndex = 51
        Me.bbiRemove.Name = "bbiRemove"
        '
        'bbiLock
        '
        resources.ApplyResources(Me.bbiLock, "bbiLock")
        Me.bbiLock.Id = 43
        Me.bbiLock.ImageIndex = 58
        Me.bbiLock.LargeImageIndex = 58
        Me.bbiLock.Name = "bbiLock"
        '
        'bbiXmlSave
        '
        resources.ApplyResources(Me.bbiXmlSave, "bbiXmlSave")
        Me.bbiXmlSave.Id = 46
        Me.bbiXmlSave.ImageIndex = 57
        Me.bbiXmlSave.LargeImageIndex = 57
        Me.bbiXmlSave.Name = "bbiXmlSave"
        '
        'bbiSave
        '
        resources.ApplyResources(Me.bbiSave, "bbiSave")
        Me.bbiSave.Id = 47
        Me.bbiSave.ImageIndex = 42
        Me.bbiSave.LargeImageIndex = 42
        Me.bbiSave.Name = "bbiSave"
        '
        'bbiXmlLoad
        '
        resources.ApplyResources(Me.bbiXmlLoad, "bbiXmlLoad")
        Me.bbiXmlLoad.Id = 48
        Me.bbiXmlLoad.ImageIndex = 50
        Me.bbiXmlLoad.LargeImageIndex = 50
        Me.bbiXmlLoad.Name = "bbiXmlLoad"
        '
        'bsiReportInfo
        '
        Me.bsiReportInfo.Id = 49
        Me.bsiReportInfo.Name = "bsiReportInfo"
        Me.bsiReportInfo.TextAlignment = System.Drawing.StringAlignment.Near
        resources.ApplyResources(Me.bsiReportInfo, "bsiReportInfo")
        '
        'bsiUserInfo
        '
        Me.bsiUserInfo.Id = 50
        Me.bsiUserInfo.Name = "bsiUserInfo"
        Me.bsiUserInfo.TextAlignment = System.Drawing.StringAlignment.Near
        resources.ApplyResources(Me.bsiUserInfo, "bsiUserInfo")
        '
        'bsiServerInfo
        '
        Me.bsiServerInfo.Id = 51
        Me.bsiServerInfo.Name = "bsiServerInfo"
        Me.bsiServerInfo.TextAlignment = System.Drawing.StringAlignment.Near
        resources.ApplyResources(Me.bsiServerInfo, "bsiServerInfo")
        '
        'BarButtonGroup1
        '
        resources.ApplyResources(Me.BarButtonGroup1, "BarButtonGroup1")
        Me.BarButtonGroup1.Id = 53
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        Me.BarButtonGroup1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiHideFilterFields
        '
        resources.ApplyResources(Me.bbiHideFilterFields, "bbiHideFilterFields")
        Me.bbiHideFilterFields.Id = 56
        Me.bbiHideFilterFields.ImageIndex = 59
        Me.bbiHideFilterFields.LargeImageIndex = 59
        Me.bbiHideFilterFields.Name = "bbiHideFilterFields"
        '
        'beiDataField
        '
        resources.ApplyResources(Me.beiDataField, "beiDataField")
        Me.beiDataField.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiDataField.Edit = Me.repbeiDatafield
        Me.beiDataField.Id = 62
        Me.beiDataField.Name = "beiDataField"
        '
        'repbeiDatafield
        '
        resources.ApplyResources(Me.repbeiDatafield, "repbeiDatafield")
        Me.repbeiDatafield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("repbeiDatafield.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.repbeiDatafield.Name = "repbeiDatafield"
        Me.repbeiDatafield.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'beiSummaryType
        '
        resources.ApplyResources(Me.beiSummaryType, "beiSummaryType")
        Me.beiSummaryType.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiSummaryType.Edit = Me.repbeiSummaryType
        Me.beiSummaryType.Id = 64
        Me.beiSummaryType.Name = "beiSummaryType"
        '
        'repbeiSummaryType
        '
        resources.ApplyResources(Me.repbeiSummaryType, "repbeiSummaryType")
        Me.repbeiSummaryType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("repbeiSummaryType.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.repbeiSummaryType.Items.AddRange(New Object() {resources.GetString("repbeiSummaryType.Items"), resources.GetString("repbeiSummaryType.Items1"), resources.GetString("repbeiSummaryType.Items2"), resources.GetString("repbeiSummaryType.Items3"), resources.GetString("repbeiSummaryType.Items4"), resources.GetString("repbeiSummaryType.Items5")})
        Me.repbeiSummaryType.Name = "repbeiSummaryType"
        '
        'BarButtonGroup2
        '
        resources.ApplyResources(Me.BarButtonGroup2, "BarButtonGroup2")
        Me.BarButtonGroup2.Id = 65
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'beiShowColumnGrandTotals
        '
        resources.ApplyResources(Me.beiShowColumnGrandTotals, "beiShowColumnGrandTotals")
        Me.beiShowColumnGrandTotals.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowColumnGrandTotals.Edit = Me.repbeiShowColumnGrandTotals
        Me.beiShowColumnGrandTotals.Id = 68
        Me.beiShowColumnGrandTotals.Name = "beiShowColumnGrandTotals"
        '
        'repbeiShowColumnGrandTotals
        '
        resources.ApplyResources(Me.repbeiShowColumnGrandTotals, "repbeiShowColumnGrandTotals")
        Me.repbeiShowColumnGrandTotals.Name = "repbeiShowColumnGrandTotals"
        '
        'beiShowColumnTotals
        '
        resources.ApplyResources(Me.beiShowColumnTotals, "beiShowColumnTotals")
        Me.beiShowColumnTotals.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowColumnTotals.Edit = Me.repbeiShowColumnTotals
        Me.beiShowColumnTotals.Id = 69
        Me.beiShowColumnTotals.Name = "beiShowColumnTotals"
        '
        'repbeiShowColumnTotals
        '
        resources.ApplyResources(Me.repbeiShowColumnTotals, "repbeiShowColumnTotals")
        Me.repbeiShowColumnTotals.Name = "repbeiShowColumnTotals"
        '
        'beiShowCustomTotalsForsingleValues
        '
        resources.ApplyResources(Me.beiShowCustomTotalsForsingleValues, "beiShowCustomTotalsForsingleValues")
        Me.beiShowCustomTotalsForsingleValues.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowCustomTotalsForsingleValues.Edit = Me.repbeiShowCustomTotalsForsingleValues
        Me.beiShowCustomTotalsForsingleValues.Id = 70
        Me.beiShowCustomTotalsForsingleValues.Name = "beiShowCustomTotalsForsingleValues"
        '
        'repbeiShowCustomTotalsForsingleValues
        '
        resources.ApplyResources(Me.repbeiShowCustomTotalsForsingleValues, "repbeiShowCustomTotalsForsingleValues")
        Me.repbeiShowCustomTotalsForsingleValues.Name = "repbeiShowCustomTotalsForsingleValues"
        '
        'beiShowGrandTotalsForsingleValues
        '
        resources.ApplyResources(Me.beiShowGrandTotalsForsingleValues, "beiShowGrandTotalsForsingleValues")
        Me.beiShowGrandTotalsForsingleValues.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowGrandTotalsForsingleValues.Edit = Me.repbeiShowGrandTotalsForsingleValues
        Me.beiShowGrandTotalsForsingleValues.Id = 71
        Me.beiShowGrandTotalsForsingleValues.Name = "beiShowGrandTotalsForsingleValues"
        '
        'repbeiShowGrandTotalsForsingleValues
        '
        resources.ApplyResources(Me.repbeiShowGrandTotalsForsingleValues, "repbeiShowGrandTotalsForsingleValues")
        Me.repbeiShowGrandTotalsForsingleValues.Name = "repbeiShowGrandTotalsForsingleValues"
        '
        'beiShowRowGrandTotals
        '
        resources.ApplyResources(Me.beiShowRowGrandTotals, "beiShowRowGrandTotals")
        Me.beiShowRowGrandTotals.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowRowGrandTotals.Edit = Me.repbeiShowRowGrandTotals
        Me.beiShowRowGrandTotals.Id = 72
        Me.beiShowRowGrandTotals.Name = "beiShowRowGrandTotals"
        '
        'repbeiShowRowGrandTotals
        '
        resources.ApplyResources(Me.repbeiShowRowGrandTotals, "repbeiShowRowGrandTotals")
        Me.repbeiShowRowGrandTotals.Name = "repbeiShowRowGrandTotals"
        '
        'beiShowRowTotals
        '
        resources.ApplyResources(Me.beiShowRowTotals, "beiShowRowTotals")
        Me.beiShowRowTotals.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowRowTotals.Edit = Me.repbeiShowRowTotals
        Me.beiShowRowTotals.Id = 73
        Me.beiShowRowTotals.Name = "beiShowRowTotals"
        '
        'repbeiShowRowTotals
        '
        resources.ApplyResources(Me.repbeiShowRowTotals, "repbeiShowRowTotals")
        Me.repbeiShowRowTotals.Name = "repbeiShowRowTotals"
        '
        'beiShowTotalsForSingleValues
        '
        resources.ApplyResources(Me.beiShowTotalsForSingleValues, "beiShowTotalsForSingleValues")
        Me.beiShowTotalsForSingleValues.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiShowTotalsForSingleValues.Edit = Me.repbeiShowTotalsForSingleValues
        Me.beiShowTotalsForSingleValues.Id = 74
        Me.beiShowTotalsForSingleValues.Name = "beiShowTotalsForSingleValues"
        '
        'repbeiShowTotalsForSingleValues
        '
        resources.ApplyResources(Me.repbeiShowTotalsForSingleValues, "repbeiShowTotalsForSingleValues")
        Me.repbeiShowTotalsForSingleValues.Name = "repbeiShowTotalsForSingleValues"
        '
        'beiChartTypes
        '
        resources.ApplyResources(Me.beiChartTypes, "beiChartTypes")
        Me.beiChartTypes.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiChartTypes.Edit = Me.repbeiChartType
        Me.beiChartTypes.Id = 78
        Me.beiChartTypes.ImageIndex = 16
        Me.beiChartTypes.LargeImageIndex = 16
        Me.beiChartTypes.Name = "beiChartTypes"
        '
        'repbeiChartType
        '
        resources.ApplyResources(Me.repbeiChartType, "repbeiChartType")
        Me.repbeiChartType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("repbeiChartType.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.repbeiChartType.Name = "repbeiChartType"
        Me.repbeiChartType.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'bsi1
        '
        Me.bsi1.Id = 79
        Me.bsi1.Name = "bsi1"
        Me.bsi1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bciHorizontal
        '
        resources.ApplyResources(Me.bciHorizontal, "bciHorizontal")
        Me.bciHorizontal.Checked = True
        Me.bciHorizontal.GroupIndex = 1
        Me.bciHorizontal.Id = 94
        Me.bciHorizontal.ImageIndex = 60
        Me.bciHorizontal.LargeImageIndex = 60
        Me.bciHorizontal.Name = "bciHorizontal"
        '
        'bciVertical
        '
        resources.ApplyResources(Me.bciVertical, "bciVertical")
        Me.bciVertical.GroupIndex = 1
        Me.bciVertical.Id = 95
        Me.bciVertical.ImageIndex = 61
        Me.bciVertical.LargeImageIndex = 61
        Me.bciVertical.Name = "bciVertical"
        '
        'bbiShowChart
        '
        resources.ApplyResources(Me.bbiShowChart, "bbiShowChart")
        Me.bbiShowChart.Id = 96
        Me.bbiShowChart.ImageIndex = 16
        Me.bbiShowChart.LargeImageIndex = 16
        Me.bbiShowChart.Name = "bbiShowChart"
        '
        'bciOnlyPivot
        '
        resources.ApplyResources(Me.bciOnlyPivot, "bciOnlyPivot")
        Me.bciOnlyPivot.Checked = True
        Me.bciOnlyPivot.GroupIndex = 2
        Me.bciOnlyPivot.Id = 97
        Me.bciOnlyPivot.LargeImageIndex = 45
        Me.bciOnlyPivot.Name = "bciOnlyPivot"
        '
        'bciOnlyChart
        '
        resources.ApplyResources(Me.bciOnlyChart, "bciOnlyChart")
        Me.bciOnlyChart.GroupIndex = 2
        Me.bciOnlyChart.Id = 98
        Me.bciOnlyChart.ImageIndex = 16
        Me.bciOnlyChart.LargeImageIndex = 16
        Me.bciOnlyChart.Name = "bciOnlyChart"
        '
        'bciBoth
        '
        resources.ApplyResources(Me.bciBoth, "bciBoth")
        Me.bciBoth.GroupIndex = 2
        Me.bciBoth.Id = 99
        Me.bciBoth.LargeImageIndex = 2
        Me.bciBoth.Name = "bciBoth"
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        resources.ApplyResources(Me.BarButtonGroup3, "BarButtonGroup3")
        Me.BarButtonGroup3.Id = 100
        Me.BarButtonGroup3.MenuBarWidth = 100
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'bciChartDataVertical
        '
        resources.ApplyResources(Me.bciChartDataVertical, "bciChartDataVertical")
        Me.bciChartDataVertical.Id = 101
        Me.bciChartDataVertical.Name = "bciChartDataVertical"
        '
        'bciShowPointLabels
        '
        resources.ApplyResources(Me.bciShowPointLabels, "bciShowPointLabels")
        Me.bciShowPointLabels.Id = 102
        Me.bciShowPointLabels.Name = "bciShowPointLabels"
        '
        'bciShowColumnTotalsInChart
        '
        resources.ApplyResources(Me.bciShowColumnTotalsInChart, "bciShowColumnTotalsInChart")
        Me.bciShowColumnTotalsInChart.Id = 103
        Me.bciShowColumnTotalsInChart.Name = "bciShowColumnTotalsInChart"
        '
        'bciShowRowTotalsInChart
        '
        resources.ApplyResources(Me.bciShowRowTotalsInChart, "bciShowRowTotalsInChart")
        Me.bciShowRowTotalsInChart.Id = 104
        Me.bciShowRowTotalsInChart.Name = "bciShowRowTotalsInChart"
        '
        'bciShowColumnGrandTotalsInChart
        '
        resources.ApplyResources(Me.bciShowColumnGrandTotalsInChart, "bciShowColumnGrandTotalsInChart")
        Me.bciShowColumnGrandTotalsInChart.Id = 105
        Me.bciShowColumnGrandTotalsInChart.Name = "bciShowColumnGrandTotalsInChart"
        '
        'bciShowRowGrandTotalsInChart
        '
        resources.ApplyResources(Me.bciShowRowGrandTotalsInChart, "bciShowRowGrandTotalsInChart")
        Me.bciShowRowGrandTotalsInChart.Id = 106
        Me.bciShowRowGrandTotalsInChart.Name = "bciShowRowGrandTotalsInChart"
        '
        'BarButtonGroup4
        '
        resources.ApplyResources(Me.BarButtonGroup4, "BarButtonGroup4")
        Me.BarButtonGroup4.Id = 107
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        '
        'bciSelecetionOnly
        '
        resources.ApplyResources(Me.bciSelecetionOnly, "bciSelecetionOnly")
        Me.bciSelecetionOnly.Checked = True
        Me.bciSelecetionOnly.Id = 108
        Me.bciSelecetionOnly.Name = "bciSelecetionOnly"
        '
        'bciShowCompare
        '
        resources.ApplyResources(Me.bciShowCompare, "bciShowCompare")
        Me.bciShowCompare.Id = 110
        Me.bciShowCompare.ImageIndex = 62
        Me.bciShowCompare.LargeImageIndex = 62
        Me.bciShowCompare.Name = "bciShowCompare"
        '
        'bbiRegister
        '
        resources.ApplyResources(Me.bbiRegister, "bbiRegister")
        Me.bbiRegister.Id = 111
        Me.bbiRegister.ImageIndex = 53
        Me.bbiRegister.LargeImageIndex = 53
        Me.bbiRegister.Name = "bbiRegister"
        '
        'bbiGreek
        '
        resources.ApplyResources(Me.bbiGreek, "bbiGreek")
        Me.bbiGreek.Id = 112
        Me.bbiGreek.ImageIndex = 4
        Me.bbiGreek.LargeImageIndex = 4
        Me.bbiGreek.Name = "bbiGreek"
        Me.bbiGreek.Tag = "EL"
        '
        'ic48
        '
        resources.ApplyResources(Me.ic48, "ic48")
        Me.ic48.ImageStream = CType(resources.GetObject("ic48.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'rpReportTools
        '
        Me.rpReportTools.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgServerTools, Me.rpgLoad, Me.rpgSave, Me.rpgReportTools, Me.rpgHelp})
        Me.rpReportTools.KeyTip = ""
        Me.rpReportTools.Name = "rpReportTools"
        resources.ApplyResources(Me.rpReportTools, "rpReportTools")
        '
        'rpgServerTools
        '
        Me.rpgServerTools.ItemLinks.Add(Me.bbiNewReport)
        Me.rpgServerTools.KeyTip = ""
        Me.rpgServerTools.Name = "rpgServerTools"
        resources.ApplyResources(Me.rpgServerTools, "rpgServerTools")
        '
        'rpgLoad
        '
        Me.rpgLoad.ItemLinks.Add(Me.bbiLoadReport)
        Me.rpgLoad.ItemLinks.Add(Me.bbiXmlLoad)
        Me.rpgLoad.KeyTip = ""
        Me.rpgLoad.Name = "rpgLoad"
        resources.ApplyResources(Me.rpgLoad, "rpgLoad")
        '
        'rpgSave
        '
        Me.rpgSave.ItemLinks.Add(Me.bbiSave)
        Me.rpgSave.ItemLinks.Add(Me.bbiXmlSave)
        Me.rpgSave.ItemLinks.Add(Me.bbiSaveReportAs)
        Me.rpgSave.KeyTip = ""
        Me.rpgSave.Name = "rpgSave"
        resources.ApplyResources(Me.rpgSave, "rpgSave")
        '
        'rpgReportTools
        '
        Me.rpgReportTools.ItemLinks.Add(Me.bbiRemove)
        Me.rpgReportTools.ItemLinks.Add(Me.bbiRefresh)
        Me.rpgReportTools.ItemLinks.Add(Me.bbiHideFilterFields)
        Me.rpgReportTools.ItemLinks.Add(Me.bbiPrinPreview)
        Me.rpgReportTools.ItemLinks.Add(Me.bbiShowChart)
        Me.rpgReportTools.ItemLinks.Add(Me.bciShowCompare)
        Me.rpgReportTools.KeyTip = ""
        Me.rpgReportTools.Name = "rpgReportTools"
        resources.ApplyResources(Me.rpgReportTools, "rpgReportTools")
        '
        'rpgHelp
        '
        Me.rpgHelp.ItemLinks.Add(Me.bbiHelp)
        Me.rpgHelp.ItemLinks.Add(Me.bbiAbout)
        Me.rpgHelp.ItemLinks.Add(Me.bbiLock)
        Me.rpgHelp.ItemLinks.Add(Me.bbiSecureExit)
        Me.rpgHelp.ItemLinks.Add(Me.bbiRegister)
        Me.rpgHelp.KeyTip = ""
        Me.rpgHelp.Name = "rpgHelp"
        resources.ApplyResources(Me.rpgHelp, "rpgHelp")
        '
        'rpChartOptions
        '
        Me.rpChartOptions.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgChartTypes, Me.rpgCharViews, Me.rpgWindowOptions})
        Me.rpChartOptions.KeyTip = ""
        Me.rpChartOptions.Name = "rpChartOptions"
        resources.ApplyResources(Me.rpChartOptions, "rpChartOptions")
        '
        'rpgChartTypes
        '
        Me.rpgChartTypes.ItemLinks.Add(Me.beiChartTypes)
        Me.rpgChartTypes.ItemLinks.Add(Me.bsi1)
        Me.rpgChartTypes.ItemLinks.Add(Me.bciSelecetionOnly)
        Me.rpgChartTypes.KeyTip = ""
        Me.rpgChartTypes.Name = "rpgChartTypes"
        resources.ApplyResources(Me.rpgChartTypes, "rpgChartTypes")
        '
        'rpgCharViews
        '
        Me.rpgCharViews.ItemLinks.Add(Me.bciChartDataVertical)
        Me.rpgCharViews.ItemLinks.Add(Me.bciShowPointLabels)
        Me.rpgCharViews.ItemLinks.Add(Me.bciShowColumnTotalsInChart)
        Me.rpgCharViews.ItemLinks.Add(Me.BarButtonGroup4, True)
        Me.rpgCharViews.ItemLinks.Add(Me.bciShowRowTotalsInChart)
        Me.rpgCharViews.ItemLinks.Add(Me.bciShowColumnGrandTotalsInChart)
        Me.rpgCharViews.ItemLinks.Add(Me.bciShowRowGrandTotalsInChart)
        Me.rpgCharViews.KeyTip = ""
        Me.rpgCharViews.Name = "rpgCharViews"
        resources.ApplyResources(Me.rpgCharViews, "rpgCharViews")
        '
        'rpgWindowOptions
        '
        Me.rpgWindowOptions.ItemLinks.Add(Me.bciHorizontal)
        Me.rpgWindowOptions.ItemLinks.Add(Me.bciVertical)
        Me.rpgWindowOptions.ItemLinks.Add(Me.BarButtonGroup3, True)
        Me.rpgWindowOptions.ItemLinks.Add(Me.bciOnlyPivot)
        Me.rpgWindowOptions.ItemLinks.Add(Me.bciOnlyChart)
        Me.rpgWindowOptions.ItemLinks.Add(Me.bciBoth)
        Me.rpgWindowOptions.KeyTip = ""
        Me.rpgWindowOptions.Name = "rpgWindowOptions"
        resources.ApplyResources(Me.rpgWindowOptions, "rpgWindowOptions")
        '
        'rpPivotOptions
        '
        Me.rpPivotOptions.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgSummaryShow})
        Me.rpPivotOptions.KeyTip = ""
        Me.rpPivotOptions.Name = "rpPivotOptions"
        resources.ApplyResources(Me.rpPivotOptions, "rpPivotOptions")
        '
        'rpgSummaryShow
        '
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiDataField)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiSummaryType)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowColumnGrandTotals)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowColumnTotals)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowCustomTotalsForsingleValues)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowGrandTotalsForsingleValues)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowRowGrandTotals)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowRowTotals)
        Me.rpgSummaryShow.ItemLinks.Add(Me.beiShowTotalsForSingleValues)
        Me.rpgSummaryShow.KeyTip = ""
        Me.rpgSummaryShow.Name = "rpgSummaryShow"
        resources.ApplyResources(Me.rpgSummaryShow, "rpgSummaryShow")
        '
        'rpConditionalFormatting
        '
        Me.rpConditionalFormatting.KeyTip = ""
        Me.rpConditionalFormatting.Name = "rpConditionalFormatting"
        resources.ApplyResources(Me.rpConditionalFormatting, "rpConditionalFormatting")
        Me.rpConditionalFormatting.Visible = False
        '
        'rpCalculatedFields
        '
        Me.rpCalculatedFields.KeyTip = ""
        Me.rpCalculatedFields.Name = "rpCalculatedFields"
        resources.ApplyResources(Me.rpCalculatedFields, "rpCalculatedFields")
        Me.rpCalculatedFields.Visible = False
        '
        'rpSkins
        '
        Me.rpSkins.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgClassicSkins, Me.rpgExtraSkins})
        Me.rpSkins.KeyTip = ""
        Me.rpSkins.Name = "rpSkins"
        resources.ApplyResources(Me.rpSkins, "rpSkins")
        '
        'rpgClassicSkins
        '
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiCaramel)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiMoneyTwins)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiLilian)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiTheAsphaltWorld)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiiMaginary)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiBlack)
        Me.rpgClassicSkins.ItemLinks.Add(Me.bbiBlue)
        Me.rpgClassicSkins.KeyTip = ""
        Me.rpgClassicSkins.Name = "rpgClassicSkins"
        resources.ApplyResources(Me.rpgClassicSkins, "rpgClassicSkins")
        '
        'rpgExtraSkins
        '
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiCoffee)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiLiquidSky)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiLondonLiquidSky)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiGlassOceans)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiSturdust)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiXmas2008Blue)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiValentine)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiMcSkin)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiSummer2008)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiPumpkin)
        Me.rpgExtraSkins.ItemLinks.Add(Me.bbiDarkSide)
        Me.rpgExtraSkins.KeyTip = ""
        Me.rpgExtraSkins.Name = "rpgExtraSkins"
        resources.ApplyResources(Me.rpgExtraSkins, "rpgExtraSkins")
        '
        'rpPrintOptions
        '
        Me.rpPrintOptions.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgPrint, Me.rpgExport})
        Me.rpPrintOptions.KeyTip = ""
        Me.rpPrintOptions.Name = "rpPrintOptions"
        resources.ApplyResources(Me.rpPrintOptions, "rpPrintOptions")
        '
        'rpgPrint
        '
        Me.rpgPrint.ItemLinks.Add(Me.bbiPrinPreview)
        Me.rpgPrint.KeyTip = ""
        Me.rpgPrint.Name = "rpgPrint"
        resources.ApplyResources(Me.rpgPrint, "rpgPrint")
        '
        'rpgExport
        '
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToExcel)
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToWord)
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToTextl)
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToPdf)
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToHtml)
        Me.rpgExport.ItemLinks.Add(Me.bbiExportToImage)
        Me.rpgExport.KeyTip = ""
        Me.rpgExport.Name = "rpgExport"
        resources.ApplyResources(Me.rpgExport, "rpgExport")
        '
        'rpLanguage
        '
        Me.rpLanguage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgLanguageOptions})
        Me.rpLanguage.KeyTip = ""
        Me.rpLanguage.Name = "rpLanguage"
        resources.ApplyResources(Me.rpLanguage, "rpLanguage")
        '
        'rpgLanguageOptions
        '
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiTurkish)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiEnglish)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiRussian)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiFrench)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiItalian)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiGerman)
        Me.rpgLanguageOptions.ItemLinks.Add(Me.bbiGreek)
        Me.rpgLanguageOptions.KeyTip = ""
        Me.rpgLanguageOptions.Name = "rpgLanguageOptions"
        resources.ApplyResources(Me.rpgLanguageOptions, "rpgLanguageOptions")
        '
        'RepositoryItemLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEdit1, "RepositoryItemLookUpEdit1")
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "Name1", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name2", "Name2", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEdit1, "RepositoryItemCheckedComboBoxEdit1")
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'repbeiChartTypes
        '
        Me.repbeiChartTypes.Columns = 5
        Me.repbeiChartTypes.Name = "repbeiChartTypes"
        '
        'RepositoryItemTrackBar1
        '
        Me.RepositoryItemTrackBar1.Name = "RepositoryItemTrackBar1"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Columns = 10
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem(), New DevExpress.XtraEditors.Controls.RadioGroupItem()})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'repbeiShowColumnGrandTotalsInChart
        '
        resources.ApplyResources(Me.repbeiShowColumnGrandTotalsInChart, "repbeiShowColumnGrandTotalsInChart")
        Me.repbeiShowColumnGrandTotalsInChart.Name = "repbeiShowColumnGrandTotalsInChart"
        '
        'repbeiChartDataVertical
        '
        resources.ApplyResources(Me.repbeiChartDataVertical, "repbeiChartDataVertical")
        Me.repbeiChartDataVertical.Name = "repbeiChartDataVertical"
        '
        'repbeiSelecetionOnly
        '
        resources.ApplyResources(Me.repbeiSelecetionOnly, "repbeiSelecetionOnly")
        Me.repbeiSelecetionOnly.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.repbeiSelecetionOnly.Name = "repbeiSelecetionOnly"
        '
        'repbeiShowPointLabels
        '
        resources.ApplyResources(Me.repbeiShowPointLabels, "repbeiShowPointLabels")
        Me.repbeiShowPointLabels.Name = "repbeiShowPointLabels"
        '
        'repbeiShowColumnTotalsInChar
        '
        resources.ApplyResources(Me.repbeiShowColumnTotalsInChar, "repbeiShowColumnTotalsInChar")
        Me.repbeiShowColumnTotalsInChar.Name = "repbeiShowColumnTotalsInChar"
        '
        'repbeiShowRowTotalsInChart
        '
        resources.ApplyResources(Me.repbeiShowRowTotalsInChart, "repbeiShowRowTotalsInChart")
        Me.repbeiShowRowTotalsInChart.Name = "repbeiShowRowTotalsInChart"
        '
        'repbeiShowRowGrandTotalsInChart
        '
        resources.ApplyResources(Me.repbeiShowRowGrandTotalsInChart, "repbeiShowRowGrandTotalsInChart")
        Me.repbeiShowRowGrandTotalsInChart.Name = "repbeiShowRowGrandTotalsInChart"
        '
        'repbeiShowColumnTotalsInChart
        '
        resources.ApplyResources(Me.repbeiShowColumnTotalsInChart, "repbeiShowColumnTotalsInChart")
        Me.repbeiShowColumnTotalsInChart.Name = "repbeiShowColumnTotalsInChart"
        '
        'repbeiWindowOptions
        '
        Me.repbeiWindowOptions.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetString("repbeiWindowOptions.Items"), resources.GetString("repbeiWindowOptions.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetString("repbeiWindowOptions.Items2"), resources.GetString("repbeiWindowOptions.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetString("repbeiWindowOptions.Items4"), resources.GetString("repbeiWindowOptions.Items5"))})
        Me.repbeiWindowOptions.Name = "repbeiWindowOptions"
        '
        'rsbMain
        '
        Me.rsbMain.ItemLinks.Add(Me.bsiReportInfo)
        Me.rsbMain.ItemLinks.Add(Me.bsiUserInfo)
        Me.rsbMain.ItemLinks.Add(Me.bsiServerInfo)
        resources.ApplyResources(Me.rsbMain, "rsbMain")
        Me.rsbMain.Name = "rsbMain"
        Me.rsbMain.Ribbon = Me.rcMain
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "Data Source=dbserver.example\SQL2005;Initial Catalog=TORROVELAnalysis;Integrated Security=True"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'xtcMain
        '
        resources.ApplyResources(Me.xtcMain, "xtcMain")
        Me.xtcMain.Name = "xtcMain"
        Me.xtcMain.SelectedTabPage = Me.xtpPivot
        Me.xtcMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpPivot})
        '
        'xtpPivot
        '
        Me.xtpPivot.Controls.Add(Me.sccContainer)
        Me.xtpPivot.Name = "xtpPivot"
        resources.ApplyResources(Me.xtpPivot, "xtpPivot")
        '
        'CNS_REPORTTableAdapter
        '
        Me.CNS_REPORTTableAdapter.ClearBeforeFill = True
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtcMain)
        Me.Controls.Add(Me.dpReports)
        Me.Controls.Add(Me.rsbMain)
        Me.Controls.Add(Me.rcMain)
        Me.Name = "frmMain"
        CType(Me.sccContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sccContainer.ResumeLayout(False)
        CType(Me.sccMainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sccMainView.ResumeLayout(False)
        CType(Me.pgcReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sccCompareView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sccCompareView.ResumeLayout(False)
        CType(Me.pgcReportCompare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccReportCompare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpReports.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.gcTreeview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcTreeview.ResumeLayout(False)
        CType(Me.tlReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CNSREPORTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TORROVELAnalysisDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSaveReportAs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSaveReportAs.ResumeLayout(False)
        Me.gcSaveReportAs.PerformLayout()
        CType(Me.teSaveAsReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiDatafield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiSummaryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowColumnGrandTotals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowColumnTotals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowCustomTotalsForsingleValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowGrandTotalsForsingleValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowRowGrandTotals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowRowTotals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowTotalsForSingleValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiChartType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiChartTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowColumnGrandTotalsInChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiChartDataVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiSelecetionOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowPointLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowColumnTotalsInChar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowRowTotalsInChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowRowGrandTotalsInChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiShowColumnTotalsInChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repbeiWindowOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcMain.ResumeLayout(False)
        Me.xtpPivot.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
