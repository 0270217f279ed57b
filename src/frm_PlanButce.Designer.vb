<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_PlanButce
    Inherits DevExpress.XtraEditors.XtraForm

    'Form projeden Dispose içine eklenir.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PlanButce))
        Me.barManagerMain = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barActions = New DevExpress.XtraBars.Bar()
        Me.barKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.barYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.barSil = New DevExpress.XtraBars.BarButtonItem()
        Me.barYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.barTumunuSil = New DevExpress.XtraBars.BarButtonItem()
        Me.barYardim = New DevExpress.XtraBars.BarButtonItem()
        Me.barRaporla = New DevExpress.XtraBars.BarButtonItem()
        Me.barExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.barYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.barKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barStatus = New DevExpress.XtraBars.Bar()
        Me.barDockTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockRight = New DevExpress.XtraBars.BarDockControl()
        Me.TabControlMain = New DevExpress.XtraTab.XtraTabControl()
        Me.tpButceVeriGirisi = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerVeriGirisi = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GridButcePlan = New DevExpress.XtraGrid.GridControl()
        Me.gvButcePlan = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPlanId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlanHesapKodu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlanHesapAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPlanMiktar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelEditVeriGirisi = New DevExpress.XtraEditors.PanelControl()
        Me.grpButceKaydi = New DevExpress.XtraEditors.GroupControl()
        Me.lblHesap = New DevExpress.XtraEditors.LabelControl()
        Me.sluHesap = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gvSluHesap = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSluHesapKodu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSluHesapAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblMiktar = New DevExpress.XtraEditors.LabelControl()
        Me.txtMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.tpButceRapor = New DevExpress.XtraTab.XtraTabPage()
        Me.GridRapor = New DevExpress.XtraGrid.GridControl()
        Me.gvRapor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRaporHesapKodu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaporHesapAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaporPlanlanan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaporGerceklesen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaporFark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRaporOran = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelFilterRapor = New DevExpress.XtraEditors.PanelControl()
        Me.lblRaporFiltreBaslik = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaslangicRapor = New DevExpress.XtraEditors.LabelControl()
        Me.dtBaslangicRapor = New DevExpress.XtraEditors.DateEdit()
        Me.lblBitisRapor = New DevExpress.XtraEditors.LabelControl()
        Me.dtBitisRapor = New DevExpress.XtraEditors.DateEdit()
        Me.rgRaporSeviye = New DevExpress.XtraEditors.RadioGroup()
        Me.tpGelirGider = New DevExpress.XtraTab.XtraTabPage()
        Me.GridGG = New DevExpress.XtraGrid.GridControl()
        Me.gvGG = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGGHesapKodu = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGGHesapAdi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGGTip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGGTutar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelFilterGG = New DevExpress.XtraEditors.PanelControl()
        Me.lblGGFiltreBaslik = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaslangicGG = New DevExpress.XtraEditors.LabelControl()
        Me.dtBaslangicGG = New DevExpress.XtraEditors.DateEdit()
        Me.lblBitisGG = New DevExpress.XtraEditors.LabelControl()
        Me.dtBitisGG = New DevExpress.XtraEditors.DateEdit()
        CType(Me.barManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.tpButceVeriGirisi.SuspendLayout()
        CType(Me.SplitContainerVeriGirisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerVeriGirisi.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerVeriGirisi.Panel1.SuspendLayout()
        CType(Me.SplitContainerVeriGirisi.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerVeriGirisi.Panel2.SuspendLayout()
        Me.SplitContainerVeriGirisi.SuspendLayout()
        CType(Me.GridButcePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvButcePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelEditVeriGirisi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEditVeriGirisi.SuspendLayout()
        CType(Me.grpButceKaydi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpButceKaydi.SuspendLayout()
        CType(Me.sluHesap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSluHesap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpButceRapor.SuspendLayout()
        CType(Me.GridRapor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRapor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFilterRapor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFilterRapor.SuspendLayout()
        CType(Me.dtBaslangicRapor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBaslangicRapor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBitisRapor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBitisRapor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgRaporSeviye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGelirGider.SuspendLayout()
        CType(Me.GridGG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvGG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFilterGG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFilterGG.SuspendLayout()
        CType(Me.dtBaslangicGG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBaslangicGG.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBitisGG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBitisGG.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManagerMain
        '
        Me.barManagerMain.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barActions, Me.barStatus})
        Me.barManagerMain.DockControls.Add(Me.barDockTop)
        Me.barManagerMain.DockControls.Add(Me.barDockBottom)
        Me.barManagerMain.DockControls.Add(Me.barDockLeft)
        Me.barManagerMain.DockControls.Add(Me.barDockRight)
        Me.barManagerMain.Form = Me
        Me.barManagerMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barYeni, Me.barKaydet, Me.barSil, Me.barYapistir, Me.barTumunuSil, Me.barYardim, Me.barRaporla, Me.barExcel, Me.barYenile, Me.barKapat})
        Me.barManagerMain.MaxItemId = 12
        Me.barManagerMain.StatusBar = Me.barStatus
        '
        'barActions
        '
        Me.barActions.BarName = "Bütçe İşlemleri"
        Me.barActions.DockCol = 0
        Me.barActions.DockRow = 0
        Me.barActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barKaydet, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.barSil), New DevExpress.XtraBars.LinkPersistInfo(Me.barYapistir, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barTumunuSil), New DevExpress.XtraBars.LinkPersistInfo(Me.barYardim), New DevExpress.XtraBars.LinkPersistInfo(Me.barRaporla, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barExcel), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barActions.OptionsBar.AllowQuickCustomization = False
        Me.barActions.OptionsBar.DrawBorder = False
        Me.barActions.OptionsBar.DrawDragBorder = False
        Me.barActions.OptionsBar.MultiLine = True
        Me.barActions.OptionsBar.UseWholeRow = True
        Me.barActions.Text = "Bütçe İşlemleri"
        '
        'barKaydet
        '
        Me.barKaydet.Caption = "Kaydet"
        Me.barKaydet.Hint = "Bütçe kaydını kaydet"
        Me.barKaydet.Id = 2
        Me.barKaydet.ImageOptions.Image = My.Resources.Resources.save_16x16
        Me.barKaydet.Name = "barKaydet"
        Me.barKaydet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barYeni
        '
        Me.barYeni.Caption = "Yeni"
        Me.barYeni.Hint = "Yeni bütçe kaydı"
        Me.barYeni.Id = 1
        Me.barYeni.ImageOptions.Image = My.Resources.Resources.add_16x16
        Me.barYeni.Name = "barYeni"
        Me.barYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barSil
        '
        Me.barSil.Caption = "Sil"
        Me.barSil.Hint = "Seçili bütçe kaydını sil"
        Me.barSil.Id = 3
        Me.barSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.barSil.Name = "barSil"
        Me.barSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barYapistir
        '
        Me.barYapistir.Caption = "Excel'den Yapıştır"
        Me.barYapistir.Hint = "Panodaki bütçe satırlarını içeri aktar"
        Me.barYapistir.Id = 4
        Me.barYapistir.ImageOptions.Image = CType(resources.GetObject("barYapistir.ImageOptions.Image"), System.Drawing.Image)
        Me.barYapistir.Name = "barYapistir"
        Me.barYapistir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barTumunuSil
        '
        Me.barTumunuSil.Caption = "Tümünü Sil"
        Me.barTumunuSil.Hint = "Tüm bütçe kayıtlarını sil"
        Me.barTumunuSil.Id = 5
        Me.barTumunuSil.ImageOptions.Image = My.Resources.Resources.deletelist_16x16
        Me.barTumunuSil.Name = "barTumunuSil"
        Me.barTumunuSil.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barYardim
        '
        Me.barYardim.Caption = "Aktarım Yardımı"
        Me.barYardim.Hint = "Excel'den yapıştırma biçimini göster"
        Me.barYardim.Id = 6
        Me.barYardim.ImageOptions.Image = My.Resources.Resources.info_16x16
        Me.barYardim.Name = "barYardim"
        Me.barYardim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barRaporla
        '
        Me.barRaporla.Caption = "Raporla"
        Me.barRaporla.Hint = "Seçili tarihler için raporu hazırla"
        Me.barRaporla.Id = 7
        Me.barRaporla.ImageOptions.Image = CType(resources.GetObject("barRaporla.ImageOptions.Image"), System.Drawing.Image)
        Me.barRaporla.Name = "barRaporla"
        Me.barRaporla.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barExcel
        '
        Me.barExcel.Caption = "Excel'e Aktar"
        Me.barExcel.Hint = "Görünen raporu Excel'e aktar"
        Me.barExcel.Id = 8
        Me.barExcel.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.barExcel.Name = "barExcel"
        Me.barExcel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barYenile
        '
        Me.barYenile.Caption = "Yenile"
        Me.barYenile.Hint = "Muhasebe hesap planını ve verileri yenile"
        Me.barYenile.Id = 9
        Me.barYenile.ImageOptions.Image = CType(resources.GetObject("barYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.barYenile.Name = "barYenile"
        '
        'barKapat
        '
        Me.barKapat.Caption = "Kapat"
        Me.barKapat.Hint = "Ekranı kapat"
        Me.barKapat.Id = 10
        Me.barKapat.ImageOptions.Image = CType(resources.GetObject("barKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.barKapat.Name = "barKapat"
        '
        'barStatus
        '
        Me.barStatus.BarName = "Durum"
        Me.barStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.barStatus.DockCol = 0
        Me.barStatus.DockRow = 0
        Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.barStatus.OptionsBar.AllowQuickCustomization = False
        Me.barStatus.OptionsBar.DrawDragBorder = False
        Me.barStatus.OptionsBar.UseWholeRow = True
        Me.barStatus.Text = "Durum"
        '
        'barDockTop
        '
        Me.barDockTop.CausesValidation = False
        Me.barDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockTop.Manager = Me.barManagerMain
        Me.barDockTop.Size = New System.Drawing.Size(1240, 33)
        '
        'barDockBottom
        '
        Me.barDockBottom.CausesValidation = False
        Me.barDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockBottom.Location = New System.Drawing.Point(0, 735)
        Me.barDockBottom.Manager = Me.barManagerMain
        Me.barDockBottom.Size = New System.Drawing.Size(1240, 25)
        '
        'barDockLeft
        '
        Me.barDockLeft.CausesValidation = False
        Me.barDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockLeft.Manager = Me.barManagerMain
        Me.barDockLeft.Size = New System.Drawing.Size(0, 702)
        '
        'barDockRight
        '
        Me.barDockRight.CausesValidation = False
        Me.barDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockRight.Location = New System.Drawing.Point(1240, 33)
        Me.barDockRight.Manager = Me.barManagerMain
        Me.barDockRight.Size = New System.Drawing.Size(0, 702)
        '
        'TabControlMain
        '
        Me.TabControlMain.AppearancePage.Header.Font = New System.Drawing.Font("Segoe UI", 9.5!)
        Me.TabControlMain.AppearancePage.Header.Options.UseFont = True
        Me.TabControlMain.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold)
        Me.TabControlMain.AppearancePage.HeaderActive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabControlMain.AppearancePage.HeaderActive.Options.UseFont = True
        Me.TabControlMain.AppearancePage.HeaderActive.Options.UseForeColor = True
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlMain.Location = New System.Drawing.Point(0, 33)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedTabPage = Me.tpButceVeriGirisi
        Me.TabControlMain.Size = New System.Drawing.Size(1240, 702)
        Me.TabControlMain.TabIndex = 0
        Me.TabControlMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpButceVeriGirisi, Me.tpButceRapor, Me.tpGelirGider})
        '
        'tpButceVeriGirisi
        '
        Me.tpButceVeriGirisi.Controls.Add(Me.SplitContainerVeriGirisi)
        Me.tpButceVeriGirisi.Name = "tpButceVeriGirisi"
        Me.tpButceVeriGirisi.Padding = New System.Windows.Forms.Padding(8)
        Me.tpButceVeriGirisi.Size = New System.Drawing.Size(1238, 675)
        Me.tpButceVeriGirisi.Text = "Bütçe Planı"
        '
        'SplitContainerVeriGirisi
        '
        Me.SplitContainerVeriGirisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerVeriGirisi.Location = New System.Drawing.Point(8, 8)
        Me.SplitContainerVeriGirisi.Name = "SplitContainerVeriGirisi"
        '
        'SplitContainerVeriGirisi.Panel1
        '
        Me.SplitContainerVeriGirisi.Panel1.Controls.Add(Me.GridButcePlan)
        Me.SplitContainerVeriGirisi.Panel1.Text = "Bütçe Listesi"
        '
        'SplitContainerVeriGirisi.Panel2
        '
        Me.SplitContainerVeriGirisi.Panel2.Controls.Add(Me.PanelEditVeriGirisi)
        Me.SplitContainerVeriGirisi.Panel2.Text = "Bütçe Kaydı"
        Me.SplitContainerVeriGirisi.Size = New System.Drawing.Size(1222, 659)
        Me.SplitContainerVeriGirisi.SplitterPosition = 830
        Me.SplitContainerVeriGirisi.TabIndex = 0
        '
        'GridButcePlan
        '
        Me.GridButcePlan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridButcePlan.Location = New System.Drawing.Point(0, 0)
        Me.GridButcePlan.MainView = Me.gvButcePlan
        Me.GridButcePlan.MenuManager = Me.barManagerMain
        Me.GridButcePlan.Name = "GridButcePlan"
        Me.GridButcePlan.Size = New System.Drawing.Size(830, 659)
        Me.GridButcePlan.TabIndex = 0
        Me.GridButcePlan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvButcePlan})
        '
        'gvButcePlan
        '
        Me.gvButcePlan.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.gvButcePlan.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvButcePlan.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvButcePlan.Appearance.FocusedRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.gvButcePlan.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvButcePlan.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvButcePlan.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvButcePlan.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvButcePlan.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gvButcePlan.Appearance.Row.Options.UseFont = True
        Me.gvButcePlan.ColumnPanelRowHeight = 32
        Me.gvButcePlan.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPlanId, Me.colPlanHesapKodu, Me.colPlanHesapAdi, Me.colPlanMiktar})
        Me.gvButcePlan.GridControl = Me.GridButcePlan
        Me.gvButcePlan.Name = "gvButcePlan"
        Me.gvButcePlan.OptionsBehavior.Editable = False
        Me.gvButcePlan.OptionsFind.AlwaysVisible = True
        Me.gvButcePlan.OptionsFind.FindDelay = 300
        Me.gvButcePlan.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvButcePlan.OptionsView.ColumnAutoWidth = False
        Me.gvButcePlan.OptionsView.EnableAppearanceEvenRow = True
        Me.gvButcePlan.OptionsView.ShowAutoFilterRow = True
        Me.gvButcePlan.OptionsView.ShowFooter = True
        Me.gvButcePlan.OptionsView.ShowGroupPanel = False
        Me.gvButcePlan.RowHeight = 28
        '
        'colPlanId
        '
        Me.colPlanId.Caption = "ID"
        Me.colPlanId.FieldName = "ID"
        Me.colPlanId.Name = "colPlanId"
        '
        'colPlanHesapKodu
        '
        Me.colPlanHesapKodu.Caption = "Hesap Kodu"
        Me.colPlanHesapKodu.FieldName = "HESAPKODU"
        Me.colPlanHesapKodu.Name = "colPlanHesapKodu"
        Me.colPlanHesapKodu.Visible = True
        Me.colPlanHesapKodu.VisibleIndex = 0
        Me.colPlanHesapKodu.Width = 150
        '
        'colPlanHesapAdi
        '
        Me.colPlanHesapAdi.Caption = "Hesap Adı"
        Me.colPlanHesapAdi.FieldName = "HESAPADI"
        Me.colPlanHesapAdi.Name = "colPlanHesapAdi"
        Me.colPlanHesapAdi.Visible = True
        Me.colPlanHesapAdi.VisibleIndex = 1
        Me.colPlanHesapAdi.Width = 430
        '
        'colPlanMiktar
        '
        Me.colPlanMiktar.Caption = "Bütçe Tutarı"
        Me.colPlanMiktar.DisplayFormat.FormatString = "n2"
        Me.colPlanMiktar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlanMiktar.FieldName = "BUTCE_TUTARI"
        Me.colPlanMiktar.Name = "colPlanMiktar"
        Me.colPlanMiktar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BUTCE_TUTARI", "Toplam: {0:n2}")})
        Me.colPlanMiktar.Visible = True
        Me.colPlanMiktar.VisibleIndex = 2
        Me.colPlanMiktar.Width = 180
        '
        'PanelEditVeriGirisi
        '
        Me.PanelEditVeriGirisi.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelEditVeriGirisi.Appearance.Options.UseBackColor = True
        Me.PanelEditVeriGirisi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEditVeriGirisi.Controls.Add(Me.grpButceKaydi)
        Me.PanelEditVeriGirisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEditVeriGirisi.Location = New System.Drawing.Point(0, 0)
        Me.PanelEditVeriGirisi.Name = "PanelEditVeriGirisi"
        Me.PanelEditVeriGirisi.Padding = New System.Windows.Forms.Padding(20)
        Me.PanelEditVeriGirisi.Size = New System.Drawing.Size(380, 659)
        Me.PanelEditVeriGirisi.TabIndex = 0
        '
        'grpButceKaydi
        '
        Me.grpButceKaydi.Appearance.BackColor = System.Drawing.Color.White
        Me.grpButceKaydi.Appearance.Options.UseBackColor = True
        Me.grpButceKaydi.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.grpButceKaydi.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.grpButceKaydi.AppearanceCaption.Options.UseFont = True
        Me.grpButceKaydi.AppearanceCaption.Options.UseForeColor = True
        Me.grpButceKaydi.Controls.Add(Me.lblHesap)
        Me.grpButceKaydi.Controls.Add(Me.sluHesap)
        Me.grpButceKaydi.Controls.Add(Me.lblMiktar)
        Me.grpButceKaydi.Controls.Add(Me.txtMiktar)
        Me.grpButceKaydi.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpButceKaydi.Location = New System.Drawing.Point(20, 20)
        Me.grpButceKaydi.Name = "grpButceKaydi"
        Me.grpButceKaydi.Size = New System.Drawing.Size(340, 214)
        Me.grpButceKaydi.TabIndex = 0
        Me.grpButceKaydi.Text = "Bütçe Kaydı"
        '
        'lblHesap
        '
        Me.lblHesap.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblHesap.Appearance.Options.UseFont = True
        Me.lblHesap.Location = New System.Drawing.Point(24, 48)
        Me.lblHesap.Name = "lblHesap"
        Me.lblHesap.Size = New System.Drawing.Size(94, 15)
        Me.lblHesap.TabIndex = 1
        Me.lblHesap.Text = "Muhasebe Hesabı"
        '
        'sluHesap
        '
        Me.sluHesap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sluHesap.Location = New System.Drawing.Point(24, 70)
        Me.sluHesap.MenuManager = Me.barManagerMain
        Me.sluHesap.Name = "sluHesap"
        Me.sluHesap.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.sluHesap.Properties.Appearance.Options.UseFont = True
        Me.sluHesap.Properties.AutoHeight = False
        Me.sluHesap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluHesap.Properties.NullText = "Hesap kodu veya adı ile arayın..."
        Me.sluHesap.Properties.PopupView = Me.gvSluHesap
        Me.sluHesap.Size = New System.Drawing.Size(292, 32)
        Me.sluHesap.TabIndex = 2
        '
        'gvSluHesap
        '
        Me.gvSluHesap.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSluHesapKodu, Me.colSluHesapAdi})
        Me.gvSluHesap.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvSluHesap.Name = "gvSluHesap"
        Me.gvSluHesap.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSluHesap.OptionsView.ShowAutoFilterRow = True
        Me.gvSluHesap.OptionsView.ShowGroupPanel = False
        '
        'colSluHesapKodu
        '
        Me.colSluHesapKodu.Caption = "Hesap Kodu"
        Me.colSluHesapKodu.FieldName = "HESAPKODU"
        Me.colSluHesapKodu.Name = "colSluHesapKodu"
        Me.colSluHesapKodu.Visible = True
        Me.colSluHesapKodu.VisibleIndex = 0
        Me.colSluHesapKodu.Width = 140
        '
        'colSluHesapAdi
        '
        Me.colSluHesapAdi.Caption = "Hesap Adı"
        Me.colSluHesapAdi.FieldName = "HESAPADI"
        Me.colSluHesapAdi.Name = "colSluHesapAdi"
        Me.colSluHesapAdi.Visible = True
        Me.colSluHesapAdi.VisibleIndex = 1
        Me.colSluHesapAdi.Width = 340
        '
        'lblMiktar
        '
        Me.lblMiktar.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblMiktar.Appearance.Options.UseFont = True
        Me.lblMiktar.Location = New System.Drawing.Point(24, 126)
        Me.lblMiktar.Name = "lblMiktar"
        Me.lblMiktar.Size = New System.Drawing.Size(119, 15)
        Me.lblMiktar.TabIndex = 3
        Me.lblMiktar.Text = "Planlanan Bütçe Tutarı"
        '
        'txtMiktar
        '
        Me.txtMiktar.Location = New System.Drawing.Point(24, 148)
        Me.txtMiktar.MenuManager = Me.barManagerMain
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.AutoHeight = False
        Me.txtMiktar.Properties.Mask.EditMask = "n2"
        Me.txtMiktar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMiktar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMiktar.Size = New System.Drawing.Size(200, 32)
        Me.txtMiktar.TabIndex = 4
        '
        'tpButceRapor
        '
        Me.tpButceRapor.Controls.Add(Me.GridRapor)
        Me.tpButceRapor.Controls.Add(Me.PanelFilterRapor)
        Me.tpButceRapor.Name = "tpButceRapor"
        Me.tpButceRapor.Padding = New System.Windows.Forms.Padding(8)
        Me.tpButceRapor.Size = New System.Drawing.Size(1238, 675)
        Me.tpButceRapor.Text = "Plan / Gerçekleşen"
        '
        'GridRapor
        '
        Me.GridRapor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRapor.Location = New System.Drawing.Point(8, 80)
        Me.GridRapor.MainView = Me.gvRapor
        Me.GridRapor.MenuManager = Me.barManagerMain
        Me.GridRapor.Name = "GridRapor"
        Me.GridRapor.Size = New System.Drawing.Size(1222, 587)
        Me.GridRapor.TabIndex = 1
        Me.GridRapor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRapor})
        '
        'gvRapor
        '
        Me.gvRapor.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.gvRapor.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvRapor.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvRapor.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRapor.ColumnPanelRowHeight = 32
        Me.gvRapor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRaporHesapKodu, Me.colRaporHesapAdi, Me.colRaporPlanlanan, Me.colRaporGerceklesen, Me.colRaporFark, Me.colRaporOran})
        Me.gvRapor.GridControl = Me.GridRapor
        Me.gvRapor.Name = "gvRapor"
        Me.gvRapor.OptionsBehavior.Editable = False
        Me.gvRapor.OptionsFind.AlwaysVisible = True
        Me.gvRapor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvRapor.OptionsView.ColumnAutoWidth = False
        Me.gvRapor.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRapor.OptionsView.ShowAutoFilterRow = True
        Me.gvRapor.OptionsView.ShowFooter = True
        Me.gvRapor.OptionsView.ShowGroupPanel = False
        Me.gvRapor.RowHeight = 28
        '
        'colRaporHesapKodu
        '
        Me.colRaporHesapKodu.Caption = "Hesap Kodu"
        Me.colRaporHesapKodu.FieldName = "HESAPKODU"
        Me.colRaporHesapKodu.Name = "colRaporHesapKodu"
        Me.colRaporHesapKodu.Visible = True
        Me.colRaporHesapKodu.VisibleIndex = 0
        Me.colRaporHesapKodu.Width = 150
        '
        'colRaporHesapAdi
        '
        Me.colRaporHesapAdi.Caption = "Hesap Adı"
        Me.colRaporHesapAdi.FieldName = "HESAPADI"
        Me.colRaporHesapAdi.Name = "colRaporHesapAdi"
        Me.colRaporHesapAdi.Visible = True
        Me.colRaporHesapAdi.VisibleIndex = 1
        Me.colRaporHesapAdi.Width = 360
        '
        'colRaporPlanlanan
        '
        Me.colRaporPlanlanan.Caption = "Planlanan"
        Me.colRaporPlanlanan.DisplayFormat.FormatString = "n2"
        Me.colRaporPlanlanan.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRaporPlanlanan.FieldName = "PLANLANAN"
        Me.colRaporPlanlanan.Name = "colRaporPlanlanan"
        Me.colRaporPlanlanan.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PLANLANAN", "{0:n2}")})
        Me.colRaporPlanlanan.Visible = True
        Me.colRaporPlanlanan.VisibleIndex = 2
        Me.colRaporPlanlanan.Width = 160
        '
        'colRaporGerceklesen
        '
        Me.colRaporGerceklesen.Caption = "Gerçekleşen"
        Me.colRaporGerceklesen.DisplayFormat.FormatString = "n2"
        Me.colRaporGerceklesen.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRaporGerceklesen.FieldName = "GERCEKLESEN"
        Me.colRaporGerceklesen.Name = "colRaporGerceklesen"
        Me.colRaporGerceklesen.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GERCEKLESEN", "{0:n2}")})
        Me.colRaporGerceklesen.Visible = True
        Me.colRaporGerceklesen.VisibleIndex = 3
        Me.colRaporGerceklesen.Width = 160
        '
        'colRaporFark
        '
        Me.colRaporFark.Caption = "Kalan / Fark"
        Me.colRaporFark.DisplayFormat.FormatString = "n2"
        Me.colRaporFark.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRaporFark.FieldName = "FARK"
        Me.colRaporFark.Name = "colRaporFark"
        Me.colRaporFark.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FARK", "{0:n2}")})
        Me.colRaporFark.Visible = True
        Me.colRaporFark.VisibleIndex = 4
        Me.colRaporFark.Width = 160
        '
        'colRaporOran
        '
        Me.colRaporOran.Caption = "Gerçekleşme (%)"
        Me.colRaporOran.DisplayFormat.FormatString = "n2"
        Me.colRaporOran.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRaporOran.FieldName = "ORAN"
        Me.colRaporOran.Name = "colRaporOran"
        Me.colRaporOran.Visible = True
        Me.colRaporOran.VisibleIndex = 5
        Me.colRaporOran.Width = 140
        '
        'PanelFilterRapor
        '
        Me.PanelFilterRapor.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFilterRapor.Appearance.Options.UseBackColor = True
        Me.PanelFilterRapor.Controls.Add(Me.lblRaporFiltreBaslik)
        Me.PanelFilterRapor.Controls.Add(Me.lblBaslangicRapor)
        Me.PanelFilterRapor.Controls.Add(Me.dtBaslangicRapor)
        Me.PanelFilterRapor.Controls.Add(Me.lblBitisRapor)
        Me.PanelFilterRapor.Controls.Add(Me.dtBitisRapor)
        Me.PanelFilterRapor.Controls.Add(Me.rgRaporSeviye)
        Me.PanelFilterRapor.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFilterRapor.Location = New System.Drawing.Point(8, 8)
        Me.PanelFilterRapor.Name = "PanelFilterRapor"
        Me.PanelFilterRapor.Size = New System.Drawing.Size(1222, 72)
        Me.PanelFilterRapor.TabIndex = 0
        '
        'lblRaporFiltreBaslik
        '
        Me.lblRaporFiltreBaslik.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold)
        Me.lblRaporFiltreBaslik.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.lblRaporFiltreBaslik.Appearance.Options.UseFont = True
        Me.lblRaporFiltreBaslik.Appearance.Options.UseForeColor = True
        Me.lblRaporFiltreBaslik.Location = New System.Drawing.Point(16, 10)
        Me.lblRaporFiltreBaslik.Name = "lblRaporFiltreBaslik"
        Me.lblRaporFiltreBaslik.Size = New System.Drawing.Size(88, 17)
        Me.lblRaporFiltreBaslik.TabIndex = 0
        Me.lblRaporFiltreBaslik.Text = "Rapor Filtreleri"
        '
        'lblBaslangicRapor
        '
        Me.lblBaslangicRapor.Location = New System.Drawing.Point(16, 43)
        Me.lblBaslangicRapor.Name = "lblBaslangicRapor"
        Me.lblBaslangicRapor.Size = New System.Drawing.Size(44, 13)
        Me.lblBaslangicRapor.TabIndex = 1
        Me.lblBaslangicRapor.Text = "Başlangıç"
        '
        'dtBaslangicRapor
        '
        Me.dtBaslangicRapor.EditValue = Nothing
        Me.dtBaslangicRapor.Location = New System.Drawing.Point(76, 36)
        Me.dtBaslangicRapor.Name = "dtBaslangicRapor"
        Me.dtBaslangicRapor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBaslangicRapor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBaslangicRapor.Size = New System.Drawing.Size(118, 22)
        Me.dtBaslangicRapor.TabIndex = 1
        '
        'lblBitisRapor
        '
        Me.lblBitisRapor.Location = New System.Drawing.Point(210, 43)
        Me.lblBitisRapor.Name = "lblBitisRapor"
        Me.lblBitisRapor.Size = New System.Drawing.Size(19, 13)
        Me.lblBitisRapor.TabIndex = 2
        Me.lblBitisRapor.Text = "Bitiş"
        '
        'dtBitisRapor
        '
        Me.dtBitisRapor.EditValue = Nothing
        Me.dtBitisRapor.Location = New System.Drawing.Point(246, 36)
        Me.dtBitisRapor.Name = "dtBitisRapor"
        Me.dtBitisRapor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBitisRapor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBitisRapor.Size = New System.Drawing.Size(118, 22)
        Me.dtBitisRapor.TabIndex = 3
        '
        'rgRaporSeviye
        '
        Me.rgRaporSeviye.Location = New System.Drawing.Point(390, 31)
        Me.rgRaporSeviye.Name = "rgRaporSeviye"
        Me.rgRaporSeviye.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Seviye 1 (3 Hane)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Seviye 2 (6 Hane)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(15, "Detay")})
        Me.rgRaporSeviye.Size = New System.Drawing.Size(410, 32)
        Me.rgRaporSeviye.TabIndex = 4
        '
        'tpGelirGider
        '
        Me.tpGelirGider.Controls.Add(Me.GridGG)
        Me.tpGelirGider.Controls.Add(Me.PanelFilterGG)
        Me.tpGelirGider.Name = "tpGelirGider"
        Me.tpGelirGider.Padding = New System.Windows.Forms.Padding(8)
        Me.tpGelirGider.Size = New System.Drawing.Size(1238, 675)
        Me.tpGelirGider.Text = "Gelir / Gider Analizi"
        '
        'GridGG
        '
        Me.GridGG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGG.Location = New System.Drawing.Point(8, 80)
        Me.GridGG.MainView = Me.gvGG
        Me.GridGG.MenuManager = Me.barManagerMain
        Me.GridGG.Name = "GridGG"
        Me.GridGG.Size = New System.Drawing.Size(1222, 587)
        Me.GridGG.TabIndex = 1
        Me.GridGG.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvGG})
        '
        'gvGG
        '
        Me.gvGG.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.gvGG.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvGG.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gvGG.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvGG.ColumnPanelRowHeight = 32
        Me.gvGG.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGGHesapKodu, Me.colGGHesapAdi, Me.colGGTip, Me.colGGTutar})
        Me.gvGG.GridControl = Me.GridGG
        Me.gvGG.Name = "gvGG"
        Me.gvGG.OptionsBehavior.Editable = False
        Me.gvGG.OptionsFind.AlwaysVisible = True
        Me.gvGG.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvGG.OptionsView.ColumnAutoWidth = False
        Me.gvGG.OptionsView.EnableAppearanceEvenRow = True
        Me.gvGG.OptionsView.ShowAutoFilterRow = True
        Me.gvGG.OptionsView.ShowFooter = True
        Me.gvGG.OptionsView.ShowGroupPanel = False
        Me.gvGG.RowHeight = 28
        '
        'colGGHesapKodu
        '
        Me.colGGHesapKodu.Caption = "Hesap Kodu"
        Me.colGGHesapKodu.FieldName = "HESAPKODU"
        Me.colGGHesapKodu.Name = "colGGHesapKodu"
        Me.colGGHesapKodu.Visible = True
        Me.colGGHesapKodu.VisibleIndex = 0
        Me.colGGHesapKodu.Width = 150
        '
        'colGGHesapAdi
        '
        Me.colGGHesapAdi.Caption = "Hesap Adı"
        Me.colGGHesapAdi.FieldName = "HESAPADI"
        Me.colGGHesapAdi.Name = "colGGHesapAdi"
        Me.colGGHesapAdi.Visible = True
        Me.colGGHesapAdi.VisibleIndex = 1
        Me.colGGHesapAdi.Width = 420
        '
        'colGGTip
        '
        Me.colGGTip.Caption = "Tür"
        Me.colGGTip.FieldName = "TIP"
        Me.colGGTip.Name = "colGGTip"
        Me.colGGTip.Visible = True
        Me.colGGTip.VisibleIndex = 2
        Me.colGGTip.Width = 120
        '
        'colGGTutar
        '
        Me.colGGTutar.Caption = "Tutar"
        Me.colGGTutar.DisplayFormat.FormatString = "n2"
        Me.colGGTutar.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGGTutar.FieldName = "TUTAR"
        Me.colGGTutar.Name = "colGGTutar"
        Me.colGGTutar.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TUTAR", "{0:n2}")})
        Me.colGGTutar.Visible = True
        Me.colGGTutar.VisibleIndex = 3
        Me.colGGTutar.Width = 160
        '
        'PanelFilterGG
        '
        Me.PanelFilterGG.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFilterGG.Appearance.Options.UseBackColor = True
        Me.PanelFilterGG.Controls.Add(Me.lblGGFiltreBaslik)
        Me.PanelFilterGG.Controls.Add(Me.lblBaslangicGG)
        Me.PanelFilterGG.Controls.Add(Me.dtBaslangicGG)
        Me.PanelFilterGG.Controls.Add(Me.lblBitisGG)
        Me.PanelFilterGG.Controls.Add(Me.dtBitisGG)
        Me.PanelFilterGG.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFilterGG.Location = New System.Drawing.Point(8, 8)
        Me.PanelFilterGG.Name = "PanelFilterGG"
        Me.PanelFilterGG.Size = New System.Drawing.Size(1222, 72)
        Me.PanelFilterGG.TabIndex = 0
        '
        'lblGGFiltreBaslik
        '
        Me.lblGGFiltreBaslik.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold)
        Me.lblGGFiltreBaslik.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.lblGGFiltreBaslik.Appearance.Options.UseFont = True
        Me.lblGGFiltreBaslik.Appearance.Options.UseForeColor = True
        Me.lblGGFiltreBaslik.Location = New System.Drawing.Point(16, 10)
        Me.lblGGFiltreBaslik.Name = "lblGGFiltreBaslik"
        Me.lblGGFiltreBaslik.Size = New System.Drawing.Size(88, 17)
        Me.lblGGFiltreBaslik.TabIndex = 0
        Me.lblGGFiltreBaslik.Text = "Analiz Filtreleri"
        '
        'lblBaslangicGG
        '
        Me.lblBaslangicGG.Location = New System.Drawing.Point(16, 43)
        Me.lblBaslangicGG.Name = "lblBaslangicGG"
        Me.lblBaslangicGG.Size = New System.Drawing.Size(44, 13)
        Me.lblBaslangicGG.TabIndex = 1
        Me.lblBaslangicGG.Text = "Başlangıç"
        '
        'dtBaslangicGG
        '
        Me.dtBaslangicGG.EditValue = Nothing
        Me.dtBaslangicGG.Location = New System.Drawing.Point(76, 36)
        Me.dtBaslangicGG.Name = "dtBaslangicGG"
        Me.dtBaslangicGG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBaslangicGG.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBaslangicGG.Size = New System.Drawing.Size(118, 22)
        Me.dtBaslangicGG.TabIndex = 1
        '
        'lblBitisGG
        '
        Me.lblBitisGG.Location = New System.Drawing.Point(210, 43)
        Me.lblBitisGG.Name = "lblBitisGG"
        Me.lblBitisGG.Size = New System.Drawing.Size(19, 13)
        Me.lblBitisGG.TabIndex = 2
        Me.lblBitisGG.Text = "Bitiş"
        '
        'dtBitisGG
        '
        Me.dtBitisGG.EditValue = Nothing
        Me.dtBitisGG.Location = New System.Drawing.Point(246, 36)
        Me.dtBitisGG.Name = "dtBitisGG"
        Me.dtBitisGG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBitisGG.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtBitisGG.Size = New System.Drawing.Size(118, 22)
        Me.dtBitisGG.TabIndex = 3
        '
        'frm_PlanButce
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 760)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.barDockLeft)
        Me.Controls.Add(Me.barDockRight)
        Me.Controls.Add(Me.barDockBottom)
        Me.Controls.Add(Me.barDockTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.IconOptions.Image = CType(resources.GetObject("frm_PlanButce.IconOptions.Image"), System.Drawing.Image)
        Me.MinimumSize = New System.Drawing.Size(1040, 680)
        Me.Name = "frm_PlanButce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bütçe Yönetimi | Planlama ve Analiz"
        CType(Me.barManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.tpButceVeriGirisi.ResumeLayout(False)
        CType(Me.SplitContainerVeriGirisi.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerVeriGirisi.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerVeriGirisi.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerVeriGirisi.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerVeriGirisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerVeriGirisi.ResumeLayout(False)
        CType(Me.GridButcePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvButcePlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelEditVeriGirisi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEditVeriGirisi.ResumeLayout(False)
        CType(Me.grpButceKaydi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpButceKaydi.ResumeLayout(False)
        Me.grpButceKaydi.PerformLayout()
        CType(Me.sluHesap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSluHesap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpButceRapor.ResumeLayout(False)
        CType(Me.GridRapor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRapor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFilterRapor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFilterRapor.ResumeLayout(False)
        Me.PanelFilterRapor.PerformLayout()
        CType(Me.dtBaslangicRapor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBaslangicRapor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBitisRapor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBitisRapor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgRaporSeviye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGelirGider.ResumeLayout(False)
        CType(Me.GridGG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvGG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFilterGG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFilterGG.ResumeLayout(False)
        Me.PanelFilterGG.PerformLayout()
        CType(Me.dtBaslangicGG.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBaslangicGG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBitisGG.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBitisGG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barManagerMain As DevExpress.XtraBars.BarManager
    Friend WithEvents barActions As DevExpress.XtraBars.Bar
    Friend WithEvents barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents barYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barTumunuSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barYardim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barRaporla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TabControlMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpButceVeriGirisi As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerVeriGirisi As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridButcePlan As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvButcePlan As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPlanId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlanHesapKodu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlanHesapAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPlanMiktar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelEditVeriGirisi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpButceKaydi As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblHesap As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sluHesap As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents gvSluHesap As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSluHesapKodu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSluHesapAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblMiktar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMiktar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tpButceRapor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridRapor As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRapor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRaporHesapKodu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaporHesapAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaporPlanlanan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaporGerceklesen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaporFark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRaporOran As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelFilterRapor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRaporFiltreBaslik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaslangicRapor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtBaslangicRapor As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblBitisRapor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtBitisRapor As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgRaporSeviye As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tpGelirGider As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridGG As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvGG As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGGHesapKodu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGGHesapAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGGTip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGGTutar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelFilterGG As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGGFiltreBaslik As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBaslangicGG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtBaslangicGG As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblBitisGG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtBitisGG As DevExpress.XtraEditors.DateEdit
End Class
