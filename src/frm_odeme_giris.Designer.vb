Partial Class frm_odeme_giris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Dim Columndefinition13 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Columndefinition14 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Rowdefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Columndefinition15 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Columndefinition16 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Rowdefinition15 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition16 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition17 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition18 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition19 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition20 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition21 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition22 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition31 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Columndefinition19 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Columndefinition20 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Columndefinition21 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim Rowdefinition23 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition24 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition25 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition26 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition27 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition28 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition29 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim Rowdefinition30 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim columndefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim columndefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim columndefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim rowdefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.components = New System.ComponentModel.Container()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_odeme_giris))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SnapOptions1 As DevExpress.Utils.Controls.SnapOptions = New DevExpress.Utils.Controls.SnapOptions()
        Me.WindowsUIButtonPanel1 = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.txttopluid = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.colOzkod1_1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod1_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod1_3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod2_1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod2_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod2_3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod3_1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod3_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod3_3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod4_1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod4_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod4_3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod5_1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod5_2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOzkod5_3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.seckategori = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFaturaVade1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btndelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnkayitbil = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnprint = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.txtkategori = New DevExpress.XtraEditors.LookUpEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFaturaVade2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbltekrar = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFaturaVade5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtgun = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFaturaVade3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFaturaVade4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkhsonu = New DevExpress.XtraEditors.CheckEdit()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.txttekrarsayisi = New DevExpress.XtraEditors.TextEdit()
        Me.txttekrartipi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chktekrarla = New DevExpress.XtraEditors.CheckEdit()
        Me.txtodenentutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtodemetarihi = New DevExpress.XtraEditors.TextEdit()
        Me.txtdovtur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtparabirimi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtOzkod1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtOzkod2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtOzkod3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.itemOzkod1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.itemOzkod2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.itemOzkod3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtislemcinsi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txttutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtvadetar = New DevExpress.XtraEditors.DateEdit()
        Me.txtFaturaVadeTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.itemFaturaVadeTarihi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtkarttip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtkartkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtkartunvan = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txttar = New DevExpress.XtraEditors.DateEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpIslemOdeme = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpKartCari = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpOzelKodlar = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.itemcarkod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.itemcarunvan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.AdornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager(Me.components)
        Me.Badge1 = New DevExpress.Utils.VisualEffects.Badge()
        Me.Badge2 = New DevExpress.Utils.VisualEffects.Badge()
        Me.Badge3 = New DevExpress.Utils.VisualEffects.Badge()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.txttopluid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seckategori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkategori.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbltekrar.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkhsonu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttekrarsayisi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttekrartipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chktekrarla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodenentutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodemetarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovtur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvadetar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvadetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaturaVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemFaturaVadeTarihi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIslemOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKartCari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOzelKodlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemcarkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemcarunvan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WindowsUIButtonPanel1
        '
        Me.WindowsUIButtonPanel1.AllowGlyphSkinning = False
        Me.WindowsUIButtonPanel1.BackColor = System.Drawing.Color.Transparent
        Me.WindowsUIButtonPanel1.ButtonInterval = 1
        WindowsUIButtonImageOptions1.Image = CType(resources.GetObject("WindowsUIButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "Hesap Ekstresi İçin Tıklayınız ..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        WindowsUIButtonImageOptions2.Image = CType(resources.GetObject("WindowsUIButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem2.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipTitleItem2.Text = "Aktivite"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.WindowsUIButtonPanel1.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip1, True, False, True, Nothing, 1, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, SuperToolTip2, True, False, True, Nothing, 2, False)})
        Me.WindowsUIButtonPanel1.ContentAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.WindowsUIButtonPanel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WindowsUIButtonPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.WindowsUIButtonPanel1.Location = New System.Drawing.Point(625, 35)
        Me.WindowsUIButtonPanel1.MaximumSize = New System.Drawing.Size(85, 0)
        Me.WindowsUIButtonPanel1.Name = "WindowsUIButtonPanel1"
        Me.WindowsUIButtonPanel1.Size = New System.Drawing.Size(85, 40)
        Me.WindowsUIButtonPanel1.TabIndex = 100008
        Me.WindowsUIButtonPanel1.Text = "WindowsUIButtonPanel1"
        '
        'txttopluid
        '
        Me.txttopluid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txttopluid.EditValue = ""
        Me.txttopluid.EnterMoveNextControl = True
        Me.txttopluid.Location = New System.Drawing.Point(799, 35)
        Me.txttopluid.Name = "txttopluid"
        Me.txttopluid.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txttopluid.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopluid.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 8.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.txttopluid.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.txttopluid.Properties.Appearance.Options.UseBackColor = True
        Me.txttopluid.Properties.Appearance.Options.UseFont = True
        Me.txttopluid.Properties.Appearance.Options.UseForeColor = True
        Me.txttopluid.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopluid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopluid.Properties.ReadOnly = True
        Me.txttopluid.Size = New System.Drawing.Size(102, 22)
        Me.txttopluid.StyleController = Me.LayoutControl1
        Me.txttopluid.TabIndex = 18
        Me.txttopluid.ToolTipTitle = "Toplu Finans Fişi İçin Çift Tıklayınız ..."
        Me.txttopluid.Visible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.LayoutControl1.Controls.Add(Me.txtgun)
        Me.LayoutControl1.Controls.Add(Me.GridControl3)
        Me.LayoutControl1.Controls.Add(Me.GridControl4)
        Me.LayoutControl1.Controls.Add(Me.chkhsonu)
        Me.LayoutControl1.Controls.Add(Me.txtid)
        Me.LayoutControl1.Controls.Add(Me.txttopluid)
        Me.LayoutControl1.Controls.Add(Me.txttekrarsayisi)
        Me.LayoutControl1.Controls.Add(Me.txttekrartipi)
        Me.LayoutControl1.Controls.Add(Me.chktekrarla)
        Me.LayoutControl1.Controls.Add(Me.WindowsUIButtonPanel1)
        Me.LayoutControl1.Controls.Add(Me.txtodenentutar)
        Me.LayoutControl1.Controls.Add(Me.txtodemetarihi)
        Me.LayoutControl1.Controls.Add(Me.txtdovtur)
        Me.LayoutControl1.Controls.Add(Me.txtparabirimi)
        Me.LayoutControl1.Controls.Add(Me.txtaciklama)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod1)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod2)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod3)
        Me.LayoutControl1.Controls.Add(Me.txtislemcinsi)
        Me.LayoutControl1.Controls.Add(Me.txttutar)
        Me.LayoutControl1.Controls.Add(Me.txtkategori)
        Me.LayoutControl1.Controls.Add(Me.txtvadetar)
        Me.LayoutControl1.Controls.Add(Me.txtFaturaVadeTarihi)
        Me.LayoutControl1.Controls.Add(Me.txtkarttip)
        Me.LayoutControl1.Controls.Add(Me.txtkartkod)
        Me.LayoutControl1.Controls.Add(Me.txtkartunvan)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.txttar)
        Me.LayoutControl1.Controls.Add(Me.txtcarkod)
        Me.LayoutControl1.Controls.Add(Me.txtcarunvan)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1460, 529)
        Me.LayoutControl1.TabIndex = 100009
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 330)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1004, 194)
        Me.XtraTabControl1.TabIndex = 100010
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.tbltekrar})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1002, 170)
        Me.XtraTabPage1.Text = "Karta Ait Bekleyen Tahsilatlar"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.seckategori})
        Me.GridControl1.Size = New System.Drawing.Size(1002, 170)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 35
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.colFaturaVade1, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20})
        '
        'colOzkod1_1
        '
        Me.colOzkod1_1.Name = "colOzkod1_1"
        Me.colOzkod1_1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod1_1.Caption = "Özel Kod 1"
        Me.colOzkod1_1.Visible = True
        Me.colOzkod1_1.VisibleIndex = 7
        Me.colOzkod1_1.Width = 110
        '
        'colOzkod1_2
        '
        Me.colOzkod1_2.Name = "colOzkod1_2"
        Me.colOzkod1_2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod1_2.Caption = "Özel Kod 2"
        Me.colOzkod1_2.Visible = True
        Me.colOzkod1_2.VisibleIndex = 8
        Me.colOzkod1_2.Width = 110
        '
        'colOzkod1_3
        '
        Me.colOzkod1_3.Name = "colOzkod1_3"
        Me.colOzkod1_3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod1_3.Caption = "Özel Kod 3"
        Me.colOzkod1_3.Visible = True
        Me.colOzkod1_3.VisibleIndex = 9
        Me.colOzkod1_3.Width = 110
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colOzkod1_1, colOzkod1_2, colOzkod1_3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = True
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Tahsilat Şekli"
        Me.GridColumn15.ColumnEdit = Me.seckategori
        Me.GridColumn15.FieldName = "FINPLNKATEGORI"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 0
        Me.GridColumn15.Width = 102
        '
        'seckategori
        '
        Me.seckategori.AutoHeight = False
        Me.seckategori.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seckategori.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "Name5"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Name6")})
        Me.seckategori.Name = "seckategori"
        '
        'colFaturaVade1
        '
        Me.colFaturaVade1.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVade1.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVade1.Name = "colFaturaVade1"
        Me.colFaturaVade1.OptionsColumn.AllowEdit = False
        Me.colFaturaVade1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVade1.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVade1.Width = 118
        Me.colFaturaVade1.Visible = True
        Me.colFaturaVade1.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Vade Tarihi"
        Me.GridColumn16.DisplayFormat.FormatString = "d"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn16.FieldName = "FINPLNVADETAR"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 1
        Me.GridColumn16.Width = 111
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Açıklama"
        Me.GridColumn17.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Planlanan Tutar"
        Me.GridColumn18.DisplayFormat.FormatString = "n2"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "FINPLNTUTAR"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 4
        Me.GridColumn18.Width = 82
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Döviz Kodu"
        Me.GridColumn19.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 5
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Döviz Türü"
        Me.GridColumn20.FieldName = "FINPLNDOVIZTURU"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Width = 97
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Controller = Me.BarAndDockingController1
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.btndelete, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarSubItem1, Me.btnkayitbil, Me.BarButtonItem7, Me.BarButtonItem8, Me.btnprint, Me.BarButtonItem9, Me.BarButtonItem3, Me.BarButtonItem6, Me.BarButtonItem11})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 19
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsPageCategories.ShowCaptions = False
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1460, 142)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesRibbon.ScaleGalleryItems = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kaydet && Yeni"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btndelete
        '
        Me.btndelete.Caption = "Sil"
        Me.btndelete.Id = 3
        Me.btndelete.ImageOptions.Image = CType(resources.GetObject("btndelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btndelete.ImageOptions.LargeImage = CType(resources.GetObject("btndelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btndelete.Name = "btndelete"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Plan Listesi"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kapat"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Detay"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.btnkayitbil, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Yeni Tahsilat/Ödeme Şekli"
        Me.BarButtonItem7.Id = 8
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnkayitbil
        '
        Me.btnkayitbil.Caption = "Kayıt Bilgisi"
        Me.btnkayitbil.Id = 7
        Me.btnkayitbil.Name = "btnkayitbil"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Yeni Plan"
        Me.BarButtonItem8.Id = 9
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'btnprint
        '
        Me.btnprint.Caption = "Yazdır"
        Me.btnprint.Id = 10
        Me.btnprint.ImageOptions.Image = CType(resources.GetObject("btnprint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnprint.ImageOptions.LargeImage = CType(resources.GetObject("btnprint.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnprint.Name = "btnprint"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Yeni Tahsilat/Ödeme Şekli"
        Me.BarButtonItem9.Id = 11
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Farklı Kaydet"
        Me.BarButtonItem3.Id = 14
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Bütçe"
        Me.BarButtonItem6.Id = 16
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Yeni Toplu Plan"
        Me.BarButtonItem11.Id = 17
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btndelete, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnprint, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem5, True)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        '
        'txtkategori
        '
        Me.txtkategori.EnterMoveNextControl = True
        Me.txtkategori.Location = New System.Drawing.Point(140, 59)
        Me.txtkategori.Name = "txtkategori"
        Me.txtkategori.MaximumSize = New System.Drawing.Size(170, 0)
        Me.RibbonControl1.SetPopupContextMenu(Me.txtkategori, Me.PopupMenu1)
        Me.txtkategori.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkategori.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "PLANKATID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Kategori Adı")})
        Me.txtkategori.Properties.NullText = ""
        Me.txtkategori.Properties.PopupSizeable = False
        Me.txtkategori.Size = New System.Drawing.Size(162, 22)
        Me.txtkategori.StyleController = Me.LayoutControl1
        Me.txtkategori.TabIndex = 2
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.BarButtonItem9)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1002, 170)
        Me.XtraTabPage2.Text = "Karta Ait Bekleyen Ödemeler"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.RibbonControl1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(1002, 170)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn21, Me.GridColumn22, Me.colFaturaVade2, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26})
        '
        'colOzkod2_1
        '
        Me.colOzkod2_1.Name = "colOzkod2_1"
        Me.colOzkod2_1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod2_1.Caption = "Özel Kod 1"
        Me.colOzkod2_1.Visible = True
        Me.colOzkod2_1.VisibleIndex = 7
        Me.colOzkod2_1.Width = 110
        '
        'colOzkod2_2
        '
        Me.colOzkod2_2.Name = "colOzkod2_2"
        Me.colOzkod2_2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod2_2.Caption = "Özel Kod 2"
        Me.colOzkod2_2.Visible = True
        Me.colOzkod2_2.VisibleIndex = 8
        Me.colOzkod2_2.Width = 110
        '
        'colOzkod2_3
        '
        Me.colOzkod2_3.Name = "colOzkod2_3"
        Me.colOzkod2_3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod2_3.Caption = "Özel Kod 3"
        Me.colOzkod2_3.Visible = True
        Me.colOzkod2_3.VisibleIndex = 9
        Me.colOzkod2_3.Width = 110
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colOzkod2_1, colOzkod2_2, colOzkod2_3})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = True
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Tahsilat Şekli"
        Me.GridColumn21.FieldName = "FINPLNKATEGORI"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 0
        Me.GridColumn21.Width = 102
        '
        'colFaturaVade2
        '
        Me.colFaturaVade2.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVade2.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVade2.Name = "colFaturaVade2"
        Me.colFaturaVade2.OptionsColumn.AllowEdit = False
        Me.colFaturaVade2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVade2.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVade2.Width = 118
        Me.colFaturaVade2.Visible = True
        Me.colFaturaVade2.VisibleIndex = 2
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Vade Tarihi"
        Me.GridColumn22.DisplayFormat.FormatString = "d"
        Me.GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn22.FieldName = "FINPLNVADETAR"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 1
        Me.GridColumn22.Width = 111
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Açıklama"
        Me.GridColumn23.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 3
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Planlanan Tutar"
        Me.GridColumn24.DisplayFormat.FormatString = "n2"
        Me.GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn24.FieldName = "FINPLNTUTAR"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 4
        Me.GridColumn24.Width = 82
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Döviz Kodu"
        Me.GridColumn25.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 5
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Döviz Türü"
        Me.GridColumn26.FieldName = "FINPLNDOVIZTURU"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Width = 97
        '
        'tbltekrar
        '
        Me.tbltekrar.Controls.Add(Me.GridControl5)
        Me.tbltekrar.Name = "tbltekrar"
        Me.tbltekrar.Size = New System.Drawing.Size(1002, 170)
        Me.tbltekrar.Text = "Tekrarlama Bilgileri"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.RibbonControl1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1002, 170)
        Me.GridControl5.TabIndex = 2
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView5.ColumnPanelRowHeight = 35
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.colFaturaVade5, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        '
        'colOzkod5_1
        '
        Me.colOzkod5_1.Name = "colOzkod5_1"
        Me.colOzkod5_1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod5_1.Caption = "Özel Kod 1"
        Me.colOzkod5_1.Visible = True
        Me.colOzkod5_1.VisibleIndex = 8
        Me.colOzkod5_1.Width = 110
        '
        'colOzkod5_2
        '
        Me.colOzkod5_2.Name = "colOzkod5_2"
        Me.colOzkod5_2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod5_2.Caption = "Özel Kod 2"
        Me.colOzkod5_2.Visible = True
        Me.colOzkod5_2.VisibleIndex = 9
        Me.colOzkod5_2.Width = 110
        '
        'colOzkod5_3
        '
        Me.colOzkod5_3.Name = "colOzkod5_3"
        Me.colOzkod5_3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod5_3.Caption = "Özel Kod 3"
        Me.colOzkod5_3.Visible = True
        Me.colOzkod5_3.VisibleIndex = 10
        Me.colOzkod5_3.Width = 110
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colOzkod5_1, colOzkod5_2, colOzkod5_3})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsView.ColumnAutoWidth = True
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ödeme/Tahsilat Şekli"
        Me.GridColumn1.FieldName = "FINPLNKATEGORI"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 102
        '
        'colFaturaVade5
        '
        Me.colFaturaVade5.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVade5.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVade5.Name = "colFaturaVade5"
        Me.colFaturaVade5.OptionsColumn.AllowEdit = False
        Me.colFaturaVade5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVade5.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVade5.Width = 118
        Me.colFaturaVade5.Visible = True
        Me.colFaturaVade5.VisibleIndex = 3
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Vade Tarihi"
        Me.GridColumn2.DisplayFormat.FormatString = "d"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "FINPLNVADETAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 111
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Açıklama"
        Me.GridColumn3.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Planlanan Tutar"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "FINPLNTUTAR"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 5
        Me.GridColumn4.Width = 82
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Döviz Kodu"
        Me.GridColumn5.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 6
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Döviz Türü"
        Me.GridColumn6.FieldName = "FINPLNDOVIZTURU"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Width = 97
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "İşlem Cinsi"
        Me.GridColumn7.FieldName = "FINPLNISLEM"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        '
        'txtgun
        '
        Me.txtgun.Appearance.Options.UseTextOptions = True
        Me.txtgun.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtgun.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.txtgun.Location = New System.Drawing.Point(306, 135)
        Me.txtgun.Name = "txtgun"
        Me.txtgun.Size = New System.Drawing.Size(315, 13)
        Me.txtgun.StyleController = Me.LayoutControl1
        Me.txtgun.TabIndex = 19
        Me.txtgun.Visible = False
        '
        'GridControl3
        '
        Me.GridControl3.Location = New System.Drawing.Point(1025, 39)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.RibbonControl1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(418, 473)
        Me.GridControl3.TabIndex = 22
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn27, Me.GridColumn28, Me.colFaturaVade3, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        '
        'colOzkod3_1
        '
        Me.colOzkod3_1.Name = "colOzkod3_1"
        Me.colOzkod3_1.MinWidth = 90
        Me.colOzkod3_1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod3_1.Caption = "Özel Kod 1"
        Me.colOzkod3_1.Visible = True
        Me.colOzkod3_1.VisibleIndex = 7
        Me.colOzkod3_1.Width = 110
        '
        'colOzkod3_2
        '
        Me.colOzkod3_2.Name = "colOzkod3_2"
        Me.colOzkod3_2.MinWidth = 90
        Me.colOzkod3_2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod3_2.Caption = "Özel Kod 2"
        Me.colOzkod3_2.Visible = True
        Me.colOzkod3_2.VisibleIndex = 8
        Me.colOzkod3_2.Width = 110
        '
        'colOzkod3_3
        '
        Me.colOzkod3_3.Name = "colOzkod3_3"
        Me.colOzkod3_3.MinWidth = 90
        Me.colOzkod3_3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod3_3.Caption = "Özel Kod 3"
        Me.colOzkod3_3.Visible = True
        Me.colOzkod3_3.VisibleIndex = 9
        Me.colOzkod3_3.Width = 110
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colOzkod3_1, colOzkod3_2, colOzkod3_3})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Tahsilat Şekli"
        Me.GridColumn27.FieldName = "FINPLNKATEGORI"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.MinWidth = 90
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 102
        '
        'colFaturaVade3
        '
        Me.colFaturaVade3.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVade3.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVade3.Name = "colFaturaVade3"
        Me.colFaturaVade3.OptionsColumn.AllowEdit = False
        Me.colFaturaVade3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVade3.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVade3.Width = 118
        Me.colFaturaVade3.Visible = True
        Me.colFaturaVade3.VisibleIndex = 2
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Tahsilat Tarihi"
        Me.GridColumn28.DisplayFormat.FormatString = "d"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn28.FieldName = "FINPLNVADETAR"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.MinWidth = 90
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        Me.GridColumn28.Width = 106
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Açıklama"
        Me.GridColumn29.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.MinWidth = 90
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 3
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Planlanan Tutar"
        Me.GridColumn30.DisplayFormat.FormatString = "n2"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "FINPLNTUTAR"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.MinWidth = 90
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 4
        Me.GridColumn30.Width = 82
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Döviz Kodu"
        Me.GridColumn31.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.MinWidth = 90
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 5
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Döviz Türü"
        Me.GridColumn32.FieldName = "FINPLNDOVIZTURU"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.MinWidth = 90
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 6
        Me.GridColumn32.Width = 97
        '
        'GridControl4
        '
        Me.GridControl4.Location = New System.Drawing.Point(1025, 39)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.MenuManager = Me.RibbonControl1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(418, 473)
        Me.GridControl4.TabIndex = 21
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView4.ColumnPanelRowHeight = 35
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn33, Me.GridColumn34, Me.colFaturaVade4, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38})
        '
        'colOzkod4_1
        '
        Me.colOzkod4_1.Name = "colOzkod4_1"
        Me.colOzkod4_1.MinWidth = 90
        Me.colOzkod4_1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod4_1.Caption = "Özel Kod 1"
        Me.colOzkod4_1.Visible = True
        Me.colOzkod4_1.VisibleIndex = 7
        Me.colOzkod4_1.Width = 110
        '
        'colOzkod4_2
        '
        Me.colOzkod4_2.Name = "colOzkod4_2"
        Me.colOzkod4_2.MinWidth = 90
        Me.colOzkod4_2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod4_2.Caption = "Özel Kod 2"
        Me.colOzkod4_2.Visible = True
        Me.colOzkod4_2.VisibleIndex = 8
        Me.colOzkod4_2.Width = 110
        '
        'colOzkod4_3
        '
        Me.colOzkod4_3.Name = "colOzkod4_3"
        Me.colOzkod4_3.MinWidth = 90
        Me.colOzkod4_3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod4_3.Caption = "Özel Kod 3"
        Me.colOzkod4_3.Visible = True
        Me.colOzkod4_3.VisibleIndex = 9
        Me.colOzkod4_3.Width = 110
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colOzkod4_1, colOzkod4_2, colOzkod4_3})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        Me.GridView4.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Ödeme Şekli"
        Me.GridColumn33.FieldName = "FINPLNKATEGORI"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.MinWidth = 90
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 0
        Me.GridColumn33.Width = 102
        '
        'colFaturaVade4
        '
        Me.colFaturaVade4.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVade4.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVade4.Name = "colFaturaVade4"
        Me.colFaturaVade4.OptionsColumn.AllowEdit = False
        Me.colFaturaVade4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVade4.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVade4.Width = 118
        Me.colFaturaVade4.Visible = True
        Me.colFaturaVade4.VisibleIndex = 2
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Ödeme Tarihi"
        Me.GridColumn34.DisplayFormat.FormatString = "d"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn34.FieldName = "FINPLNVADETAR"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.MinWidth = 90
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 1
        Me.GridColumn34.Width = 111
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Açıklama"
        Me.GridColumn35.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.MinWidth = 90
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 3
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Planlanan Tutar"
        Me.GridColumn36.DisplayFormat.FormatString = "n2"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "FINPLNTUTAR"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.MinWidth = 90
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 4
        Me.GridColumn36.Width = 82
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Döviz Kodu"
        Me.GridColumn37.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.MinWidth = 90
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 5
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Döviz Türü"
        Me.GridColumn38.FieldName = "FINPLNDOVIZTURU"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.MinWidth = 90
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 6
        Me.GridColumn38.Width = 97
        '
        'chkhsonu
        '
        Me.chkhsonu.EnterMoveNextControl = True
        Me.chkhsonu.Location = New System.Drawing.Point(702, 320)
        Me.chkhsonu.Name = "chkhsonu"
        Me.chkhsonu.Properties.Caption = "Hafta Sonunu Dahil Et"
        Me.chkhsonu.Size = New System.Drawing.Size(175, 20)
        Me.chkhsonu.StyleController = Me.LayoutControl1
        Me.chkhsonu.TabIndex = 16
        Me.chkhsonu.Visible = False
        '
        'txtid
        '
        Me.txtid.EnterMoveNextControl = True
        Me.txtid.Location = New System.Drawing.Point(799, 10)
        Me.txtid.MenuManager = Me.RibbonControl1
        Me.txtid.Name = "txtid"
        Me.txtid.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtid.Properties.Appearance.Options.UseTextOptions = True
        Me.txtid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtid.Properties.ReadOnly = True
        Me.txtid.Size = New System.Drawing.Size(102, 22)
        Me.txtid.StyleController = Me.LayoutControl1
        Me.txtid.TabIndex = 17
        Me.txtid.Visible = False
        '
        'txttekrarsayisi
        '
        Me.txttekrarsayisi.EnterMoveNextControl = True
        Me.txttekrarsayisi.Location = New System.Drawing.Point(797, 296)
        Me.txttekrarsayisi.Name = "txttekrarsayisi"
        Me.txttekrarsayisi.Size = New System.Drawing.Size(80, 22)
        Me.txttekrarsayisi.StyleController = Me.LayoutControl1
        Me.txttekrarsayisi.TabIndex = 15
        Me.txttekrarsayisi.Visible = False
        '
        'txttekrartipi
        '
        Me.txttekrartipi.EditValue = "Aylık"
        Me.txttekrartipi.EnterMoveNextControl = True
        Me.txttekrartipi.Location = New System.Drawing.Point(702, 296)
        Me.txttekrartipi.Name = "txttekrartipi"
        Me.txttekrartipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttekrartipi.Properties.Items.AddRange(New Object() {"Günlük", "Haftalık", "Aylık"})
        Me.txttekrartipi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txttekrartipi.Size = New System.Drawing.Size(91, 22)
        Me.txttekrartipi.StyleController = Me.LayoutControl1
        Me.txttekrartipi.TabIndex = 14
        Me.txttekrartipi.Visible = False
        '
        'chktekrarla
        '
        Me.chktekrarla.EnterMoveNextControl = True
        Me.chktekrarla.Location = New System.Drawing.Point(702, 273)
        Me.chktekrarla.Name = "chktekrarla"
        Me.chktekrarla.Properties.Caption = "Tekrarla"
        Me.chktekrarla.Size = New System.Drawing.Size(175, 20)
        Me.chktekrarla.StyleController = Me.LayoutControl1
        Me.chktekrarla.TabIndex = 13
        '
        'txtodenentutar
        '
        Me.txtodenentutar.EditValue = "0,00"
        Me.txtodenentutar.EnterMoveNextControl = True
        Me.txtodenentutar.Location = New System.Drawing.Point(306, 299)
        Me.txtodenentutar.Name = "txtodenentutar"
        Me.txtodenentutar.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtodenentutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtodenentutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtodenentutar.Properties.EditFormat.FormatString = "n2"
        Me.txtodenentutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtodenentutar.Properties.Mask.EditMask = "n2"
        Me.txtodenentutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtodenentutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtodenentutar.Properties.NullText = "0,00"
        Me.txtodenentutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtodenentutar.Size = New System.Drawing.Size(233, 22)
        Me.txtodenentutar.StyleController = Me.LayoutControl1
        Me.txtodenentutar.TabIndex = 12
        '
        'txtodemetarihi
        '
        Me.txtodemetarihi.EditValue = ""
        Me.txtodemetarihi.EnterMoveNextControl = True
        Me.txtodemetarihi.Location = New System.Drawing.Point(140, 299)
        Me.txtodemetarihi.Name = "txtodemetarihi"
        Me.txtodemetarihi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtodemetarihi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtodemetarihi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtodemetarihi.Properties.DisplayFormat.FormatString = "d"
        Me.txtodemetarihi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtodemetarihi.Properties.EditFormat.FormatString = "d"
        Me.txtodemetarihi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtodemetarihi.Properties.Mask.EditMask = "d"
        Me.txtodemetarihi.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.txtodemetarihi.Size = New System.Drawing.Size(162, 22)
        Me.txtodemetarihi.StyleController = Me.LayoutControl1
        Me.txtodemetarihi.TabIndex = 11
        '
        'txtdovtur
        '
        Me.txtdovtur.EnterMoveNextControl = True
        Me.txtdovtur.Location = New System.Drawing.Point(412, 273)
        Me.txtdovtur.Name = "txtdovtur"
        Me.txtdovtur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtdovtur.Properties.Items.AddRange(New Object() {"", "MBNKALS", "MBNKSAT", "MBNKEALS", "MBNKESAT"})
        Me.txtdovtur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdovtur.Size = New System.Drawing.Size(127, 22)
        Me.txtdovtur.StyleController = Me.LayoutControl1
        Me.txtdovtur.TabIndex = 10
        Me.txtdovtur.Visible = False
        '
        'txtparabirimi
        '
        Me.txtparabirimi.EditValue = "TL"
        Me.txtparabirimi.EnterMoveNextControl = True
        Me.txtparabirimi.Location = New System.Drawing.Point(306, 273)
        Me.txtparabirimi.Name = "txtparabirimi"
        Me.txtparabirimi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtparabirimi.Properties.Items.AddRange(New Object() {"TL", "USD", "EURO"})
        Me.txtparabirimi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtparabirimi.Size = New System.Drawing.Size(102, 22)
        Me.txtparabirimi.StyleController = Me.LayoutControl1
        Me.txtparabirimi.TabIndex = 9
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(140, 159)
        Me.txtaciklama.MenuManager = Me.RibbonControl1
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtaciklama.Size = New System.Drawing.Size(613, 110)
        Me.txtaciklama.StyleController = Me.LayoutControl1
        Me.txtaciklama.TabIndex = 7
        '
        'txtOzkod1
        '
        Me.txtOzkod1.Location = New System.Drawing.Point(879, 172)
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod1.Size = New System.Drawing.Size(144, 22)
        Me.txtOzkod1.StyleController = Me.LayoutControl1
        Me.txtOzkod1.EnterMoveNextControl = True
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itemOzkod1.Control = Me.txtOzkod1
        Me.itemOzkod1.Name = "itemOzkod1"
        Me.itemOzkod1.OptionsTableLayoutItem.RowSpan = 1
        Me.itemOzkod1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod1.TextToControlDistance = 6
        Me.itemOzkod1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemOzkod1.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod1.OptionsTableLayoutItem.ColumnIndex = 0
        Me.itemOzkod1.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod1.Location = New System.Drawing.Point(747, 149)
        Me.itemOzkod1.Size = New System.Drawing.Size(148, 38)
        Me.itemOzkod1.Text = "Özel Kod 1"
        Me.itemOzkod1.TextLocation = DevExpress.Utils.Locations.Right
        Me.itemOzkod1.TextSize = New System.Drawing.Size(112, 13)
        '
        'txtOzkod2
        '
        Me.txtOzkod2.Location = New System.Drawing.Point(879, 210)
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod2.Size = New System.Drawing.Size(144, 22)
        Me.txtOzkod2.StyleController = Me.LayoutControl1
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itemOzkod2.Control = Me.txtOzkod2
        Me.itemOzkod2.Name = "itemOzkod2"
        Me.itemOzkod2.OptionsTableLayoutItem.RowSpan = 1
        Me.itemOzkod2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod2.TextToControlDistance = 6
        Me.itemOzkod2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemOzkod2.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.itemOzkod2.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod2.Location = New System.Drawing.Point(747, 187)
        Me.itemOzkod2.Size = New System.Drawing.Size(148, 38)
        Me.itemOzkod2.Text = "Özel Kod 2"
        Me.itemOzkod2.TextLocation = DevExpress.Utils.Locations.Right
        Me.itemOzkod2.TextSize = New System.Drawing.Size(112, 13)
        '
        'txtOzkod3
        '
        Me.txtOzkod3.Location = New System.Drawing.Point(879, 248)
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod3.Size = New System.Drawing.Size(144, 22)
        Me.txtOzkod3.StyleController = Me.LayoutControl1
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itemOzkod3.Control = Me.txtOzkod3
        Me.itemOzkod3.Name = "itemOzkod3"
        Me.itemOzkod3.OptionsTableLayoutItem.RowSpan = 1
        Me.itemOzkod3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod3.TextToControlDistance = 6
        Me.itemOzkod3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemOzkod3.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod3.OptionsTableLayoutItem.ColumnIndex = 2
        Me.itemOzkod3.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod3.Location = New System.Drawing.Point(747, 225)
        Me.itemOzkod3.Size = New System.Drawing.Size(148, 38)
        Me.itemOzkod3.Text = "Özel Kod 3"
        Me.itemOzkod3.TextLocation = DevExpress.Utils.Locations.Right
        Me.itemOzkod3.TextSize = New System.Drawing.Size(112, 13)
        '
        'txtislemcinsi
        '
        Me.txtislemcinsi.EditValue = "Ödeme"
        Me.txtislemcinsi.EnterMoveNextControl = True
        Me.txtislemcinsi.Location = New System.Drawing.Point(140, 35)
        Me.txtislemcinsi.Name = "txtislemcinsi"
        Me.txtislemcinsi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtislemcinsi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtislemcinsi.Properties.Items.AddRange(New Object() {"Ödeme", "Tahsilat"})
        Me.txtislemcinsi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtislemcinsi.Size = New System.Drawing.Size(162, 22)
        Me.txtislemcinsi.StyleController = Me.LayoutControl1
        Me.txtislemcinsi.TabIndex = 1
        '
        'txttutar
        '
        Me.txttutar.EditValue = "0,00"
        Me.txttutar.EnterMoveNextControl = True
        Me.txttutar.Location = New System.Drawing.Point(140, 273)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txttutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txttutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.EditFormat.FormatString = "n2"
        Me.txttutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.Mask.EditMask = "n2"
        Me.txttutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttutar.Properties.NullText = "0,00"
        Me.txttutar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttutar.Size = New System.Drawing.Size(162, 22)
        Me.txttutar.StyleController = Me.LayoutControl1
        Me.txttutar.TabIndex = 8
        '
        'txtvadetar
        '
        Me.txtvadetar.EditValue = Nothing
        Me.txtvadetar.EnterMoveNextControl = True
        Me.txtvadetar.Location = New System.Drawing.Point(140, 135)
        Me.txtvadetar.Name = "txtvadetar"
        Me.txtvadetar.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtvadetar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtvadetar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtvadetar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtvadetar.Properties.Mask.EditMask = "D"
        Me.txtvadetar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtvadetar.Size = New System.Drawing.Size(162, 22)
        Me.txtvadetar.StyleController = Me.LayoutControl1
        Me.txtvadetar.TabIndex = 3
        '
        'txtFaturaVadeTarihi
        '
        Me.txtFaturaVadeTarihi.EnterMoveNextControl = True
        Me.txtFaturaVadeTarihi.Name = "txtFaturaVadeTarihi"
        Me.txtFaturaVadeTarihi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtFaturaVadeTarihi.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        Me.txtFaturaVadeTarihi.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.txtFaturaVadeTarihi.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFaturaVadeTarihi.StyleController = Me.LayoutControl1
        Me.itemFaturaVadeTarihi.Control = Me.txtFaturaVadeTarihi
        Me.itemFaturaVadeTarihi.Name = "itemFaturaVadeTarihi"
        Me.itemFaturaVadeTarihi.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemFaturaVadeTarihi.OptionsTableLayoutItem.ColumnSpan = 2
        Me.itemFaturaVadeTarihi.OptionsTableLayoutItem.RowIndex = 4
        Me.itemFaturaVadeTarihi.Text = "Fatura Vade Tarihi"
        Me.itemFaturaVadeTarihi.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemFaturaVadeTarihi.TextSize = New System.Drawing.Size(112, 13)
        Me.itemFaturaVadeTarihi.TextToControlDistance = 6
        '
        'txtkarttip
        '
        Me.txtkarttip.EditValue = "Cari"
        Me.txtkarttip.EnterMoveNextControl = True
        Me.txtkarttip.Location = New System.Drawing.Point(371, 10)
        Me.txtkarttip.Name = "txtkarttip"
        Me.txtkarttip.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtkarttip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkarttip.Properties.Items.AddRange(New Object() {"Cari", "Kasa", "Banka"})
        Me.txtkarttip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtkarttip.Size = New System.Drawing.Size(140, 22)
        Me.txtkarttip.StyleController = Me.LayoutControl1
        Me.txtkarttip.TabIndex = 4
        '
        'txtkartkod
        '
        Me.txtkartkod.EnterMoveNextControl = True
        Me.txtkartkod.Location = New System.Drawing.Point(371, 35)
        Me.txtkartkod.Name = "txtkartkod"
        Me.txtkartkod.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtkartkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", 20, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkartkod.Properties.MaxLength = 40
        Me.txtkartkod.Size = New System.Drawing.Size(140, 22)
        Me.txtkartkod.StyleController = Me.LayoutControl1
        Me.txtkartkod.TabIndex = 5
        '
        'txtkartunvan
        '
        Me.txtkartunvan.EnterMoveNextControl = True
        Me.txtkartunvan.Location = New System.Drawing.Point(371, 59)
        Me.txtkartunvan.Name = "txtkartunvan"
        Me.txtkartunvan.MaximumSize = New System.Drawing.Size(430, 0)
        Me.txtkartunvan.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtkartunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtkartunvan.Properties.MaxLength = 80
        Me.txtkartunvan.Properties.ReadOnly = True
        Me.txtkartunvan.Size = New System.Drawing.Size(250, 22)
        Me.txtkartunvan.StyleController = Me.LayoutControl1
        Me.txtkartunvan.TabIndex = 6
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.EnterMoveNextControl = True
        Me.PictureEdit1.Location = New System.Drawing.Point(515, 10)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Size = New System.Drawing.Size(29, 21)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 100009
        '
        'txttar
        '
        Me.txttar.EditValue = Nothing
        Me.txttar.Location = New System.Drawing.Point(140, 10)
        Me.txttar.Name = "txttar"
        Me.txttar.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txttar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txttar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttar.Size = New System.Drawing.Size(162, 22)
        Me.txttar.StyleController = Me.LayoutControl1
        Me.txttar.TabIndex = 0
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(436, 83)
        Me.txtcarkod.MenuManager = Me.RibbonControl1
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtcarkod.Size = New System.Drawing.Size(185, 22)
        Me.txtcarkod.StyleController = Me.LayoutControl1
        Me.txtcarkod.TabIndex = 100011
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(436, 109)
        Me.txtcarunvan.MenuManager = Me.RibbonControl1
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.MaximumSize = New System.Drawing.Size(430, 0)
        Me.txtcarunvan.Size = New System.Drawing.Size(185, 22)
        Me.txtcarunvan.StyleController = Me.LayoutControl1
        Me.txtcarunvan.TabIndex = 100012
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.TabbedControlGroup2, Me.LayoutControlItem28})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1460, 529)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpIslemOdeme, Me.grpKartCari, Me.grpOzelKodlar, Me.LayoutControlItem5, Me.LayoutControlGroup2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Columndefinition13.SizeType = System.Windows.Forms.SizeType.Absolute
        Columndefinition13.Width = 300.0R
        Columndefinition14.SizeType = System.Windows.Forms.SizeType.Percent
        Columndefinition14.Width = 100.0R
        Rowdefinition9.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition9.Height = 286.0R
        Rowdefinition10.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition10.Height = 80.0R
        Rowdefinition11.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition11.Height = 76.0R
        Me.LayoutControlGroup3.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup3.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {Columndefinition13, Columndefinition14})
        Me.LayoutControlGroup3.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {Rowdefinition9, Rowdefinition10, Rowdefinition11})
        Columndefinition15.SizeType = System.Windows.Forms.SizeType.Absolute
        Columndefinition15.Width = 200.0R
        Columndefinition16.SizeType = System.Windows.Forms.SizeType.Percent
        Columndefinition16.Width = 100.0R
        Rowdefinition15.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition15.Height = 28.0R
        Rowdefinition16.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition16.Height = 28.0R
        Rowdefinition17.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition17.Height = 28.0R
        Rowdefinition18.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition18.Height = 28.0R
        Rowdefinition19.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition19.Height = 28.0R
        Rowdefinition20.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition20.Height = 28.0R
        Rowdefinition21.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition21.Height = 28.0R
        Rowdefinition22.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition22.Height = 28.0R
        Rowdefinition31.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition31.Height = 28.0R
        Me.grpIslemOdeme.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpIslemOdeme.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {Columndefinition15, Columndefinition16})
        Me.grpIslemOdeme.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {Rowdefinition15, Rowdefinition16, Rowdefinition17, Rowdefinition18, Rowdefinition19, Rowdefinition20, Rowdefinition21, Rowdefinition22, Rowdefinition31})
        Columndefinition19.SizeType = System.Windows.Forms.SizeType.Absolute
        Columndefinition19.Width = 280.0R
        Columndefinition20.SizeType = System.Windows.Forms.SizeType.Absolute
        Columndefinition20.Width = 32.0R
        Columndefinition21.SizeType = System.Windows.Forms.SizeType.Percent
        Columndefinition21.Width = 100.0R
        Rowdefinition23.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition23.Height = 28.0R
        Rowdefinition24.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition24.Height = 28.0R
        Rowdefinition25.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition25.Height = 28.0R
        Rowdefinition26.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition26.Height = 28.0R
        Rowdefinition27.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition27.Height = 28.0R
        Rowdefinition28.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition28.Height = 28.0R
        Rowdefinition29.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition29.Height = 28.0R
        Rowdefinition30.SizeType = System.Windows.Forms.SizeType.Absolute
        Rowdefinition30.Height = 28.0R
        Me.grpKartCari.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpKartCari.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {Columndefinition19, Columndefinition20, Columndefinition21})
        Me.grpKartCari.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {Rowdefinition23, Rowdefinition24, Rowdefinition25, Rowdefinition26, Rowdefinition27, Rowdefinition28, Rowdefinition29, Rowdefinition30})
        columndefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        columndefinition1.Width = 200.0R
        columndefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        columndefinition2.Width = 200.0R
        columndefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        columndefinition3.Width = 100.0R
        rowdefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        rowdefinition1.Height = 40.0R
        Me.grpOzelKodlar.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpOzelKodlar.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {columndefinition1, columndefinition2, columndefinition3})
        Me.grpOzelKodlar.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {rowdefinition1})
        Me.grpIslemOdeme.Name = "grpIslemOdeme"
        Me.grpIslemOdeme.Text = "İşlem ve Ödeme"
        Me.grpIslemOdeme.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpIslemOdeme.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.itemFaturaVadeTarihi, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem15, Me.LayoutControlItem18})
        Me.grpIslemOdeme.OptionsTableLayoutItem.RowIndex = 0
        Me.grpIslemOdeme.OptionsTableLayoutItem.ColumnIndex = 0
        Me.grpIslemOdeme.OptionsTableLayoutItem.ColumnSpan = 1
        Me.grpKartCari.Name = "grpKartCari"
        Me.grpKartCari.Text = "Kart ve Cari"
        Me.grpKartCari.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpKartCari.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.itemcarkod, Me.itemcarunvan, Me.LayoutControlItem20, Me.LayoutControlItem19, Me.LayoutControlItem9, Me.LayoutControlItem27, Me.LayoutControlItem26})
        Me.grpKartCari.OptionsTableLayoutItem.RowIndex = 0
        Me.grpKartCari.OptionsTableLayoutItem.ColumnIndex = 1
        Me.grpKartCari.OptionsTableLayoutItem.ColumnSpan = 1
        Me.grpOzelKodlar.Name = "grpOzelKodlar"
        Me.grpOzelKodlar.Text = "Özel Kodlar"
        Me.grpOzelKodlar.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpOzelKodlar.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.itemOzkod1, Me.itemOzkod2, Me.itemOzkod3})
        Me.grpOzelKodlar.OptionsTableLayoutItem.RowIndex = 1
        Me.grpOzelKodlar.OptionsTableLayoutItem.ColumnIndex = 0
        Me.grpOzelKodlar.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 442)
        Me.LayoutControlGroup3.Text = "Kayıt Bilgisi"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtdovtur
        Me.LayoutControlItem17.Location = New System.Drawing.Point(402, 263)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem17.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem17.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem17.OptionsTableLayoutItem.RowIndex = 6
        Me.LayoutControlItem17.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtparabirimi
        Me.LayoutControlItem16.Location = New System.Drawing.Point(296, 263)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.TextToControlDistance = 6
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.Text = "Döviz"
        Me.LayoutControlItem16.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem16.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem16.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem16.OptionsTableLayoutItem.RowIndex = 6
        Me.LayoutControlItem16.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem16.TextVisible = True
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtodenentutar
        Me.LayoutControlItem18.Location = New System.Drawing.Point(296, 289)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.TextToControlDistance = 6
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.Text = "Ödenen Tutar"
        Me.LayoutControlItem18.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem18.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem18.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem18.OptionsTableLayoutItem.RowIndex = 8
        Me.LayoutControlItem18.Size = New System.Drawing.Size(237, 26)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem18.TextVisible = True
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtodemetarihi
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 289)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem15.TextToControlDistance = 6
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem15.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem15.OptionsTableLayoutItem.RowIndex = 7
        Me.LayoutControlItem15.Size = New System.Drawing.Size(296, 26)
        Me.LayoutControlItem15.Text = "Ödeme Tarihi"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txttutar
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem14.TextToControlDistance = 6
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem14.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem14.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem14.Size = New System.Drawing.Size(296, 26)
        Me.LayoutControlItem14.Text = "Planlanan Tutar"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem5.Control = Me.txtaciklama
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 149)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem5.TextToControlDistance = 6
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem5.Size = New System.Drawing.Size(747, 114)
        Me.LayoutControlItem5.Text = "Açıklama"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtvadetar
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextToControlDistance = 6
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem4.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem4.Text = "Vade Tarihi"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtkategori
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 49)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextToControlDistance = 6
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem3.Size = New System.Drawing.Size(296, 76)
        Me.LayoutControlItem3.Text = "Ödeme/Tahsilat Şekli"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtislemcinsi
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextToControlDistance = 6
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem2.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem2.Text = "İşlem Cinsi"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txttar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextToControlDistance = 6
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem1.Size = New System.Drawing.Size(296, 25)
        Me.LayoutControlItem1.Text = "İşlem Tarihi"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtkarttip
        Me.LayoutControlItem6.Location = New System.Drawing.Point(296, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem6.Size = New System.Drawing.Size(209, 25)
        Me.LayoutControlItem6.Text = "Kart Tipi"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem6.TextToControlDistance = 6
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtkartkod
        Me.LayoutControlItem7.Location = New System.Drawing.Point(296, 25)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem7.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem7.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem7.Text = "Kart Kodu"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem7.TextToControlDistance = 6
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtkartunvan
        Me.LayoutControlItem8.Location = New System.Drawing.Point(296, 49)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnSpan = 3
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem8.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem8.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem8.Text = "Kart Ünvanı"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem8.TextToControlDistance = 6
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.WindowsUIButtonPanel1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(615, 25)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.OptionsTableLayoutItem.RowSpan = 2
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem9.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem9.Size = New System.Drawing.Size(89, 124)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.PictureEdit1
        Me.LayoutControlItem27.Location = New System.Drawing.Point(505, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem27.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem27.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem27.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem27.Size = New System.Drawing.Size(33, 25)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(538, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(166, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(166, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(166, 25)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtgun
        Me.LayoutControlItem26.Location = New System.Drawing.Point(296, 125)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem26.OptionsTableLayoutItem.ColumnSpan = 3
        Me.LayoutControlItem26.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem26.OptionsTableLayoutItem.RowIndex = 7
        Me.LayoutControlItem26.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(747, 149)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(148, 114)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Enabled = False
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Expanded = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(692, 263)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlGroup2.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(203, 52)
        Me.LayoutControlGroup2.Text = "Tekrarla"
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chktekrarla
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(179, 23)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(179, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(179, 23)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txttekrarsayisi
        Me.LayoutControlItem12.Location = New System.Drawing.Point(95, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txttekrartipi
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(95, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkhsonu
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(179, 23)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem20.Control = Me.txtid
        Me.LayoutControlItem20.Location = New System.Drawing.Point(704, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem20.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem20.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem20.OptionsTableLayoutItem.RowIndex = 5
        Me.LayoutControlItem20.Size = New System.Drawing.Size(191, 25)
        Me.LayoutControlItem20.Text = "Referans"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem20.TextToControlDistance = 6
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txttopluid
        Me.LayoutControlItem19.Location = New System.Drawing.Point(704, 25)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.OptionsTableLayoutItem.RowSpan = 1
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem19.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem19.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem19.OptionsTableLayoutItem.RowIndex = 6
        Me.LayoutControlItem19.Size = New System.Drawing.Size(191, 124)
        Me.LayoutControlItem19.Text = "Toplu Referans"
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem19.TextToControlDistance = 6
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(895, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(103, 315)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'itemcarkod
        '
        Me.itemcarkod.Control = Me.txtcarkod
        Me.itemcarkod.Location = New System.Drawing.Point(296, 73)
        Me.itemcarkod.Name = "itemcarkod"
        Me.itemcarkod.OptionsTableLayoutItem.RowSpan = 1
        Me.itemcarkod.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemcarkod.TextLocation = DevExpress.Utils.Locations.Left
        Me.itemcarkod.TextToControlDistance = 6
        Me.itemcarkod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemcarkod.OptionsTableLayoutItem.ColumnSpan = 2
        Me.itemcarkod.OptionsTableLayoutItem.ColumnIndex = 0
        Me.itemcarkod.OptionsTableLayoutItem.RowIndex = 3
        Me.itemcarkod.Size = New System.Drawing.Size(319, 26)
        Me.itemcarkod.Text = "Cari Kod"
        Me.itemcarkod.TextSize = New System.Drawing.Size(86, 13)
        '
        'itemcarunvan
        '
        Me.itemcarunvan.Control = Me.txtcarunvan
        Me.itemcarunvan.Location = New System.Drawing.Point(296, 99)
        Me.itemcarunvan.Name = "itemcarunvan"
        Me.itemcarunvan.OptionsTableLayoutItem.RowSpan = 1
        Me.itemcarunvan.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemcarunvan.TextLocation = DevExpress.Utils.Locations.Left
        Me.itemcarunvan.TextToControlDistance = 6
        Me.itemcarunvan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.itemcarunvan.OptionsTableLayoutItem.ColumnSpan = 3
        Me.itemcarunvan.OptionsTableLayoutItem.ColumnIndex = 0
        Me.itemcarunvan.OptionsTableLayoutItem.RowIndex = 4
        Me.itemcarunvan.Size = New System.Drawing.Size(319, 26)
        Me.itemcarunvan.Text = "Cari Ünvan"
        Me.itemcarunvan.TextSize = New System.Drawing.Size(86, 13)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(1008, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup7
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(446, 523)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(422, 477)
        Me.LayoutControlGroup7.Text = "Bugüne Ait Ödemeler"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.GridControl4
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(422, 477)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(422, 477)
        Me.LayoutControlGroup8.Text = "Bugüne Ait Tahsilatlar"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.GridControl3
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(422, 477)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.XtraTabControl1
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 414)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1008, 109)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'AdornerUIManager1
        '
        Me.AdornerUIManager1.Elements.Add(Me.Badge1)
        Me.AdornerUIManager1.Elements.Add(Me.Badge2)
        Me.AdornerUIManager1.Elements.Add(Me.Badge3)
        Me.AdornerUIManager1.Owner = Me
        '
        'Badge1
        '
        Me.Badge1.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopRight)
        Me.Badge1.Properties.PaintStyle = New System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle)(DevExpress.Utils.VisualEffects.BadgePaintStyle.Information)
        Me.Badge1.Properties.TextMargin = New System.Nullable(Of System.Windows.Forms.Padding)(New System.Windows.Forms.Padding(0))
        Me.Badge1.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Nonclient
        '
        'Badge2
        '
        Me.Badge2.Properties.Location = New System.Nullable(Of System.Drawing.ContentAlignment)(System.Drawing.ContentAlignment.TopRight)
        Me.Badge2.TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Nonclient
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.Controller = Me.BarAndDockingController1
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(61, 183)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.Size = New System.Drawing.Size(480, 150)
        Me.BackstageViewControl1.TabIndex = 100011
        Me.BackstageViewControl1.VisibleInDesignTime = True
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(186, 0)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(294, 150)
        Me.BackstageViewClientControl1.TabIndex = 1
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        '
        'frm_odeme_giris
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BehaviorManager1.SetBehaviors(Me, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.SnapWindowBehavior.Create(GetType(DevExpress.Utils.BehaviorSource.SnapWindowBehaviorSourceForForm), SnapOptions1)})
        Me.ClientSize = New System.Drawing.Size(1500, 800)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("frm_odeme_giris.IconOptions.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1200, 700)
        Me.Name = "frm_odeme_giris"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finans Planı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.txttopluid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seckategori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkategori.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbltekrar.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkhsonu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttekrarsayisi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttekrartipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chktekrarla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodenentutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodemetarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovtur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvadetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvadetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaturaVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemFaturaVadeTarihi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIslemOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKartCari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOzelKodlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemcarkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemcarunvan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
