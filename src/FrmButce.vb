Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.ObredexCommunication
Imports ObredexCommon.Obredex.Helper
Imports ObredexCommon.Obredex.FileSystem
Imports ObredexCommon.Obredex.Math

Imports DevExpress.Charts.Native
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Charts.Model
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmButce
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' components stays Nothing until something is assigned to it, so any code that disposes it has
    ''' to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field here is Friend WithEvents, so any method in this class with a Handles clause on
    ''' one of them is bound to whatever object the field holds at that moment, and assigning a new
    ''' object moves those handlers to it.
    ''' </summary>
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each of the seventeen pivot grid fields is held in its own Friend field, so other code in
    ''' the assembly can read or change its settings directly.
    ''' </summary>
    Friend WithEvents PivotGridField1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField3 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField4 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField5 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField6 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField7 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField8 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField9 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField10 As DevExpress.XtraPivotGrid.PivotGridField
    ''' <summary>
    ''' As a WithEvents field, PivotGridControl2 holds Nothing until it is assigned, and Handles
    ''' clauses on its events take effect only once it holds a control.
    ''' </summary>
    Friend WithEvents PivotGridControl2 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PivotGridField11 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField12 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField13 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField14 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField15 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField16 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField17 As DevExpress.XtraPivotGrid.PivotGridField
    ''' <summary>
    ''' GridColumn17 and GridColumn18 are Friend, so code anywhere in the assembly can reach these
    ''' columns, and replacing either field reattaches its Handles-bound methods to the new column.
    ''' </summary>
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn

End Class
