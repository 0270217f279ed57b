Partial Class FrmButce
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PieSeriesLabel2 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel()
        Dim SeriesPoint3 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("gelir", New Object() {150000.0R}, 0)
        Dim SeriesPoint4 As DevExpress.XtraCharts.SeriesPoint = New DevExpress.XtraCharts.SeriesPoint("gider", New Object() {155555.0R}, 1)
        Dim PieSeriesView2 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmButce))
        Dim Button2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim Button3 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PivotGridField1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField3 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField4 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField5 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField17 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridControl2 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PivotGridField11 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField12 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField13 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField14 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField15 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField16 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOdemeFaturaVadeTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTahsilatFaturaVadeTarihi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtVadeOlcutu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtilktar = New DevExpress.XtraEditors.DateEdit()
        Me.txtsontar = New DevExpress.XtraEditors.DateEdit()
        Me.txtusd = New DevExpress.XtraEditors.TextEdit()
        Me.txteuro = New DevExpress.XtraEditors.TextEdit()
        Me.txtislemcinsi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txttopodeme = New DevExpress.XtraEditors.TextEdit()
        Me.txttoptahsilat = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevirtl = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevirusd = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevireuro = New DevExpress.XtraEditors.TextEdit()
        Me.txttopdevir = New DevExpress.XtraEditors.TextEdit()
        Me.txtfark = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PivotGridField6 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField7 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField8 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField9 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField10 = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.Panel2.SuspendLayout()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVadeOlcutu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtilktar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtilktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsontar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsontar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtusd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopodeme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttoptahsilat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdevirtl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdevirusd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdevireuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopdevir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SplitContainerControl2)
        Me.LayoutControl1.Controls.Add(Me.ChartControl1)
        Me.LayoutControl1.Controls.Add(Me.SplitContainerControl1)
        Me.LayoutControl1.Controls.Add(Me.txtVadeOlcutu)
        Me.LayoutControl1.Controls.Add(Me.txtilktar)
        Me.LayoutControl1.Controls.Add(Me.txtsontar)
        Me.LayoutControl1.Controls.Add(Me.txtusd)
        Me.LayoutControl1.Controls.Add(Me.txteuro)
        Me.LayoutControl1.Controls.Add(Me.txtislemcinsi)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.txttopodeme)
        Me.LayoutControl1.Controls.Add(Me.txttoptahsilat)
        Me.LayoutControl1.Controls.Add(Me.txtdevirtl)
        Me.LayoutControl1.Controls.Add(Me.txtdevirusd)
        Me.LayoutControl1.Controls.Add(Me.txtdevireuro)
        Me.LayoutControl1.Controls.Add(Me.txttopdevir)
        Me.LayoutControl1.Controls.Add(Me.txtfark)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1078, 431, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1205, 692)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Horizontal = False
        Me.SplitContainerControl2.Location = New System.Drawing.Point(10, 170)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PivotGridControl1)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.PivotGridControl2)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1185, 383)
        Me.SplitContainerControl2.SplitterPosition = 198
        Me.SplitContainerControl2.TabIndex = 20
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Appearance.ColumnHeaderArea.Options.UseTextOptions = True
        Me.PivotGridControl1.Appearance.ColumnHeaderArea.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridControl1.Appearance.CustomTotalCell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridControl1.Appearance.CustomTotalCell.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl1.Appearance.CustomTotalCell.Options.UseFont = True
        Me.PivotGridControl1.Appearance.CustomTotalCell.Options.UseForeColor = True
        Me.PivotGridControl1.Appearance.GrandTotalCell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridControl1.Appearance.GrandTotalCell.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl1.Appearance.GrandTotalCell.Options.UseFont = True
        Me.PivotGridControl1.Appearance.GrandTotalCell.Options.UseForeColor = True
        Me.PivotGridControl1.Appearance.HeaderArea.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl1.Appearance.HeaderArea.Options.UseForeColor = True
        Me.PivotGridControl1.Appearance.RowHeaderArea.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl1.Appearance.RowHeaderArea.Options.UseForeColor = True
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridField1, Me.PivotGridField2, Me.PivotGridField3, Me.PivotGridField4, Me.PivotGridField5, Me.PivotGridField17})
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 0)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsView.ShowColumnHeaders = False
        Me.PivotGridControl1.OptionsView.ShowDataHeaders = False
        Me.PivotGridControl1.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl1.OptionsView.ShowRowHeaders = False
        Me.PivotGridControl1.OptionsView.ShowRowTotals = False
        Me.PivotGridControl1.Size = New System.Drawing.Size(1185, 198)
        Me.PivotGridControl1.TabIndex = 0
        '
        'PivotGridField1
        '
        Me.PivotGridField1.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField1.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField1.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField1.Appearance.Value.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField1.Appearance.Value.Options.UseFont = True
        Me.PivotGridField1.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField1.Appearance.Value.Options.UseTextOptions = True
        Me.PivotGridField1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField1.AreaIndex = 0
        Me.PivotGridField1.Caption = "Dönem"
        Me.PivotGridField1.FieldName = "DONEM"
        Me.PivotGridField1.Name = "PivotGridField1"
        '
        'PivotGridField2
        '
        Me.PivotGridField2.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField2.AreaIndex = 0
        Me.PivotGridField2.Caption = "Kategori"
        Me.PivotGridField2.FieldName = "PLANKATADI"
        Me.PivotGridField2.Name = "PivotGridField2"
        '
        'PivotGridField3
        '
        Me.PivotGridField3.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField3.Appearance.Cell.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField3.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField3.Appearance.Cell.Options.UseForeColor = True
        Me.PivotGridField3.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridField3.Appearance.Header.Options.UseForeColor = True
        Me.PivotGridField3.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField3.Appearance.Value.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField3.Appearance.Value.Options.UseFont = True
        Me.PivotGridField3.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField3.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField3.AreaIndex = 0
        Me.PivotGridField3.Caption = "Döviz Tutarı"
        Me.PivotGridField3.CellFormat.FormatString = "n2"
        Me.PivotGridField3.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField3.FieldName = "FINPLNDOVTUTAR"
        Me.PivotGridField3.Name = "PivotGridField3"
        '
        'PivotGridField4
        '
        Me.PivotGridField4.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField4.Appearance.Cell.ForeColor = System.Drawing.Color.Green
        Me.PivotGridField4.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField4.Appearance.Cell.Options.UseForeColor = True
        Me.PivotGridField4.Appearance.Header.BackColor = System.Drawing.Color.Navy
        Me.PivotGridField4.Appearance.Header.Options.UseBackColor = True
        Me.PivotGridField4.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField4.Appearance.Value.ForeColor = System.Drawing.Color.Green
        Me.PivotGridField4.Appearance.Value.Options.UseFont = True
        Me.PivotGridField4.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField4.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField4.AreaIndex = 1
        Me.PivotGridField4.Caption = "Tutar"
        Me.PivotGridField4.CellFormat.FormatString = "n2"
        Me.PivotGridField4.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField4.FieldName = "FINPLNTUTAR"
        Me.PivotGridField4.Name = "PivotGridField4"
        '
        'PivotGridField5
        '
        Me.PivotGridField5.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField5.AreaIndex = 2
        Me.PivotGridField5.Caption = "Para Birimi"
        Me.PivotGridField5.FieldName = "FINPLNDDOVIZKODU"
        Me.PivotGridField5.Name = "PivotGridField5"
        '
        'PivotGridField17
        '
        Me.PivotGridField17.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField17.AreaIndex = 1
        Me.PivotGridField17.Caption = "Ünvan"
        Me.PivotGridField17.FieldName = "FINPLNKARTUNVAN"
        Me.PivotGridField17.Name = "PivotGridField17"
        '
        'PivotGridControl2
        '
        Me.PivotGridControl2.Appearance.ColumnHeaderArea.Options.UseTextOptions = True
        Me.PivotGridControl2.Appearance.ColumnHeaderArea.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridControl2.Appearance.CustomTotalCell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridControl2.Appearance.CustomTotalCell.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl2.Appearance.CustomTotalCell.Options.UseFont = True
        Me.PivotGridControl2.Appearance.CustomTotalCell.Options.UseForeColor = True
        Me.PivotGridControl2.Appearance.GrandTotalCell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridControl2.Appearance.GrandTotalCell.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl2.Appearance.GrandTotalCell.Options.UseFont = True
        Me.PivotGridControl2.Appearance.GrandTotalCell.Options.UseForeColor = True
        Me.PivotGridControl2.Appearance.HeaderArea.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl2.Appearance.HeaderArea.Options.UseForeColor = True
        Me.PivotGridControl2.Appearance.RowHeaderArea.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridControl2.Appearance.RowHeaderArea.Options.UseForeColor = True
        Me.PivotGridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl2.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridField11, Me.PivotGridField12, Me.PivotGridField13, Me.PivotGridField14, Me.PivotGridField15, Me.PivotGridField16})
        Me.PivotGridControl2.Location = New System.Drawing.Point(0, 0)
        Me.PivotGridControl2.Name = "PivotGridControl2"
        Me.PivotGridControl2.OptionsView.ShowColumnHeaders = False
        Me.PivotGridControl2.OptionsView.ShowDataHeaders = False
        Me.PivotGridControl2.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl2.OptionsView.ShowRowHeaders = False
        Me.PivotGridControl2.OptionsView.ShowRowTotals = False
        Me.PivotGridControl2.Size = New System.Drawing.Size(1185, 175)
        Me.PivotGridControl2.TabIndex = 1
        '
        'PivotGridField11
        '
        Me.PivotGridField11.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField11.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField11.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField11.Appearance.Value.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField11.Appearance.Value.Options.UseFont = True
        Me.PivotGridField11.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField11.Appearance.Value.Options.UseTextOptions = True
        Me.PivotGridField11.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PivotGridField11.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField11.AreaIndex = 0
        Me.PivotGridField11.Caption = "Dönem"
        Me.PivotGridField11.FieldName = "DONEM"
        Me.PivotGridField11.Name = "PivotGridField11"
        '
        'PivotGridField12
        '
        Me.PivotGridField12.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField12.AreaIndex = 0
        Me.PivotGridField12.Caption = "Kategori"
        Me.PivotGridField12.FieldName = "PLANKATADI"
        Me.PivotGridField12.Name = "PivotGridField12"
        '
        'PivotGridField13
        '
        Me.PivotGridField13.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField13.Appearance.Cell.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField13.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField13.Appearance.Cell.Options.UseForeColor = True
        Me.PivotGridField13.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.PivotGridField13.Appearance.Header.Options.UseForeColor = True
        Me.PivotGridField13.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField13.Appearance.Value.ForeColor = System.Drawing.Color.Maroon
        Me.PivotGridField13.Appearance.Value.Options.UseFont = True
        Me.PivotGridField13.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField13.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField13.AreaIndex = 0
        Me.PivotGridField13.Caption = "Döviz Tutarı"
        Me.PivotGridField13.CellFormat.FormatString = "n2"
        Me.PivotGridField13.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField13.FieldName = "FINPLNDOVTUTAR"
        Me.PivotGridField13.Name = "PivotGridField13"
        '
        'PivotGridField14
        '
        Me.PivotGridField14.Appearance.Cell.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.PivotGridField14.Appearance.Cell.ForeColor = System.Drawing.Color.Green
        Me.PivotGridField14.Appearance.Cell.Options.UseFont = True
        Me.PivotGridField14.Appearance.Cell.Options.UseForeColor = True
        Me.PivotGridField14.Appearance.Header.BackColor = System.Drawing.Color.Navy
        Me.PivotGridField14.Appearance.Header.Options.UseBackColor = True
        Me.PivotGridField14.Appearance.Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PivotGridField14.Appearance.Value.ForeColor = System.Drawing.Color.Green
        Me.PivotGridField14.Appearance.Value.Options.UseFont = True
        Me.PivotGridField14.Appearance.Value.Options.UseForeColor = True
        Me.PivotGridField14.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField14.AreaIndex = 1
        Me.PivotGridField14.Caption = "Tutar"
        Me.PivotGridField14.CellFormat.FormatString = "n2"
        Me.PivotGridField14.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField14.FieldName = "FINPLNTUTAR"
        Me.PivotGridField14.Name = "PivotGridField14"
        '
        'PivotGridField15
        '
        Me.PivotGridField15.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField15.AreaIndex = 2
        Me.PivotGridField15.Caption = "Para Birimi"
        Me.PivotGridField15.FieldName = "FINPLNDDOVIZKODU"
        Me.PivotGridField15.Name = "PivotGridField15"
        '
        'PivotGridField16
        '
        Me.PivotGridField16.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField16.AreaIndex = 1
        Me.PivotGridField16.Caption = "Ünvan"
        Me.PivotGridField16.FieldName = "FINPLNKARTUNVAN"
        Me.PivotGridField16.Name = "PivotGridField16"
        '
        'ChartControl1
        '
        Me.ChartControl1.BackColor = System.Drawing.Color.Transparent
        Me.ChartControl1.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        Me.ChartControl1.Legend.Name = "Default Legend"
        Me.ChartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.Location = New System.Drawing.Point(1081, 589)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.Padding.Bottom = 0
        Me.ChartControl1.Padding.Left = 0
        Me.ChartControl1.Padding.Right = 0
        Me.ChartControl1.Padding.Top = 0
        Me.ChartControl1.PaletteName = "Office 2013"
        PieSeriesLabel2.BackColor = System.Drawing.Color.Transparent
        PieSeriesLabel2.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        PieSeriesLabel2.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
        PieSeriesLabel2.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Series1.Label = PieSeriesLabel2
        Series1.Name = "Series 1"
        SeriesPoint3.ColorSerializable = "Green"
        SeriesPoint4.ColorSerializable = "#953734"
        Series1.Points.AddRange(New DevExpress.XtraCharts.SeriesPoint() {SeriesPoint3, SeriesPoint4})
        Series1.ShowInLegend = False
        Series1.View = PieSeriesView2
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Me.ChartControl1.Size = New System.Drawing.Size(113, 92)
        Me.ChartControl1.TabIndex = 19
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(10, 170)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1185, 383)
        Me.SplitContainerControl1.SplitterPosition = 193
        Me.SplitContainerControl1.TabIndex = 10
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Button2.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl1.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Excel'e Ver", True, Button2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1185, 193)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Ödeme Listesi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1181, 168)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 30
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colOdemeFaturaVadeTarihi, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn13, Me.GridColumn15, Me.GridColumn17})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 30
        '
        'colOdemeFaturaVadeTarihi
        '
        Me.colOdemeFaturaVadeTarihi.Caption = "Fatura Vade Tarihi"
        Me.colOdemeFaturaVadeTarihi.FieldName = "FINPLNFATVADETAR"
        Me.colOdemeFaturaVadeTarihi.Name = "colOdemeFaturaVadeTarihi"
        Me.colOdemeFaturaVadeTarihi.OptionsColumn.AllowEdit = False
        Me.colOdemeFaturaVadeTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colOdemeFaturaVadeTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colOdemeFaturaVadeTarihi.Width = 118
        Me.colOdemeFaturaVadeTarihi.Visible = True
        Me.colOdemeFaturaVadeTarihi.VisibleIndex = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ödeme Tarihi"
        Me.GridColumn1.FieldName = "FINPLNVADETAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Kart Tipi"
        Me.GridColumn4.FieldName = "FINPLNKARTTIPI"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Kart Açıklaması"
        Me.GridColumn5.FieldName = "FINPLNKARTUNVAN"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 118
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Açıklama"
        Me.GridColumn6.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Tutar (TL)"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "TUTAR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Döviz Tutarı"
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "DOVTUTAR"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Döviz Kodu"
        Me.GridColumn13.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 7
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Ödendi"
        Me.GridColumn15.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.GridColumn15.MaxWidth = 50
        Me.GridColumn15.MinWidth = 50
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 8
        Me.GridColumn15.Width = 50
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Firma"
        Me.GridColumn17.FieldName = "FINPLNFIRMA"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 9
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl2)
        Button3.Image = CType(resources.GetObject("ButtonImageOptions2.Image"), System.Drawing.Image)
        Me.GroupControl2.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Excel'e Ver", True, Button3, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1185, 180)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Tahsilat Listesi"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(2, 23)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(1181, 155)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 30
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colTahsilatFaturaVadeTarihi, Me.GridColumn3, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn14, Me.GridColumn16, Me.GridColumn18})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.RowHeight = 30
        '
        'colTahsilatFaturaVadeTarihi
        '
        Me.colTahsilatFaturaVadeTarihi.Caption = "Fatura Vade Tarihi"
        Me.colTahsilatFaturaVadeTarihi.FieldName = "FINPLNFATVADETAR"
        Me.colTahsilatFaturaVadeTarihi.Name = "colTahsilatFaturaVadeTarihi"
        Me.colTahsilatFaturaVadeTarihi.OptionsColumn.AllowEdit = False
        Me.colTahsilatFaturaVadeTarihi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTahsilatFaturaVadeTarihi.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.colTahsilatFaturaVadeTarihi.Width = 118
        Me.colTahsilatFaturaVadeTarihi.Visible = True
        Me.colTahsilatFaturaVadeTarihi.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tahsilat Tarihi"
        Me.GridColumn2.FieldName = "FINPLNVADETAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Kart Tipi"
        Me.GridColumn3.FieldName = "FINPLNKARTTIPI"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Kart Açıklaması"
        Me.GridColumn9.FieldName = "FINPLNKARTUNVAN"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        Me.GridColumn9.Width = 117
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Açıklama"
        Me.GridColumn10.FieldName = "FINPLNACIKLAMA"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Tutar (TL)"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "TUTAR"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 5
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Döviz Tutarı"
        Me.GridColumn12.DisplayFormat.FormatString = "n2"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "DOVTUTAR"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 6
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Döviz Kodu"
        Me.GridColumn14.FieldName = "FINPLNDDOVIZKODU"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 7
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Ödendi"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemButtonEdit2
        Me.GridColumn16.MaxWidth = 50
        Me.GridColumn16.MinWidth = 50
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 8
        Me.GridColumn16.Width = 50
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        Me.RepositoryItemButtonEdit2.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Firma"
        Me.GridColumn18.FieldName = "FINPLNFIRMA"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 9
        '
        'txtVadeOlcutu
        '
        Me.txtVadeOlcutu.Location = New System.Drawing.Point(419, 79)
        Me.txtVadeOlcutu.Name = "txtVadeOlcutu"
        Me.txtVadeOlcutu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 30, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtVadeOlcutu.Properties.Items.AddRange(New Object() {"Vade Tarihi", "Fatura Vade Tarihi"})
        Me.txtVadeOlcutu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtVadeOlcutu.SelectedIndex = 0
        Me.txtVadeOlcutu.Size = New System.Drawing.Size(203, 20)
        Me.txtVadeOlcutu.StyleController = Me.LayoutControl1
        Me.txtVadeOlcutu.TabIndex = 9
        '
        'txtilktar
        '
        Me.txtilktar.EditValue = Nothing
        Me.txtilktar.Location = New System.Drawing.Point(121, 31)
        Me.txtilktar.Name = "txtilktar"
        EditorButtonImageOptions4.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.txtilktar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtilktar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtilktar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtilktar.Size = New System.Drawing.Size(183, 24)
        Me.txtilktar.StyleController = Me.LayoutControl1
        Me.txtilktar.TabIndex = 4
        '
        'txtsontar
        '
        Me.txtsontar.EditValue = Nothing
        Me.txtsontar.Location = New System.Drawing.Point(419, 31)
        Me.txtsontar.Name = "txtsontar"
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.txtsontar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtsontar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtsontar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsontar.Size = New System.Drawing.Size(203, 24)
        Me.txtsontar.StyleController = Me.LayoutControl1
        Me.txtsontar.TabIndex = 5
        '
        'txtusd
        '
        Me.txtusd.Location = New System.Drawing.Point(121, 55)
        Me.txtusd.Name = "txtusd"
        Me.txtusd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtusd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtusd.Properties.DisplayFormat.FormatString = "N5"
        Me.txtusd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtusd.Properties.EditFormat.FormatString = "N5"
        Me.txtusd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtusd.Properties.Mask.EditMask = "n5"
        Me.txtusd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtusd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtusd.Properties.NullText = "0,0000"
        Me.txtusd.Size = New System.Drawing.Size(183, 20)
        Me.txtusd.StyleController = Me.LayoutControl1
        Me.txtusd.TabIndex = 6
        '
        'txteuro
        '
        Me.txteuro.Location = New System.Drawing.Point(419, 55)
        Me.txteuro.Name = "txteuro"
        Me.txteuro.Properties.Appearance.Options.UseTextOptions = True
        Me.txteuro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txteuro.Properties.DisplayFormat.FormatString = "N5"
        Me.txteuro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txteuro.Properties.EditFormat.FormatString = "N5"
        Me.txteuro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txteuro.Properties.Mask.EditMask = "n5"
        Me.txteuro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txteuro.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txteuro.Properties.NullText = "0,0000"
        Me.txteuro.Size = New System.Drawing.Size(203, 20)
        Me.txteuro.StyleController = Me.LayoutControl1
        Me.txteuro.TabIndex = 7
        '
        'txtislemcinsi
        '
        Me.txtislemcinsi.EditValue = "Tümü"
        Me.txtislemcinsi.Location = New System.Drawing.Point(121, 79)
        Me.txtislemcinsi.Name = "txtislemcinsi"
        Me.txtislemcinsi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 30, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtislemcinsi.Properties.Items.AddRange(New Object() {"Tümü", "Ödeme", "Tahsilat"})
        Me.txtislemcinsi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtislemcinsi.Size = New System.Drawing.Size(183, 20)
        Me.txtislemcinsi.StyleController = Me.LayoutControl1
        Me.txtislemcinsi.TabIndex = 8
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 103)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(612, 30)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 11
        Me.SimpleButton1.Text = "Listele"
        '
        'txttopodeme
        '
        Me.txttopodeme.Location = New System.Drawing.Point(122, 589)
        Me.txttopodeme.Name = "txttopodeme"
        Me.txttopodeme.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopodeme.Properties.Appearance.Options.UseBackColor = True
        Me.txttopodeme.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopodeme.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopodeme.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopodeme.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopodeme.Properties.EditFormat.FormatString = "n2"
        Me.txttopodeme.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopodeme.Properties.Mask.EditMask = "n2"
        Me.txttopodeme.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttopodeme.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopodeme.Properties.NullText = "0,00"
        Me.txttopodeme.Properties.ReadOnly = True
        Me.txttopodeme.Size = New System.Drawing.Size(185, 20)
        Me.txttopodeme.StyleController = Me.LayoutControl1
        Me.txttopodeme.TabIndex = 12
        '
        'txttoptahsilat
        '
        Me.txttoptahsilat.Location = New System.Drawing.Point(122, 613)
        Me.txttoptahsilat.Name = "txttoptahsilat"
        Me.txttoptahsilat.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoptahsilat.Properties.Appearance.Options.UseBackColor = True
        Me.txttoptahsilat.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoptahsilat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoptahsilat.Properties.DisplayFormat.FormatString = "n2"
        Me.txttoptahsilat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoptahsilat.Properties.EditFormat.FormatString = "n2"
        Me.txttoptahsilat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttoptahsilat.Properties.Mask.EditMask = "n2"
        Me.txttoptahsilat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoptahsilat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoptahsilat.Properties.NullText = "0,00"
        Me.txttoptahsilat.Properties.ReadOnly = True
        Me.txttoptahsilat.Size = New System.Drawing.Size(185, 20)
        Me.txttoptahsilat.StyleController = Me.LayoutControl1
        Me.txttoptahsilat.TabIndex = 13
        '
        'txtdevirtl
        '
        Me.txtdevirtl.Location = New System.Drawing.Point(434, 649)
        Me.txtdevirtl.Name = "txtdevirtl"
        Me.txtdevirtl.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevirtl.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevirtl.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevirtl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevirtl.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevirtl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevirtl.Properties.EditFormat.FormatString = "n2"
        Me.txtdevirtl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevirtl.Properties.Mask.EditMask = "n2"
        Me.txtdevirtl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevirtl.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevirtl.Properties.NullText = "0,00"
        Me.txtdevirtl.Properties.ReadOnly = True
        Me.txtdevirtl.Size = New System.Drawing.Size(130, 20)
        Me.txtdevirtl.StyleController = Me.LayoutControl1
        Me.txtdevirtl.TabIndex = 14
        '
        'txtdevirusd
        '
        Me.txtdevirusd.Location = New System.Drawing.Point(679, 649)
        Me.txtdevirusd.Name = "txtdevirusd"
        Me.txtdevirusd.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevirusd.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevirusd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevirusd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevirusd.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevirusd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevirusd.Properties.EditFormat.FormatString = "n2"
        Me.txtdevirusd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevirusd.Properties.Mask.EditMask = "n2"
        Me.txtdevirusd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevirusd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevirusd.Properties.NullText = "0,00"
        Me.txtdevirusd.Properties.ReadOnly = True
        Me.txtdevirusd.Size = New System.Drawing.Size(135, 20)
        Me.txtdevirusd.StyleController = Me.LayoutControl1
        Me.txtdevirusd.TabIndex = 15
        '
        'txtdevireuro
        '
        Me.txtdevireuro.Location = New System.Drawing.Point(929, 649)
        Me.txtdevireuro.Name = "txtdevireuro"
        Me.txtdevireuro.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevireuro.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevireuro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevireuro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevireuro.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevireuro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevireuro.Properties.EditFormat.FormatString = "n2"
        Me.txtdevireuro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdevireuro.Properties.Mask.EditMask = "n2"
        Me.txtdevireuro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevireuro.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevireuro.Properties.NullText = "0,00"
        Me.txtdevireuro.Properties.ReadOnly = True
        Me.txtdevireuro.Size = New System.Drawing.Size(136, 20)
        Me.txtdevireuro.StyleController = Me.LayoutControl1
        Me.txtdevireuro.TabIndex = 16
        '
        'txttopdevir
        '
        Me.txttopdevir.Location = New System.Drawing.Point(122, 637)
        Me.txttopdevir.Name = "txttopdevir"
        Me.txttopdevir.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopdevir.Properties.Appearance.Options.UseBackColor = True
        Me.txttopdevir.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopdevir.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopdevir.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopdevir.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopdevir.Properties.EditFormat.FormatString = "n2"
        Me.txttopdevir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopdevir.Properties.Mask.EditMask = "n2"
        Me.txttopdevir.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttopdevir.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopdevir.Properties.NullText = "0,00"
        Me.txttopdevir.Properties.ReadOnly = True
        Me.txttopdevir.Size = New System.Drawing.Size(185, 20)
        Me.txttopdevir.StyleController = Me.LayoutControl1
        Me.txttopdevir.TabIndex = 17
        '
        'txtfark
        '
        Me.txtfark.Location = New System.Drawing.Point(122, 661)
        Me.txtfark.Name = "txtfark"
        Me.txtfark.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtfark.Properties.Appearance.Options.UseBackColor = True
        Me.txtfark.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfark.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfark.Properties.DisplayFormat.FormatString = "n2"
        Me.txtfark.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtfark.Properties.EditFormat.FormatString = "n2"
        Me.txtfark.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtfark.Properties.Mask.EditMask = "n2"
        Me.txtfark.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtfark.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtfark.Properties.NullText = "0,00"
        Me.txtfark.Properties.ReadOnly = True
        Me.txtfark.Size = New System.Drawing.Size(185, 20)
        Me.txtfark.StyleController = Me.LayoutControl1
        Me.txtfark.TabIndex = 18
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1205, 692)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem14, Me.LayoutControlGroup2, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.EmptySpaceItem2, Me.LayoutControlItem16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 557)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1199, 129)
        Me.LayoutControlGroup3.Text = "Detay Bilgi"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txttopodeme
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Toplam Ödeme"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txttopdevir
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem14.Text = "Toplam Banka Devri"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(300, 27)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(770, 69)
        Me.LayoutControlGroup2.Text = "Banka Devri"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtdevirtl
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem11.Text = "Banka Devri (TL)"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtdevirusd
        Me.LayoutControlItem12.Location = New System.Drawing.Point(245, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem12.Text = "Banka Devri (USD)"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtdevireuro
        Me.LayoutControlItem13.Location = New System.Drawing.Point(495, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(251, 24)
        Me.LayoutControlItem13.Text = "Banka Devri (EURO)"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtfark
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem15.Text = "Bütçe Farkı"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txttoptahsilat
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Toplam Tahislat"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(300, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(770, 27)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ChartControl1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(1070, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(117, 96)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup4.ExpandButtonVisible = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1199, 137)
        Me.LayoutControlGroup4.Text = "Kriterler"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtilktar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "İlk Tarih"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtsontar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(298, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Son Tarih"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txteuro
        Me.LayoutControlItem4.Location = New System.Drawing.Point(298, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem4.Text = "EURO Döviz Kuru"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtVadeOlcutu
        Me.LayoutControlItem6.Location = New System.Drawing.Point(298, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem6.Text = "Tarih Ölçütü"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SimpleButton1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(616, 34)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtislemcinsi
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem5.Text = "İşlem Cinsi"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtusd
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem3.Text = "USD Döviz Kuru"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(616, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(573, 106)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 137)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1199, 420)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1189, 387)
        Me.LayoutControlGroup5.Text = "Liste"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SplitContainerControl1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1189, 387)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1189, 387)
        Me.LayoutControlGroup6.Text = "Özet"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.SplitContainerControl2
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(1189, 387)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'PivotGridField6
        '
        Me.PivotGridField6.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField6.AreaIndex = 0
        Me.PivotGridField6.Caption = "Dönem"
        Me.PivotGridField6.FieldName = "DONEM"
        Me.PivotGridField6.Name = "PivotGridField6"
        '
        'PivotGridField7
        '
        Me.PivotGridField7.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField7.AreaIndex = 0
        Me.PivotGridField7.Caption = "Kategori"
        Me.PivotGridField7.FieldName = "PLANKATADI"
        Me.PivotGridField7.Name = "PivotGridField7"
        '
        'PivotGridField8
        '
        Me.PivotGridField8.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField8.AreaIndex = 0
        Me.PivotGridField8.Caption = "Döviz Tutarı"
        Me.PivotGridField8.FieldName = "FINPLNDOVTUTAR"
        Me.PivotGridField8.Name = "PivotGridField8"
        '
        'PivotGridField9
        '
        Me.PivotGridField9.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField9.AreaIndex = 1
        Me.PivotGridField9.Caption = "Tutar"
        Me.PivotGridField9.FieldName = "FINPLNTUTAR"
        Me.PivotGridField9.Name = "PivotGridField9"
        '
        'PivotGridField10
        '
        Me.PivotGridField10.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField10.AreaIndex = 1
        Me.PivotGridField10.Caption = "Para Birimi"
        Me.PivotGridField10.FieldName = "FINPLNDDOVIZKODU"
        Me.PivotGridField10.Name = "PivotGridField10"
        '
        'FrmButce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1205, 692)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmButce.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmButce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finans Bütçe Planı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVadeOlcutu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtilktar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtilktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsontar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsontar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtusd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopodeme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttoptahsilat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdevirtl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdevirusd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdevireuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopdevir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
