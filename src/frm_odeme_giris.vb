Imports ObredexCommon
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCariForms
Imports ObredexBankaForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Bileşen tasarımcısı tarafından gerekli.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each layout item holds one control in the form's layout grid and draws its caption, so a
    ''' control is moved or hidden through its item, not its own position.
    ''' </summary>
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A label control shows text only and takes no input, so this value can be set by code but
    ''' never typed by the user.
    ''' </summary>
    Friend WithEvents txtgun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Badges are drawn by this manager over their target controls rather than placed on the form,
    ''' so a badge shows only while it is registered with this manager.
    ''' </summary>
    Friend WithEvents AdornerUIManager1 As DevExpress.Utils.VisualEffects.AdornerUIManager
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents BackstageViewTabItem1 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents Badge1 As DevExpress.Utils.VisualEffects.Badge
    ''' <summary>
    ''' Each tab page is a container for its own controls, and only the selected page is shown at a
    ''' time.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbltekrar As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Badge2 As DevExpress.Utils.VisualEffects.Badge
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The grid control only hosts the data; GridView5 draws the rows, and the columns below belong
    ''' to that view, so column settings and row events are reached through GridView5.
    ''' </summary>
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFaturaVade5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A repository item is not a control on the form. It is an editor template that grid columns
    ''' share, so a change to its data source or settings affects every column that uses it.
    ''' </summary>
    Friend WithEvents seckategori As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' A date editor whose value is cleared gives Nothing as its EditValue, so reading the value as
    ''' a date needs a check first.
    ''' </summary>
    Friend WithEvents txttar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Badge3 As DevExpress.Utils.VisualEffects.Badge
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    ''' <summary>
    ''' A button edit raises ButtonClick for its side buttons apart from the events for typed text,
    ''' so a lookup can be started without the text changing.
    ''' </summary>
    Friend WithEvents txtcarkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtcarunvan As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' These items wrap the code and title editors, so hiding an item hides the editor along with
    ''' its caption.
    ''' </summary>
    Friend WithEvents itemcarkod As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemcarunvan As DevExpress.XtraLayout.LayoutControlItem

End Class
