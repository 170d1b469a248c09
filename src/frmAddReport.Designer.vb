<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddReport
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddReport))
        Me.wcAddReport = New DevExpress.XtraWizard.WizardControl
        Me.wp1WellCome = New DevExpress.XtraWizard.WelcomeWizardPage
        Me.wp2Server = New DevExpress.XtraWizard.WizardPage
        Me.telcSQLUserPassword = New DevExpress.XtraEditors.TextEdit
        Me.teSQLUserName = New DevExpress.XtraEditors.TextEdit
        Me.lcSQLUserPassword = New DevExpress.XtraEditors.LabelControl
        Me.cbeSQLServerName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lcSQLUserName = New DevExpress.XtraEditors.LabelControl
        Me.cbeDBName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lcDBName = New DevExpress.XtraEditors.LabelControl
        Me.lcSQLServerName = New DevExpress.XtraEditors.LabelControl
        Me.wp6Complete = New DevExpress.XtraWizard.CompletionWizardPage
        Me.wp3Tables = New DevExpress.XtraWizard.WizardPage
        Me.clbcTables = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.wp4Fields = New DevExpress.XtraWizard.WizardPage
        Me.gcFields = New DevExpress.XtraGrid.GridControl
        Me.TMPFIELDBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TORROVELAnalysisDataSet = New QSReportforMSSQL.TORROVELAnalysisDataSet
        Me.gvFields = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFIELDNAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colALIAS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFIELDKIND = New DevExpress.XtraGrid.Columns.GridColumn
        Me.replueFieldType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CNSFIELDKINDBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colSELECTED = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repceSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colID_USER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.wp5Report = New DevExpress.XtraWizard.WizardPage
        Me.teReportName = New DevExpress.XtraEditors.TextEdit
        Me.lcReportName = New DevExpress.XtraEditors.LabelControl
        Me.CNS_FIELD_KINDTableAdapter = New QSReportforMSSQL.TORROVELAnalysisDataSetTableAdapters.CNS_FIELD_KINDTableAdapter
        Me.TMP_FIELDTableAdapter = New QSReportforMSSQL.TORROVELAnalysisDataSetTableAdapters.TMP_FIELDTableAdapter
        CType(Me.wcAddReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wcAddReport.SuspendLayout()
        Me.wp2Server.SuspendLayout()
        CType(Me.telcSQLUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teSQLUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeSQLServerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDBName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wp3Tables.SuspendLayout()
        CType(Me.clbcTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wp4Fields.SuspendLayout()
        CType(Me.gcFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMPFIELDBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TORROVELAnalysisDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.replueFieldType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CNSFIELDKINDBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repceSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wp5Report.SuspendLayout()
        CType(Me.teReportName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wcAddReport
        '
        Me.wcAddReport.AccessibleDescription = Nothing
        Me.wcAddReport.AccessibleName = Nothing
        Me.wcAddReport.BackgroundImage = Nothing
        resources.ApplyResources(Me.wcAddReport, "wcAddReport")
        Me.wcAddReport.Controls.Add(Me.wp1WellCome)
        Me.wcAddReport.Controls.Add(Me.wp2Server)
        Me.wcAddReport.Controls.Add(Me.wp6Complete)
        Me.wcAddReport.Controls.Add(Me.wp3Tables)
        Me.wcAddReport.Controls.Add(Me.wp4Fields)
        Me.wcAddReport.Controls.Add(Me.wp5Report)
        Me.wcAddReport.Name = "wcAddReport"
        Me.wcAddReport.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.wp1WellCome, Me.wp2Server, Me.wp3Tables, Me.wp4Fields, Me.wp5Report, Me.wp6Complete})
        '
        'wp1WellCome
        '
        Me.wp1WellCome.AccessibleDescription = Nothing
        Me.wp1WellCome.AccessibleName = Nothing
        resources.ApplyResources(Me.wp1WellCome, "wp1WellCome")
        Me.wp1WellCome.BackgroundImage = Nothing
        Me.wp1WellCome.Name = "wp1WellCome"
        '
        'wp2Server
        '
        Me.wp2Server.AccessibleDescription = Nothing
        Me.wp2Server.AccessibleName = Nothing
        resources.ApplyResources(Me.wp2Server, "wp2Server")
        Me.wp2Server.BackgroundImage = Nothing
        Me.wp2Server.Controls.Add(Me.telcSQLUserPassword)
        Me.wp2Server.Controls.Add(Me.teSQLUserName)
        Me.wp2Server.Controls.Add(Me.lcSQLUserPassword)
        Me.wp2Server.Controls.Add(Me.cbeSQLServerName)
        Me.wp2Server.Controls.Add(Me.lcSQLUserName)
        Me.wp2Server.Controls.Add(Me.cbeDBName)
        Me.wp2Server.Controls.Add(Me.lcDBName)
        Me.wp2Server.Controls.Add(Me.lcSQLServerName)
        Me.wp2Server.Name = "wp2Server"
        '
        'telcSQLUserPassword
        '
        resources.ApplyResources(Me.telcSQLUserPassword, "telcSQLUserPassword")
        Me.telcSQLUserPassword.BackgroundImage = Nothing
        Me.telcSQLUserPassword.EditValue = Nothing
        Me.telcSQLUserPassword.EnterMoveNextControl = True
        Me.telcSQLUserPassword.Name = "telcSQLUserPassword"
        Me.telcSQLUserPassword.Properties.AccessibleDescription = Nothing
        Me.telcSQLUserPassword.Properties.AccessibleName = Nothing
        Me.telcSQLUserPassword.Properties.AutoHeight = CType(resources.GetObject("telcSQLUserPassword.Properties.AutoHeight"), Boolean)
        Me.telcSQLUserPassword.Properties.Mask.AutoComplete = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.telcSQLUserPassword.Properties.Mask.BeepOnError = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.BeepOnError"), Boolean)
        Me.telcSQLUserPassword.Properties.Mask.EditMask = resources.GetString("telcSQLUserPassword.Properties.Mask.EditMask")
        Me.telcSQLUserPassword.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.telcSQLUserPassword.Properties.Mask.MaskType = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.telcSQLUserPassword.Properties.Mask.PlaceHolder = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.PlaceHolder"), Char)
        Me.telcSQLUserPassword.Properties.Mask.SaveLiteral = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.SaveLiteral"), Boolean)
        Me.telcSQLUserPassword.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.telcSQLUserPassword.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("telcSQLUserPassword.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.telcSQLUserPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'teSQLUserName
        '
        resources.ApplyResources(Me.teSQLUserName, "teSQLUserName")
        Me.teSQLUserName.BackgroundImage = Nothing
        Me.teSQLUserName.EditValue = Nothing
        Me.teSQLUserName.EnterMoveNextControl = True
        Me.teSQLUserName.Name = "teSQLUserName"
        Me.teSQLUserName.Properties.AccessibleDescription = Nothing
        Me.teSQLUserName.Properties.AccessibleName = Nothing
        Me.teSQLUserName.Properties.AutoHeight = CType(resources.GetObject("teSQLUserName.Properties.AutoHeight"), Boolean)
        Me.teSQLUserName.Properties.Mask.AutoComplete = CType(resources.GetObject("teSQLUserName.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.teSQLUserName.Properties.Mask.BeepOnError = CType(resources.GetObject("teSQLUserName.Properties.Mask.BeepOnError"), Boolean)
        Me.teSQLUserName.Properties.Mask.EditMask = resources.GetString("teSQLUserName.Properties.Mask.EditMask")
        Me.teSQLUserName.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("teSQLUserName.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.teSQLUserName.Properties.Mask.MaskType = CType(resources.GetObject("teSQLUserName.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.teSQLUserName.Properties.Mask.PlaceHolder = CType(resources.GetObject("teSQLUserName.Properties.Mask.PlaceHolder"), Char)
        Me.teSQLUserName.Properties.Mask.SaveLiteral = CType(resources.GetObject("teSQLUserName.Properties.Mask.SaveLiteral"), Boolean)
        Me.teSQLUserName.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("teSQLUserName.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.teSQLUserName.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("teSQLUserName.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'lcSQLUserPassword
        '
        Me.lcSQLUserPassword.AccessibleDescription = Nothing
        Me.lcSQLUserPassword.AccessibleName = Nothing
        resources.ApplyResources(Me.lcSQLUserPassword, "lcSQLUserPassword")
        Me.lcSQLUserPassword.Name = "lcSQLUserPassword"
        '
        'cbeSQLServerName
        '
        resources.ApplyResources(Me.cbeSQLServerName, "cbeSQLServerName")
        Me.cbeSQLServerName.BackgroundImage = Nothing
        Me.cbeSQLServerName.EditValue = Nothing
        Me.cbeSQLServerName.EnterMoveNextControl = True
        Me.cbeSQLServerName.Name = "cbeSQLServerName"
        Me.cbeSQLServerName.Properties.AccessibleDescription = Nothing
        Me.cbeSQLServerName.Properties.AccessibleName = Nothing
        Me.cbeSQLServerName.Properties.AutoHeight = CType(resources.GetObject("cbeSQLServerName.Properties.AutoHeight"), Boolean)
        Me.cbeSQLServerName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cbeSQLServerName.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'lcSQLUserName
        '
        Me.lcSQLUserName.AccessibleDescription = Nothing
        Me.lcSQLUserName.AccessibleName = Nothing
        resources.ApplyResources(Me.lcSQLUserName, "lcSQLUserName")
        Me.lcSQLUserName.Name = "lcSQLUserName"
        '
        'cbeDBName
        '
        resources.ApplyResources(Me.cbeDBName, "cbeDBName")
        Me.cbeDBName.BackgroundImage = Nothing
        Me.cbeDBName.EditValue = Nothing
        Me.cbeDBName.EnterMoveNextControl = True
        Me.cbeDBName.Name = "cbeDBName"
        Me.cbeDBName.Properties.AccessibleDescription = Nothing
        Me.cbeDBName.Properties.AccessibleName = Nothing
        Me.cbeDBName.Properties.AutoHeight = CType(resources.GetObject("cbeDBName.Properties.AutoHeight"), Boolean)
        Me.cbeDBName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cbeDBName.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'lcDBName
        '
        Me.lcDBName.AccessibleDescription = Nothing
        Me.lcDBName.AccessibleName = Nothing
        resources.ApplyResources(Me.lcDBName, "lcDBName")
        Me.lcDBName.Name = "lcDBName"
        '
        'lcSQLServerName
        '
        Me.lcSQLServerName.AccessibleDescription = Nothing
        Me.lcSQLServerName.AccessibleName = Nothing
        resources.ApplyResources(Me.lcSQLServerName, "lcSQLServerName")
        Me.lcSQLServerName.Name = "lcSQLServerName"
        '
        'wp6Complete
        '
        Me.wp6Complete.AccessibleDescription = Nothing
        Me.wp6Complete.AccessibleName = Nothing
        resources.ApplyResources(Me.wp6Complete, "wp6Complete")
        Me.wp6Complete.BackgroundImage = Nothing
        Me.wp6Complete.Name = "wp6Complete"
        '
        'wp3Tables
        '
        Me.wp3Tables.AccessibleDescription = Nothing
        Me.wp3Tables.AccessibleName = Nothing
        resources.ApplyResources(Me.wp3Tables, "wp3Tables")
        Me.wp3Tables.BackgroundImage = Nothing
        Me.wp3Tables.Controls.Add(Me.clbcTables)
        Me.wp3Tables.Name = "wp3Tables"
        '
        'clbcTables
        '
        Me.clbcTables.AccessibleDescription = Nothing
        Me.clbcTables.AccessibleName = Nothing
        resources.ApplyResources(Me.clbcTables, "clbcTables")
        Me.clbcTables.BackgroundImage = Nothing
        Me.clbcTables.MultiColumn = True
        Me.clbcTables.Name = "clbcTables"
        '
        'wp4Fields
        '
        Me.wp4Fields.AccessibleDescription = Nothing
        Me.wp4Fields.AccessibleName = Nothing
        resources.ApplyResources(Me.wp4Fields, "wp4Fields")
        Me.wp4Fields.BackgroundImage = Nothing
        Me.wp4Fields.Controls.Add(Me.gcFields)
        Me.wp4Fields.Name = "wp4Fields"
        '
        'gcFields
        '
        Me.gcFields.AccessibleDescription = Nothing
        Me.gcFields.AccessibleName = Nothing
        resources.ApplyResources(Me.gcFields, "gcFields")
        Me.gcFields.BackgroundImage = Nothing
        Me.gcFields.DataSource = Me.TMPFIELDBindingSource
        Me.gcFields.EmbeddedNavigator.AccessibleDescription = Nothing
        Me.gcFields.EmbeddedNavigator.AccessibleName = Nothing
        Me.gcFields.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("gcFields.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.gcFields.EmbeddedNavigator.Anchor = CType(resources.GetObject("gcFields.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gcFields.EmbeddedNavigator.BackgroundImage = Nothing
        Me.gcFields.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("gcFields.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.gcFields.EmbeddedNavigator.ImeMode = CType(resources.GetObject("gcFields.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gcFields.EmbeddedNavigator.TextLocation = CType(resources.GetObject("gcFields.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.gcFields.EmbeddedNavigator.ToolTip = resources.GetString("gcFields.EmbeddedNavigator.ToolTip")
        Me.gcFields.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("gcFields.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        Me.gcFields.EmbeddedNavigator.ToolTipTitle = resources.GetString("gcFields.EmbeddedNavigator.ToolTipTitle")
        Me.gcFields.Font = Nothing
        Me.gcFields.MainView = Me.gvFields
        Me.gcFields.Name = "gcFields"
        Me.gcFields.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.replueFieldType, Me.repceSelect})
        Me.gcFields.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFields})
        '
        'TMPFIELDBindingSource
        '
        Me.TMPFIELDBindingSource.DataMember = "TMP_FIELD"
        Me.TMPFIELDBindingSource.DataSource = Me.TORROVELAnalysisDataSet
        '
        'TORROVELAnalysisDataSet
        '
        Me.TORROVELAnalysisDataSet.DataSetName = "TORROVELAnalysisDataSet"
        Me.TORROVELAnalysisDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvFields
        '
        resources.ApplyResources(Me.gvFields, "gvFields")
        Me.gvFields.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFIELDNAME, Me.colALIAS, Me.colFIELDKIND, Me.colSELECTED, Me.colID_USER})
        Me.gvFields.GridControl = Me.gcFields
        Me.gvFields.Name = "gvFields"
        Me.gvFields.OptionsSelection.MultiSelect = True
        Me.gvFields.OptionsView.EnableAppearanceEvenRow = True
        Me.gvFields.OptionsView.EnableAppearanceOddRow = True
        Me.gvFields.OptionsView.ShowGroupPanel = False
        '
        'colFIELDNAME
        '
        resources.ApplyResources(Me.colFIELDNAME, "colFIELDNAME")
        Me.colFIELDNAME.FieldName = "FIELDNAME"
        Me.colFIELDNAME.Name = "colFIELDNAME"
        Me.colFIELDNAME.OptionsColumn.AllowEdit = False
        '
        'colALIAS
        '
        resources.ApplyResources(Me.colALIAS, "colALIAS")
        Me.colALIAS.FieldName = "ALIAS"
        Me.colALIAS.Name = "colALIAS"
        '
        'colFIELDKIND
        '
        resources.ApplyResources(Me.colFIELDKIND, "colFIELDKIND")
        Me.colFIELDKIND.ColumnEdit = Me.replueFieldType
        Me.colFIELDKIND.FieldName = "FIELDKIND"
        Me.colFIELDKIND.Name = "colFIELDKIND"
        '
        'replueFieldType
        '
        Me.replueFieldType.AccessibleDescription = Nothing
        Me.replueFieldType.AccessibleName = Nothing
        resources.ApplyResources(Me.replueFieldType, "replueFieldType")
        Me.replueFieldType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("replueFieldType.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.replueFieldType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_FIELD_KIND", "ID_FIELD_KIND", 94, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STR_FIELD_KIND", "Alan Tipi", 89, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.replueFieldType.DataSource = Me.CNSFIELDKINDBindingSource
        Me.replueFieldType.DisplayMember = "STR_FIELD_KIND"
        Me.replueFieldType.Name = "replueFieldType"
        Me.replueFieldType.ValueMember = "ID_FIELD_KIND"
        '
        'CNSFIELDKINDBindingSource
        '
        Me.CNSFIELDKINDBindingSource.DataMember = "CNS_FIELD_KIND"
        Me.CNSFIELDKINDBindingSource.DataSource = Me.TORROVELAnalysisDataSet
        '
        'colSELECTED
        '
        resources.ApplyResources(Me.colSELECTED, "colSELECTED")
        Me.colSELECTED.ColumnEdit = Me.repceSelect
        Me.colSELECTED.FieldName = "SELECTED"
        Me.colSELECTED.Name = "colSELECTED"
        '
        'repceSelect
        '
        Me.repceSelect.AccessibleDescription = Nothing
        Me.repceSelect.AccessibleName = Nothing
        resources.ApplyResources(Me.repceSelect, "repceSelect")
        Me.repceSelect.Name = "repceSelect"
        Me.repceSelect.ValueChecked = "True"
        Me.repceSelect.ValueUnchecked = "False"
        '
        'colID_USER
        '
        resources.ApplyResources(Me.colID_USER, "colID_USER")
        Me.colID_USER.FieldName = "ID_USER"
        Me.colID_USER.Name = "colID_USER"
        '
        'wp5Report
        '
        Me.wp5Report.AccessibleDescription = Nothing
        Me.wp5Report.AccessibleName = Nothing
        resources.ApplyResources(Me.wp5Report, "wp5Report")
        Me.wp5Report.BackgroundImage = Nothing
        Me.wp5Report.Controls.Add(Me.teReportName)
        Me.wp5Report.Controls.Add(Me.lcReportName)
        Me.wp5Report.Name = "wp5Report"
        '
        'teReportName
        '
        resources.ApplyResources(Me.teReportName, "teReportName")
        Me.teReportName.BackgroundImage = Nothing
        Me.teReportName.EditValue = Nothing
        Me.teReportName.Name = "teReportName"
        Me.teReportName.Properties.AccessibleDescription = Nothing
        Me.teReportName.Properties.AccessibleName = Nothing
        Me.teReportName.Properties.AutoHeight = CType(resources.GetObject("teReportName.Properties.AutoHeight"), Boolean)
        Me.teReportName.Properties.Mask.AutoComplete = CType(resources.GetObject("teReportName.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.teReportName.Properties.Mask.BeepOnError = CType(resources.GetObject("teReportName.Properties.Mask.BeepOnError"), Boolean)
        Me.teReportName.Properties.Mask.EditMask = resources.GetString("teReportName.Properties.Mask.EditMask")
        Me.teReportName.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("teReportName.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.teReportName.Properties.Mask.MaskType = CType(resources.GetObject("teReportName.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.teReportName.Properties.Mask.PlaceHolder = CType(resources.GetObject("teReportName.Properties.Mask.PlaceHolder"), Char)
        Me.teReportName.Properties.Mask.SaveLiteral = CType(resources.GetObject("teReportName.Properties.Mask.SaveLiteral"), Boolean)
        Me.teReportName.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("teReportName.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.teReportName.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("teReportName.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        '
        'lcReportName
        '
        Me.lcReportName.AccessibleDescription = Nothing
        Me.lcReportName.AccessibleName = Nothing
        resources.ApplyResources(Me.lcReportName, "lcReportName")
        Me.lcReportName.Name = "lcReportName"
        '
        'CNS_FIELD_KINDTableAdapter
        '
        Me.CNS_FIELD_KINDTableAdapter.ClearBeforeFill = True
        '
        'TMP_FIELDTableAdapter
        '
        Me.TMP_FIELDTableAdapter.ClearBeforeFill = True
        '
        'frmAddReport
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.wcAddReport)
        Me.Icon = Nothing
        Me.Name = "frmAddReport"
        CType(Me.wcAddReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wcAddReport.ResumeLayout(False)
        Me.wp2Server.ResumeLayout(False)
        Me.wp2Server.PerformLayout()
        CType(Me.telcSQLUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teSQLUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeSQLServerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeDBName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wp3Tables.ResumeLayout(False)
        CType(Me.clbcTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wp4Fields.ResumeLayout(False)
        CType(Me.gcFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMPFIELDBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TORROVELAnalysisDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.replueFieldType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CNSFIELDKINDBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repceSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wp5Report.ResumeLayout(False)
        Me.wp5Report.PerformLayout()
        CType(Me.teReportName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wcAddReport As DevExpress.XtraWizard.WizardControl
    Friend WithEvents wp1WellCome As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents wp2Server As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wp6Complete As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents cbeDBName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcDBName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcSQLServerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeSQLServerName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lcSQLUserName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents telcSQLUserPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teSQLUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcSQLUserPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wp3Tables As DevExpress.XtraWizard.WizardPage
    Friend WithEvents clbcTables As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents wp4Fields As DevExpress.XtraWizard.WizardPage
    Friend WithEvents gcFields As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFields As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents replueFieldType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TORROVELAnalysisDataSet As QSReportforMSSQL.TORROVELAnalysisDataSet
    Friend WithEvents CNSFIELDKINDBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CNS_FIELD_KINDTableAdapter As QSReportforMSSQL.TORROVELAnalysisDataSetTableAdapters.CNS_FIELD_KINDTableAdapter
    Friend WithEvents repceSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents wp5Report As DevExpress.XtraWizard.WizardPage
    Friend WithEvents teReportName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcReportName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colFIELDNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colALIAS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFIELDKIND As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSELECTED As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TMPFIELDBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TMP_FIELDTableAdapter As QSReportforMSSQL.TORROVELAnalysisDataSetTableAdapters.TMP_FIELDTableAdapter
    Friend WithEvents colID_USER As DevExpress.XtraGrid.Columns.GridColumn
End Class
