' Declares the controls of a DevExpress ribbon form as fields: grid columns, in-cell editors, a
' separate bar manager with its own detail toolbar, and the layout items that place them. Being
' Friend and WithEvents, these fields let handlers elsewhere in the partial class attach through
' Handles clauses. Two hand-added fields at the end hold a form reference and an integer.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOdemeTopluGiris
	Inherits DevExpress.XtraBars.Ribbon.RibbonForm

	'Windows Form Designer tarafından gerekli
	Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid view columns; a column shows the values of the data field it is bound to.
    ''' </summary>
    Friend WithEvents colFINPLNTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNISLEM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNKATEGORI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNKARTTIPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coFINPLNKARTKODU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNDOVIZKODU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFINPLNDOVIZTURU As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor settings shared by every cell that uses them, rather than one
    ''' editor per cell.
    ''' </summary>
    Friend WithEvents comboDovizKod As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents comboDovizTur As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents comboKartTip As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents secKartKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents secCariKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents lookKategori As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents dateOdeme As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents secIslem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colFINPLNID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A second BarManager, separate from the ribbon, owns the detail toolbar; a
    ''' StandaloneBarDockControl lets a bar sit inside the layout rather than at a form edge.
    ''' </summary>
    Friend WithEvents BarManagerDetay As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDetay As DevExpress.XtraBars.Bar
    Friend WithEvents btnDetayYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetaySatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetaySatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetayDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetayDisardanAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents StandaloneBarDockControl2 As DevExpress.XtraBars.StandaloneBarDockControl
    ''' <summary>
    ''' Layout items wrap controls for the LayoutControl, and the empty space item takes up space no
    ''' control fills.
    ''' </summary>
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' It stays Nothing until the code that creates this form assigns it, so any use must come
    ''' after that assignment.
    ''' </summary>
    Public frm As frm_odeme_giris
    ''' <summary>
    ''' Dim at class level makes this field Private, and it holds 0 until assigned.
    ''' </summary>
    Dim refno As Integer
End Class
