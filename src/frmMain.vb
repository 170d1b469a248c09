' Declares the designer-built main window as a DevExpress XtraForm, together with the controls it
' holds and a few private fields for per-form state. The controls include two pivot grids inside
' split containers, ribbon pages and groups, bar edit and check items for totals and chart
' options, and static items on the status bar. The controls are declared Friend WithEvents, so
' event handlers with Handles clauses bind to them. The private fields hold a report number, three
' flags, three strings and a resource manager. No methods or properties are declared here, and the
' Prop region is empty.
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' pgcReport is a DevExpress pivot grid. Because it is declared WithEvents, methods can bind to
    ''' its events with a Handles clause, and assigning a new instance to the field moves those
    ''' bindings from the old control to the new one.
    ''' </summary>
    Friend WithEvents pgcReport As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents bsiReportInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiUserInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiServerInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents rpgLoad As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgSave As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiHideFilterFields As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows an in-place editor that comes from a repository item, such as the combo
    ''' boxes declared here. The value the user picks is read and written through the bar item's
    ''' EditValue.
    ''' </summary>
    Friend WithEvents beiDataField As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiDatafield As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents beiSummaryType As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiSummaryType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    ''' <summary>
    ''' Each totals option is a BarEditItem whose editor is a RepositoryItemCheckEdit, so its ticked
    ''' state is carried in EditValue rather than in a Checked property.
    ''' </summary>
    Friend WithEvents beiShowColumnGrandTotals As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowColumnGrandTotals As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowColumnTotals As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowColumnTotals As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowCustomTotalsForsingleValues As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowCustomTotalsForsingleValues As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowGrandTotalsForsingleValues As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowGrandTotalsForsingleValues As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowRowGrandTotals As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowRowGrandTotals As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowRowTotals As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowRowTotals As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiShowTotalsForSingleValues As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiShowTotalsForSingleValues As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    ''' <summary>
    ''' A SplitContainerControl divides its area into Panel1 and Panel2. It can show only one of
    ''' them through its PanelVisibility setting.
    ''' </summary>
    Friend WithEvents sccContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents repbeiChartTypes As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents rpgChartTypes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgCharViews As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents beiChartTypes As DevExpress.XtraBars.BarEditItem
    Friend WithEvents repbeiChartType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bsi1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents repbeiShowColumnGrandTotalsInChart As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiChartDataVertical As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiSelecetionOnly As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiShowPointLabels As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiShowColumnTotalsInChar As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiShowRowTotalsInChart As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiShowRowGrandTotalsInChart As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiShowColumnTotalsInChart As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repbeiWindowOptions As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents rpgWindowOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A BarCheckItem keeps its own Checked state, unlike the BarEditItem check boxes above, which
    ''' keep theirs in EditValue.
    ''' </summary>
    Friend WithEvents bciHorizontal As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciVertical As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiShowChart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciOnlyPivot As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciOnlyChart As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciBoth As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonGroup3 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents bciChartDataVertical As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciShowPointLabels As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciShowColumnTotalsInChart As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciShowRowTotalsInChart As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciShowColumnGrandTotalsInChart As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciShowRowGrandTotalsInChart As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonGroup4 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents bciSelecetionOnly As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents rpConditionalFormatting As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpCalculatedFields As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents sccMainView As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents sccCompareView As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' pgcReportCompare is a second PivotGridControl field, declared WithEvents like pgcReport, so
    ''' its events bind to handlers of their own.
    ''' </summary>
    Friend WithEvents pgcReportCompare As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents bciShowCompare As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' An AlertControl shows small pop-up alert windows on the screen.
    ''' </summary>
    Friend WithEvents acReport As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents bbiRegister As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGreek As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' A class-level Dim declares a Private field. Each field starts at its type's default, so
    ''' iIDReport is 0 and the three flags are False until code sets them.
    ''' </summary>
    Dim iIDReport As Integer
    Dim bLayoutChanged As Boolean
    Dim bXmlLoaded As Boolean
    Dim bCompareOpen As Boolean

    ''' <summary>
    ''' sUserMail, sProgKey and sCheckKey start as Nothing. Calling a string member on them before
    ''' they are assigned throws, although a VB "=" comparison treats Nothing as equal to an empty
    ''' string.
    ''' </summary>
    Dim sUserMail As String

    Dim sProgKey As String
    Dim sCheckKey As String


    ''' <summary>
    ''' Rmngr stays Nothing until it is assigned, so calling GetString on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim Rmngr As System.Resources.ResourceManager

#Region "Prop"

#End Region

End Class
