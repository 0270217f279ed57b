Partial Class FrmOdemeTopluGiris
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOdemeTopluGiris))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManagerDetay = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDetay = New DevExpress.XtraBars.Bar()
        Me.btnDetayYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetaySatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetaySatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTopluFinans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFINPLNTAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dateOdeme = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colFINPLNISLEM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secIslem = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colFaturaVadeTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNKATEGORI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lookKategori = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colFINPLNKARTTIPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.comboKartTip = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.coFINPLNKARTKODU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKartKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secCariKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFINPLNDOVIZKODU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.comboDovizKod = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colFINPLNDOVIZTURU = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.comboDovizTur = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colFINPLNID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtdovtur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtparabirimi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtOzkod1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.itemOzkod1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colOzkod1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOzkod1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.txtOzkod2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.itemOzkod2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colOzkod2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOzkod2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.txtOzkod3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.itemOzkod3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colOzkod3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOzkod3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.txtislemcinsi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtkategori = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtkarttip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtkartkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtkartunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.txttar = New DevExpress.XtraEditors.DateEdit()
        Me.txtFaturaVadeTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.itemFaturaVadeTarihi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpIslemBilgileri = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpKartCari = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpOzelKodlar = New DevExpress.XtraLayout.LayoutControlGroup()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition14 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BarManagerDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTopluFinans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateOdeme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateOdeme.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secIslem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookKategori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboKartTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKartKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secCariKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboDovizKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboDovizTur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdovtur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzkod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzkod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemOzkod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzkod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkategori.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaturaVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemFaturaVadeTarihi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIslemBilgileri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpKartCari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOzelKodlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.StandaloneBarDockControl2)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.txtdovtur)
        Me.LayoutControl1.Controls.Add(Me.txtparabirimi)
        Me.LayoutControl1.Controls.Add(Me.txtaciklama)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod1)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod2)
        Me.LayoutControl1.Controls.Add(Me.txtOzkod3)
        Me.LayoutControl1.Controls.Add(Me.txtislemcinsi)
        Me.LayoutControl1.Controls.Add(Me.txtkategori)
        Me.LayoutControl1.Controls.Add(Me.txtkarttip)
        Me.LayoutControl1.Controls.Add(Me.txtkartkod)
        Me.LayoutControl1.Controls.Add(Me.txtkartunvan)
        Me.LayoutControl1.Controls.Add(Me.txtcarkod)
        Me.LayoutControl1.Controls.Add(Me.txtcarunvan)
        Me.LayoutControl1.Controls.Add(Me.txtid)
        Me.LayoutControl1.Controls.Add(Me.txttar)
        Me.LayoutControl1.Controls.Add(Me.txtFaturaVadeTarihi)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1175, 395, 650, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1523, 610)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(16, 242)
        Me.StandaloneBarDockControl2.Manager = Me.BarManagerDetay
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(1491, 26)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'BarManagerDetay
        '
        Me.BarManagerDetay.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDetay})
        Me.BarManagerDetay.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerDetay.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerDetay.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerDetay.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManagerDetay.Form = Me
        Me.BarManagerDetay.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDetayYapistir, Me.btnDetaySatirEkle, Me.btnDetaySatirSil, Me.btnDetayDisaVer, Me.btnDetayDisardanAl})
        Me.BarManagerDetay.MaxItemId = 5
        '
        'BarDetay
        '
        Me.BarDetay.BarName = "Detay İşlemleri"
        Me.BarDetay.DockCol = 0
        Me.BarDetay.DockRow = 0
        Me.BarDetay.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarDetay.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetayYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetaySatirEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetaySatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetayDisaVer, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetayDisardanAl)})
        Me.BarDetay.OptionsBar.AllowQuickCustomization = False
        Me.BarDetay.OptionsBar.DrawDragBorder = False
        Me.BarDetay.OptionsBar.UseWholeRow = True
        Me.BarDetay.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.BarDetay.Text = "Detay İşlemleri"
        '
        'btnDetayYapistir
        '
        Me.btnDetayYapistir.Caption = "Yapıştır"
        Me.btnDetayYapistir.Id = 0
        Me.btnDetayYapistir.ImageOptions.Image = CType(resources.GetObject("btnDetayYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetayYapistir.Name = "btnDetayYapistir"
        Me.btnDetayYapistir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnDetayYapistir.Tag = 4
        '
        'btnDetaySatirEkle
        '
        Me.btnDetaySatirEkle.Caption = "Satır Ekle"
        Me.btnDetaySatirEkle.Id = 1
        Me.btnDetaySatirEkle.ImageOptions.Image = CType(resources.GetObject("btnDetaySatirEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetaySatirEkle.Name = "btnDetaySatirEkle"
        Me.btnDetaySatirEkle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnDetaySatirEkle.Tag = 1
        '
        'btnDetaySatirSil
        '
        Me.btnDetaySatirSil.Caption = "Satır Sil"
        Me.btnDetaySatirSil.Id = 2
        Me.btnDetaySatirSil.ImageOptions.Image = CType(resources.GetObject("btnDetaySatirSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetaySatirSil.Name = "btnDetaySatirSil"
        Me.btnDetaySatirSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnDetaySatirSil.Tag = 2
        '
        'btnDetayDisaVer
        '
        Me.btnDetayDisaVer.Caption = "Dışa Ver"
        Me.btnDetayDisaVer.Id = 3
        Me.btnDetayDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.btnDetayDisaVer.Name = "btnDetayDisaVer"
        Me.btnDetayDisaVer.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnDetayDisaVer.Tag = 3
        '
        'btnDetayDisardanAl
        '
        Me.btnDetayDisardanAl.Caption = "Dışardan Al"
        Me.btnDetayDisardanAl.Id = 4
        Me.btnDetayDisardanAl.ImageOptions.Image = CType(resources.GetObject("btnDetayDisardanAl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetayDisardanAl.Name = "btnDetayDisardanAl"
        Me.btnDetayDisardanAl.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnDetayDisardanAl.Tag = 5
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlBottom.Manager = Me.BarManagerDetay
        Me.barDockControlBottom.Size = New System.Drawing.Size(1523, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 683)
        Me.barDockControlLeft.Manager = Me.BarManagerDetay
        Me.barDockControlLeft.Size = New System.Drawing.Size(1523, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlRight.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlRight.Manager = Me.BarManagerDetay
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 683)
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(16, 272)
        Me.GridControl1.MainView = Me.GridViewTopluFinans
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.comboDovizKod, Me.comboDovizTur, Me.comboKartTip, Me.secKartKod, Me.secCariKod, Me.lookKategori, Me.dateOdeme, Me.secIslem})
        Me.GridControl1.Size = New System.Drawing.Size(1491, 322)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTopluFinans})
        '
        'GridViewTopluFinans
        '
        Me.GridViewTopluFinans.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewTopluFinans.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewTopluFinans.ColumnPanelRowHeight = 30
        Me.GridViewTopluFinans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFINPLNTAR, Me.colFINPLNISLEM, Me.GridColumn1, Me.colFaturaVadeTarihi, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.colFINPLNKATEGORI, Me.colFINPLNKARTTIPI, Me.coFINPLNKARTKODU, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.colFINPLNDOVIZKODU, Me.colFINPLNDOVIZTURU, Me.colFINPLNID})
        Me.GridViewTopluFinans.GridControl = Me.GridControl1
        Me.GridViewTopluFinans.IndicatorWidth = 40
        Me.GridViewTopluFinans.Name = "GridViewTopluFinans"
        Me.GridViewTopluFinans.OptionsCustomization.AllowFilter = False
        Me.GridViewTopluFinans.OptionsCustomization.AllowGroup = False
        Me.GridViewTopluFinans.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewTopluFinans.OptionsCustomization.AllowSort = False
        Me.GridViewTopluFinans.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewTopluFinans.OptionsView.ColumnAutoWidth = False
        Me.GridViewTopluFinans.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewTopluFinans.OptionsView.ShowFooter = True
        Me.GridViewTopluFinans.OptionsView.ShowGroupPanel = False
        Me.GridViewTopluFinans.RowHeight = 25
        '
        'colFINPLNTAR
        '
        Me.colFINPLNTAR.Caption = "Tarih"
        Me.colFINPLNTAR.ColumnEdit = Me.dateOdeme
        Me.colFINPLNTAR.FieldName = "FINPLNTAR"
        Me.colFINPLNTAR.Name = "colFINPLNTAR"
        Me.colFINPLNTAR.Visible = True
        Me.colFINPLNTAR.VisibleIndex = 0
        Me.colFINPLNTAR.Width = 91
        '
        'dateOdeme
        '
        Me.dateOdeme.AutoHeight = False
        Me.dateOdeme.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dateOdeme.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dateOdeme.Name = "dateOdeme"
        '
        'colFINPLNISLEM
        '
        Me.colFINPLNISLEM.Caption = "İşlem Cinsi"
        Me.colFINPLNISLEM.ColumnEdit = Me.secIslem
        Me.colFINPLNISLEM.FieldName = "FINPLNISLEM"
        Me.colFINPLNISLEM.Name = "colFINPLNISLEM"
        Me.colFINPLNISLEM.Visible = True
        Me.colFINPLNISLEM.VisibleIndex = 1
        Me.colFINPLNISLEM.Width = 120
        '
        'secIslem
        '
        Me.secIslem.AutoHeight = False
        Me.secIslem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.secIslem.Items.AddRange(New Object() {"Ödeme", "Tahsilat"})
        Me.secIslem.Name = "secIslem"
        Me.secIslem.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Vade Tarihi"
        Me.GridColumn1.ColumnEdit = Me.dateOdeme
        Me.GridColumn1.FieldName = "FINPLNVADETAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 10
        Me.GridColumn1.Width = 138
        '
        'colFaturaVadeTarihi
        '
        Me.colFaturaVadeTarihi.Caption = "Fatura Vade Tarihi"
        Me.colFaturaVadeTarihi.FieldName = "FINPLNFATVADETAR"
        Me.colFaturaVadeTarihi.Name = "colFaturaVadeTarihi"
        Me.colFaturaVadeTarihi.ColumnEdit = Me.dateOdeme
        Me.colFaturaVadeTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFaturaVadeTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colFaturaVadeTarihi.Width = 118
        Me.colFaturaVadeTarihi.Visible = True
        Me.colFaturaVadeTarihi.VisibleIndex = 11
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tutar"
        Me.GridColumn2.DisplayFormat.FormatString = "n2"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "FINPLNTUTAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.[Sum], "FINPLNTUTAR", "{0:n2}")})
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 12
        Me.GridColumn2.Width = 126
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Ödeme Tarihi"
        Me.GridColumn3.ColumnEdit = Me.dateOdeme
        Me.GridColumn3.FieldName = "FINPLNODEMETAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 14
        Me.GridColumn3.Width = 102
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Ödenen Tutar"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "FINPLNODENENTUTAR"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.[Sum], "FINPLNODENENTUTAR", "{0:n2}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 13
        Me.GridColumn4.Width = 152
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Açıklama"
        Me.GridColumn5.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 15
        Me.GridColumn5.Width = 224
        '
        'colFINPLNKATEGORI
        '
        Me.colFINPLNKATEGORI.Caption = "Ödeme / Tahsilat Şekli"
        Me.colFINPLNKATEGORI.ColumnEdit = Me.lookKategori
        Me.colFINPLNKATEGORI.FieldName = "FINPLNKATEGORI"
        Me.colFINPLNKATEGORI.Name = "colFINPLNKATEGORI"
        Me.colFINPLNKATEGORI.Visible = True
        Me.colFINPLNKATEGORI.VisibleIndex = 2
        Me.colFINPLNKATEGORI.Width = 92
        '
        'lookKategori
        '
        Me.lookKategori.AutoHeight = False
        Me.lookKategori.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.lookKategori.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "PLANKATID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Kategori Adı")})
        Me.lookKategori.Name = "lookKategori"
        Me.lookKategori.NullText = ""
        '
        'colFINPLNKARTTIPI
        '
        Me.colFINPLNKARTTIPI.Caption = "Kart Tipi"
        Me.colFINPLNKARTTIPI.ColumnEdit = Me.comboKartTip
        Me.colFINPLNKARTTIPI.FieldName = "FINPLNKARTTIPI"
        Me.colFINPLNKARTTIPI.Name = "colFINPLNKARTTIPI"
        Me.colFINPLNKARTTIPI.OptionsFilter.AllowFilter = False
        Me.colFINPLNKARTTIPI.Visible = True
        Me.colFINPLNKARTTIPI.VisibleIndex = 5
        '
        'comboKartTip
        '
        Me.comboKartTip.AutoHeight = False
        Me.comboKartTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.comboKartTip.Items.AddRange(New Object() {"Cari", "Kasa", "Banka"})
        Me.comboKartTip.Name = "comboKartTip"
        Me.comboKartTip.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'coFINPLNKARTKODU
        '
        Me.coFINPLNKARTKODU.Caption = "Kart Kodu"
        Me.coFINPLNKARTKODU.ColumnEdit = Me.secKartKod
        Me.coFINPLNKARTKODU.FieldName = "FINPLNKARTKODU"
        Me.coFINPLNKARTKODU.Name = "coFINPLNKARTKODU"
        Me.coFINPLNKARTKODU.Visible = True
        Me.coFINPLNKARTKODU.VisibleIndex = 6
        '
        'secKartKod
        '
        Me.secKartKod.AutoHeight = False
        Me.secKartKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secKartKod.Name = "secKartKod"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Kart Ünvanı"
        Me.GridColumn6.FieldName = "FINPLNKARTUNVAN"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Cari Kod"
        Me.GridColumn7.ColumnEdit = Me.secCariKod
        Me.GridColumn7.FieldName = "FINPLNCARKOD"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        Me.GridColumn7.Width = 120
        '
        'secCariKod
        '
        Me.secCariKod.AutoHeight = False
        Me.secCariKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secCariKod.Name = "secCariKod"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Cari Ünvan"
        Me.GridColumn8.FieldName = "FINPLNCARUNVAN"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 9
        Me.GridColumn8.Width = 180
        '
        'colFINPLNDOVIZKODU
        '
        Me.colFINPLNDOVIZKODU.Caption = "Döviz Kodu"
        Me.colFINPLNDOVIZKODU.ColumnEdit = Me.comboDovizKod
        Me.colFINPLNDOVIZKODU.FieldName = "FINPLNDDOVIZKODU"
        Me.colFINPLNDOVIZKODU.Name = "colFINPLNDOVIZKODU"
        Me.colFINPLNDOVIZKODU.Visible = True
        Me.colFINPLNDOVIZKODU.VisibleIndex = 3
        Me.colFINPLNDOVIZKODU.Width = 93
        '
        'comboDovizKod
        '
        Me.comboDovizKod.AutoHeight = False
        Me.comboDovizKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.comboDovizKod.Items.AddRange(New Object() {"TL", "USD", "EURO"})
        Me.comboDovizKod.Name = "comboDovizKod"
        Me.comboDovizKod.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colFINPLNDOVIZTURU
        '
        Me.colFINPLNDOVIZTURU.Caption = "Döviz Türü"
        Me.colFINPLNDOVIZTURU.ColumnEdit = Me.comboDovizTur
        Me.colFINPLNDOVIZTURU.FieldName = "FINPLNDOVIZTURU"
        Me.colFINPLNDOVIZTURU.Name = "colFINPLNDOVIZTURU"
        Me.colFINPLNDOVIZTURU.Visible = True
        Me.colFINPLNDOVIZTURU.VisibleIndex = 4
        '
        'comboDovizTur
        '
        Me.comboDovizTur.AutoHeight = False
        Me.comboDovizTur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.comboDovizTur.Items.AddRange(New Object() {"", "MBNKALS", "MBNKSAT", "MBNKEALS", "MBNKESAT"})
        Me.comboDovizTur.Name = "comboDovizTur"
        Me.comboDovizTur.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colFINPLNID
        '
        Me.colFINPLNID.Caption = "Kayıt No"
        Me.colFINPLNID.FieldName = "FINPLNID"
        Me.colFINPLNID.Name = "colFINPLNID"
        Me.colFINPLNID.OptionsColumn.ShowInCustomizationForm = False
        '
        'txtdovtur
        '
        Me.txtdovtur.EnterMoveNextControl = True
        Me.txtdovtur.Location = New System.Drawing.Point(200, 88)
        Me.txtdovtur.Name = "txtdovtur"
        Me.txtdovtur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtdovtur.Properties.Items.AddRange(New Object() {"", "MBNKALS", "MBNKSAT", "MBNKEALS", "MBNKESAT"})
        Me.txtdovtur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdovtur.Size = New System.Drawing.Size(86, 22)
        Me.txtdovtur.StyleController = Me.LayoutControl1
        Me.txtdovtur.TabIndex = 7
        Me.txtdovtur.Visible = False
        '
        'txtparabirimi
        '
        Me.txtparabirimi.EditValue = "TL"
        Me.txtparabirimi.EnterMoveNextControl = True
        Me.txtparabirimi.Location = New System.Drawing.Point(121, 88)
        Me.txtparabirimi.Name = "txtparabirimi"
        Me.txtparabirimi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtparabirimi.Properties.Items.AddRange(New Object() {"TL", "USD", "EURO"})
        Me.txtparabirimi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtparabirimi.Size = New System.Drawing.Size(75, 22)
        Me.txtparabirimi.StyleController = Me.LayoutControl1
        Me.txtparabirimi.TabIndex = 6
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(121, 114)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtaciklama.Size = New System.Drawing.Size(1392, 68)
        Me.txtaciklama.StyleController = Me.LayoutControl1
        Me.txtaciklama.TabIndex = 8
        '
        'txtislemcinsi
        '
        Me.txtislemcinsi.EditValue = "Ödeme"
        Me.txtislemcinsi.EnterMoveNextControl = True
        Me.txtislemcinsi.Location = New System.Drawing.Point(121, 36)
        Me.txtislemcinsi.Name = "txtislemcinsi"
        Me.txtislemcinsi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtislemcinsi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", 20, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtislemcinsi.Properties.Items.AddRange(New Object() {"Ödeme", "Tahsilat"})
        Me.txtislemcinsi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtislemcinsi.Size = New System.Drawing.Size(165, 22)
        Me.txtislemcinsi.StyleController = Me.LayoutControl1
        Me.txtislemcinsi.TabIndex = 1
        '
        'txtkategori
        '
        Me.txtkategori.EnterMoveNextControl = True
        Me.txtkategori.Location = New System.Drawing.Point(121, 62)
        Me.txtkategori.Name = "txtkategori"
        Me.txtkategori.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtkategori.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", 20, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkategori.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATID", "PLANKATID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PLANKATADI", "Kategori Adı")})
        Me.txtkategori.Properties.NullText = ""
        Me.txtkategori.Properties.PopupSizeable = False
        Me.txtkategori.Size = New System.Drawing.Size(165, 22)
        Me.txtkategori.StyleController = Me.LayoutControl1
        Me.txtkategori.TabIndex = 2
        '
        'txtkarttip
        '
        Me.txtkarttip.EditValue = "Cari"
        Me.txtkarttip.EnterMoveNextControl = True
        Me.txtkarttip.Location = New System.Drawing.Point(401, 10)
        Me.txtkarttip.Name = "txtkarttip"
        Me.txtkarttip.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtkarttip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", 20, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkarttip.Properties.Items.AddRange(New Object() {"Cari", "Kasa", "Banka"})
        Me.txtkarttip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtkarttip.Size = New System.Drawing.Size(160, 22)
        Me.txtkarttip.StyleController = Me.LayoutControl1
        Me.txtkarttip.TabIndex = 3
        '
        'txtkartkod
        '
        Me.txtkartkod.EnterMoveNextControl = True
        Me.txtkartkod.Location = New System.Drawing.Point(401, 36)
        Me.txtkartkod.Name = "txtkartkod"
        Me.txtkartkod.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtkartkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkartkod.Properties.MaxLength = 40
        Me.txtkartkod.Size = New System.Drawing.Size(160, 22)
        Me.txtkartkod.StyleController = Me.LayoutControl1
        Me.txtkartkod.TabIndex = 4
        '
        'txtkartunvan
        '
        Me.txtkartunvan.EnterMoveNextControl = True
        Me.txtkartunvan.Location = New System.Drawing.Point(681, 36)
        Me.txtkartunvan.Name = "txtkartunvan"
        Me.txtkartunvan.MaximumSize = New System.Drawing.Size(430, 0)
        Me.txtkartunvan.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtkartunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtkartunvan.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtkartunvan.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.txtkartunvan.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtkartunvan.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtkartunvan.Properties.MaxLength = 80
        Me.txtkartunvan.Properties.ReadOnly = True
        Me.txtkartunvan.Size = New System.Drawing.Size(485, 22)
        Me.txtkartunvan.StyleController = Me.LayoutControl1
        Me.txtkartunvan.TabIndex = 5
        '
        'txtcarkod
        '
        Me.txtcarkod.EnterMoveNextControl = True
        Me.txtcarkod.Location = New System.Drawing.Point(401, 62)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtcarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtcarkod.Properties.MaxLength = 40
        Me.txtcarkod.Size = New System.Drawing.Size(160, 22)
        Me.txtcarkod.StyleController = Me.LayoutControl1
        Me.txtcarkod.TabIndex = 6
        '
        'txtcarunvan
        '
        Me.txtcarunvan.EnterMoveNextControl = True
        Me.txtcarunvan.Location = New System.Drawing.Point(681, 62)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.MaximumSize = New System.Drawing.Size(430, 0)
        Me.txtcarunvan.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtcarunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarunvan.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtcarunvan.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.txtcarunvan.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtcarunvan.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtcarunvan.Properties.MaxLength = 80
        Me.txtcarunvan.Properties.ReadOnly = True
        Me.txtcarunvan.Size = New System.Drawing.Size(485, 22)
        Me.txtcarunvan.StyleController = Me.LayoutControl1
        Me.txtcarunvan.TabIndex = 7
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(1281, 186)
        Me.txtid.MenuManager = Me.RibbonControl1
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(232, 22)
        Me.txtid.StyleController = Me.LayoutControl1
        Me.txtid.TabIndex = 10
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.btnYazdir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1523, 73)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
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
        Me.BarButtonItem2.Caption = "Yeni"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Sil"
        Me.BarButtonItem3.Enabled = False
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 5
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYazdir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'txttar
        '
        Me.txttar.EditValue = Nothing
        Me.txttar.Location = New System.Drawing.Point(121, 10)
        Me.txttar.Name = "txttar"
        Me.txttar.MaximumSize = New System.Drawing.Size(170, 0)
        EditorButtonImageOptions8.Image = CType(resources.GetObject("EditorButtonImageOptions8.Image"), System.Drawing.Image)
        EditorButtonImageOptions9.Image = CType(resources.GetObject("EditorButtonImageOptions9.Image"), System.Drawing.Image)
        Me.txttar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "Kalem tarihlerini güncelle", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txttar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txttar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txttar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttar.Properties.MaskSettings.Set("mask", "dd.MM.yyyy")
        Me.txttar.Size = New System.Drawing.Size(161, 22)
        Me.txttar.StyleController = Me.LayoutControl1
        Me.txttar.TabIndex = 0
        '
        'txtFaturaVadeTarihi
        '
        Dim FaturaVadeTarihiOpenButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
        FaturaVadeTarihiOpenButton.ImageOptions.Image = EditorButtonImageOptions8.Image
        Dim FaturaVadeTarihiBulkUpdateButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)
        FaturaVadeTarihiBulkUpdateButton.ImageOptions.Image = EditorButtonImageOptions9.Image
        FaturaVadeTarihiBulkUpdateButton.ToolTip = "Kalemlerin fatura vade tarihlerini güncelle"
        FaturaVadeTarihiBulkUpdateButton.Width = 20
        Me.txtFaturaVadeTarihi.Name = "txtFaturaVadeTarihi"
        Me.txtFaturaVadeTarihi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtFaturaVadeTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {FaturaVadeTarihiOpenButton, FaturaVadeTarihiBulkUpdateButton})
        Me.txtFaturaVadeTarihi.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtFaturaVadeTarihi.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFaturaVadeTarihi.Properties.MaskSettings.Set("mask", "dd.MM.yyyy")
        Me.txtFaturaVadeTarihi.StyleController = Me.LayoutControl1
        '
        'txtOzkod1
        '
        Me.txtOzkod1.Name = "txtOzkod1"
        Me.txtOzkod1.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod1.Location = New System.Drawing.Point(121, 216)
        Me.txtOzkod1.Size = New System.Drawing.Size(161, 22)
        Me.txtOzkod1.StyleController = Me.LayoutControl1
        Me.txtOzkod1.EnterMoveNextControl = True
        Me.txtOzkod1.Properties.MaxLength = 40
        Me.txtOzkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'itemOzkod1
        '
        Me.itemOzkod1.Control = Me.txtOzkod1
        Me.itemOzkod1.Name = "itemOzkod1"
        Me.itemOzkod1.OptionsTableLayoutItem.ColumnIndex = 0
        Me.itemOzkod1.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod1.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod1.TextToControlDistance = 6
        Me.itemOzkod1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.itemOzkod1.Location = New System.Drawing.Point(0, 206)
        Me.itemOzkod1.Size = New System.Drawing.Size(280, 26)
        Me.itemOzkod1.Text = "Özel Kod 1"
        Me.itemOzkod1.TextSize = New System.Drawing.Size(170, 13)
        Me.itemOzkod1.TextLocation = DevExpress.Utils.Locations.Left
        '
        'secOzkod1
        '
        Me.secOzkod1.Name = "secOzkod1"
        Me.secOzkod1.AutoHeight = False
        Me.secOzkod1.MaxLength = 40
        Me.secOzkod1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'colOzkod1
        '
        Me.colOzkod1.Name = "colOzkod1"
        Me.colOzkod1.FieldName = "FINPLNOZKOD1"
        Me.colOzkod1.Caption = "Özel Kod 1"
        Me.colOzkod1.ColumnEdit = Me.secOzkod1
        Me.colOzkod1.Visible = True
        Me.colOzkod1.VisibleIndex = 16
        Me.colOzkod1.Width = 120
        '
        'txtOzkod2
        '
        Me.txtOzkod2.Name = "txtOzkod2"
        Me.txtOzkod2.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod2.Location = New System.Drawing.Point(401, 216)
        Me.txtOzkod2.Size = New System.Drawing.Size(161, 22)
        Me.txtOzkod2.StyleController = Me.LayoutControl1
        Me.txtOzkod2.EnterMoveNextControl = True
        Me.txtOzkod2.Properties.MaxLength = 40
        Me.txtOzkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'itemOzkod2
        '
        Me.itemOzkod2.Control = Me.txtOzkod2
        Me.itemOzkod2.Name = "itemOzkod2"
        Me.itemOzkod2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.itemOzkod2.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod2.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod2.TextToControlDistance = 6
        Me.itemOzkod2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.itemOzkod2.Location = New System.Drawing.Point(280, 206)
        Me.itemOzkod2.Size = New System.Drawing.Size(280, 26)
        Me.itemOzkod2.Text = "Özel Kod 2"
        Me.itemOzkod2.TextSize = New System.Drawing.Size(170, 13)
        Me.itemOzkod2.TextLocation = DevExpress.Utils.Locations.Left
        '
        'secOzkod2
        '
        Me.secOzkod2.Name = "secOzkod2"
        Me.secOzkod2.AutoHeight = False
        Me.secOzkod2.MaxLength = 40
        Me.secOzkod2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'colOzkod2
        '
        Me.colOzkod2.Name = "colOzkod2"
        Me.colOzkod2.FieldName = "FINPLNOZKOD2"
        Me.colOzkod2.Caption = "Özel Kod 2"
        Me.colOzkod2.ColumnEdit = Me.secOzkod2
        Me.colOzkod2.Visible = True
        Me.colOzkod2.VisibleIndex = 17
        Me.colOzkod2.Width = 120
        '
        'txtOzkod3
        '
        Me.txtOzkod3.Name = "txtOzkod3"
        Me.txtOzkod3.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtOzkod3.Location = New System.Drawing.Point(681, 216)
        Me.txtOzkod3.Size = New System.Drawing.Size(161, 22)
        Me.txtOzkod3.StyleController = Me.LayoutControl1
        Me.txtOzkod3.EnterMoveNextControl = True
        Me.txtOzkod3.Properties.MaxLength = 40
        Me.txtOzkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'itemOzkod3
        '
        Me.itemOzkod3.Control = Me.txtOzkod3
        Me.itemOzkod3.Name = "itemOzkod3"
        Me.itemOzkod3.OptionsTableLayoutItem.ColumnIndex = 2
        Me.itemOzkod3.OptionsTableLayoutItem.RowIndex = 0
        Me.itemOzkod3.OptionsTableLayoutItem.ColumnSpan = 1
        Me.itemOzkod3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemOzkod3.TextToControlDistance = 6
        Me.itemOzkod3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.itemOzkod3.Location = New System.Drawing.Point(560, 206)
        Me.itemOzkod3.Size = New System.Drawing.Size(947, 26)
        Me.itemOzkod3.Text = "Özel Kod 3"
        Me.itemOzkod3.TextSize = New System.Drawing.Size(170, 13)
        Me.itemOzkod3.TextLocation = DevExpress.Utils.Locations.Left
        '
        'secOzkod3
        '
        Me.secOzkod3.Name = "secOzkod3"
        Me.secOzkod3.AutoHeight = False
        Me.secOzkod3.MaxLength = 40
        Me.secOzkod3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        '
        'colOzkod3
        '
        Me.colOzkod3.Name = "colOzkod3"
        Me.colOzkod3.FieldName = "FINPLNOZKOD3"
        Me.colOzkod3.Caption = "Özel Kod 3"
        Me.colOzkod3.ColumnEdit = Me.secOzkod3
        Me.colOzkod3.Visible = True
        Me.colOzkod3.VisibleIndex = 18
        Me.colOzkod3.Width = 120
        Me.GridViewTopluFinans.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOzkod1, Me.colOzkod2, Me.colOzkod3})
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secOzkod1, Me.secOzkod2, Me.secOzkod3})
        '
        'grpIslemBilgileri
        '
        Me.grpIslemBilgileri.Name = "grpIslemBilgileri"
        Me.grpIslemBilgileri.Text = "İşlem Bilgileri"
        Me.grpIslemBilgileri.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpIslemBilgileri.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpIslemBilgileri.OptionsTableLayoutItem.ColumnIndex = 0
        Me.grpIslemBilgileri.OptionsTableLayoutItem.ColumnSpan = 1
        Me.grpIslemBilgileri.OptionsTableLayoutItem.RowIndex = 0
        Me.grpIslemBilgileri.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.itemFaturaVadeTarihi, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem9, Me.LayoutControlItem10})
        ColumnDefinition3.Width = 210.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition4.Width = 100.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        Me.grpIslemBilgileri.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4})
        RowDefinition5.Height = 28.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition6.Height = 28.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition7.Height = 28.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition8.Height = 28.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition9.Height = 28.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.grpIslemBilgileri.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9})
        '
        'grpKartCari
        '
        Me.grpKartCari.Name = "grpKartCari"
        Me.grpKartCari.Text = "Kart ve Cari"
        Me.grpKartCari.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpKartCari.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpKartCari.OptionsTableLayoutItem.ColumnIndex = 1
        Me.grpKartCari.OptionsTableLayoutItem.ColumnSpan = 1
        Me.grpKartCari.OptionsTableLayoutItem.RowIndex = 0
        Me.grpKartCari.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.EmptySpaceItem1})
        ColumnDefinition5.Width = 264.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition6.Width = 100.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        Me.grpKartCari.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition5, ColumnDefinition6})
        RowDefinition10.Height = 28.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition11.Height = 28.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition12.Height = 28.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition13.Height = 28.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.grpKartCari.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition10, RowDefinition11, RowDefinition12, RowDefinition13})
        '
        'grpOzelKodlar
        '
        Me.grpOzelKodlar.Name = "grpOzelKodlar"
        Me.grpOzelKodlar.Text = "Özel Kodlar"
        Me.grpOzelKodlar.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.grpOzelKodlar.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 4, 4)
        Me.grpOzelKodlar.OptionsTableLayoutItem.ColumnIndex = 0
        Me.grpOzelKodlar.OptionsTableLayoutItem.ColumnSpan = 2
        Me.grpOzelKodlar.OptionsTableLayoutItem.RowIndex = 1
        Me.grpOzelKodlar.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.itemOzkod1, Me.itemOzkod2, Me.itemOzkod3})
        ColumnDefinition7.Width = 210.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition8.Width = 210.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition9.Width = 100.0R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.Percent
        Me.grpOzelKodlar.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition7, ColumnDefinition8, ColumnDefinition9})
        RowDefinition14.Height = 42.0R
        RowDefinition14.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.grpOzelKodlar.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition14})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpIslemBilgileri, Me.grpKartCari, Me.grpOzelKodlar, Me.LayoutControlItem2, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        ColumnDefinition1.Width = 320.0R
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 100.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2})
        RowDefinition1.Height = 174.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition2.Height = 76.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition3.Height = 68.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        RowDefinition4.Height = 100.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4})
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1523, 610)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtislemcinsi
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem3.TextToControlDistance = 6
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem3.Text = "İşlem Cinsi"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtkategori
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem4.TextToControlDistance = 6
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem4.Text = "Ödeme/Tahsilat Şekli"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem2.Control = Me.txtaciklama
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem2.TextToControlDistance = 6
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1507, 72)
        Me.LayoutControlItem2.Text = "Açıklama"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtkarttip
        Me.LayoutControlItem5.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem5.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem5.TextToControlDistance = 6
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem5.Text = "Kart Tipi"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtkartkod
        Me.LayoutControlItem6.Location = New System.Drawing.Point(280, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem6.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem6.TextToControlDistance = 6
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem6.Text = "Kart Kodu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtkartunvan
        Me.LayoutControlItem7.Location = New System.Drawing.Point(560, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem7.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem7.TextToControlDistance = 6
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.Size = New System.Drawing.Size(600, 26)
        Me.LayoutControlItem7.Text = "Kart Ünvanı"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtcarkod
        Me.LayoutControlItem12.Location = New System.Drawing.Point(280, 52)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem12.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem12.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem12.TextToControlDistance = 6
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem12.Text = "Cari Kod"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtcarunvan
        Me.LayoutControlItem13.Location = New System.Drawing.Point(560, 52)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem13.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem13.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem13.TextToControlDistance = 6
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.Size = New System.Drawing.Size(600, 26)
        Me.LayoutControlItem13.Text = "Cari Ünvan"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem15})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlGroup2.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlGroup2.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.ShowInCustomizationForm = False
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1507, 320)
        Me.LayoutControlGroup2.Text = "Tahsilat / Ödeme Detayları"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.GridControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1495, 326)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.StandaloneBarDockControl2
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1495, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtparabirimi
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem9.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem9.TextToControlDistance = 6
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.Size = New System.Drawing.Size(190, 26)
        Me.LayoutControlItem9.Text = "Döviz Kodu"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtdovtur
        Me.LayoutControlItem10.Location = New System.Drawing.Point(190, 78)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem10.OptionsTableLayoutItem.RowIndex = 4
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem10.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        Me.LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(560, 176)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.EmptySpaceItem1.OptionsTableLayoutItem.RowIndex = 3
        Me.EmptySpaceItem1.OptionsTableLayoutItem.ColumnSpan = 1
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(600, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtid
        Me.LayoutControlItem11.Location = New System.Drawing.Point(1160, 176)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem11.OptionsTableLayoutItem.RowIndex = 3
        Me.LayoutControlItem11.OptionsTableLayoutItem.ColumnSpan = 1
        Me.LayoutControlItem11.Size = New System.Drawing.Size(347, 30)
        Me.LayoutControlItem11.Text = "id"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txttar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 0
        Me.LayoutControlItem1.OptionsTableLayoutItem.RowIndex = 0
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnSpan = 2
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.LayoutControlItem1.TextToControlDistance = 6
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem1.Text = "Tarih"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'itemFaturaVadeTarihi
        '
        Me.itemFaturaVadeTarihi.Control = Me.txtFaturaVadeTarihi
        Me.itemFaturaVadeTarihi.Name = "itemFaturaVadeTarihi"
        Me.itemFaturaVadeTarihi.OptionsTableLayoutItem.RowIndex = 1
        Me.itemFaturaVadeTarihi.OptionsTableLayoutItem.ColumnSpan = 2
        Me.itemFaturaVadeTarihi.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 10, 2, 2)
        Me.itemFaturaVadeTarihi.TextToControlDistance = 6
        Me.itemFaturaVadeTarihi.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.itemFaturaVadeTarihi.Text = "Fatura Vade Tarihi"
        Me.itemFaturaVadeTarihi.TextSize = New System.Drawing.Size(112, 13)
        '
        'FrmOdemeTopluGiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1523, 683)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmOdemeTopluGiris.IconOptions.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1200, 650)
        Me.Name = "FrmOdemeTopluGiris"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finans Toplu Plan Girişi"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BarManagerDetay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTopluFinans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOdeme.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOdeme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIslem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookKategori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboKartTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKartKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secCariKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboDovizKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboDovizTur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdovtur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzkod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzkod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemOzkod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzkod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkategori.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaturaVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemFaturaVadeTarihi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIslemBilgileri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpKartCari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOzelKodlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
