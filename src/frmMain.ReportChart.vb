' Adds a DevExpress chart control field to the main form's shared partial class.
#Region " Imports "

Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Imports DevExpress.XtraCharts

Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid

Imports DevExpress.XtraBars.Ribbon

#End Region

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Designer"

    ''' <summary>
    ''' WithEvents lets form methods handle this chart's events through Handles clauses.
    ''' </summary>
    Private WithEvents ccReport As DevExpress.XtraCharts.ChartControl
#End Region

End Class
