<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNakitAkis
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNakitAkis))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.txtilktar = New DevExpress.XtraEditors.DateEdit()
        Me.txtsontar = New DevExpress.XtraEditors.DateEdit()
        Me.txtusd = New DevExpress.XtraEditors.TextEdit()
        Me.txteuro = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txttopodeme = New DevExpress.XtraEditors.TextEdit()
        Me.txttoptahsilat = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevirtl = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevirusd = New DevExpress.XtraEditors.TextEdit()
        Me.txtdevireuro = New DevExpress.XtraEditors.TextEdit()
        Me.txttopdevir = New DevExpress.XtraEditors.TextEdit()
        Me.txtfark = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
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
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtilktar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtilktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsontar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsontar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtusd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txteuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.txtilktar)
        Me.LayoutControl1.Controls.Add(Me.txtsontar)
        Me.LayoutControl1.Controls.Add(Me.txtusd)
        Me.LayoutControl1.Controls.Add(Me.txteuro)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.txttopodeme)
        Me.LayoutControl1.Controls.Add(Me.txttoptahsilat)
        Me.LayoutControl1.Controls.Add(Me.txtdevirtl)
        Me.LayoutControl1.Controls.Add(Me.txtdevirusd)
        Me.LayoutControl1.Controls.Add(Me.txtdevireuro)
        Me.LayoutControl1.Controls.Add(Me.txttopdevir)
        Me.LayoutControl1.Controls.Add(Me.txtfark)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1134, 706)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(5, 118)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1124, 454)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.BandPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.BandPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.BandPanelRowHeight = 30
        Me.GridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3})
        Me.GridView1.ColumnPanelRowHeight = 30
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.GridColumn1, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn13, Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(920, 563, 266, 278)
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 30
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Ödeme"
        Me.GridBand1.Columns.Add(Me.GridColumn1)
        Me.GridBand1.Columns.Add(Me.GridColumn4)
        Me.GridBand1.Columns.Add(Me.GridColumn5)
        Me.GridBand1.Columns.Add(Me.GridColumn6)
        Me.GridBand1.Columns.Add(Me.GridColumn7)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 440
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn1.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn1.Caption = "Ödeme Tarihi"
        Me.GridColumn1.FieldName = "FINPLNVADETAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.Width = 79
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn4.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn4.Caption = "TL"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "ODEMETL"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.Width = 79
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn5.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn5.Caption = "EURO"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "ODEMEEUR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.Width = 125
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn6.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn6.Caption = "USD"
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "ODEMEUSD"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.Width = 76
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.GridColumn7.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn7.Caption = "Toplam (TL)"
        Me.GridColumn7.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.GridColumn7.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "TOPLAMODEME"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.Width = 81
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Tahsilat"
        Me.gridBand2.Columns.Add(Me.GridColumn8)
        Me.gridBand2.Columns.Add(Me.GridColumn13)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn2)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn1)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 351
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.GridColumn8.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn8.Caption = "TL"
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "TAHSILATTL"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.Width = 87
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.GridColumn13.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn13.Caption = "EURO"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "TAHSILATEUR"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.Width = 87
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.BandedGridColumn2.AppearanceCell.Options.UseForeColor = True
        Me.BandedGridColumn2.Caption = "USD"
        Me.BandedGridColumn2.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn2.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn2.FieldName = "TAHSILATUSD"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 87
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.BandedGridColumn1.AppearanceCell.Options.UseForeColor = True
        Me.BandedGridColumn1.Caption = "Toplam (TL)"
        Me.BandedGridColumn1.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.BandedGridColumn1.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn1.FieldName = "TOPLAMTAHSILAT"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 90
        '
        'gridBand3
        '
        Me.gridBand3.Caption = "..."
        Me.gridBand3.Columns.Add(Me.BandedGridColumn3)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 2
        Me.gridBand3.Width = 86
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.BandedGridColumn3.AppearanceCell.Options.UseForeColor = True
        Me.BandedGridColumn3.Caption = "Bakiye"
        Me.BandedGridColumn3.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.BandedGridColumn3.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn3.FieldName = "BAKIYE"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 86
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'txtilktar
        '
        Me.txtilktar.EditValue = Nothing
        Me.txtilktar.Location = New System.Drawing.Point(118, 31)
        Me.txtilktar.Name = "txtilktar"
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtilktar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtilktar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtilktar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtilktar.Size = New System.Drawing.Size(186, 24)
        Me.txtilktar.StyleController = Me.LayoutControl1
        Me.txtilktar.TabIndex = 4
        '
        'txtsontar
        '
        Me.txtsontar.EditValue = Nothing
        Me.txtsontar.Location = New System.Drawing.Point(416, 31)
        Me.txtsontar.Name = "txtsontar"
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        Me.txtsontar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtsontar.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtsontar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtsontar.Size = New System.Drawing.Size(206, 24)
        Me.txtsontar.StyleController = Me.LayoutControl1
        Me.txtsontar.TabIndex = 5
        '
        'txtusd
        '
        Me.txtusd.Location = New System.Drawing.Point(118, 55)
        Me.txtusd.Name = "txtusd"
        Me.txtusd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtusd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtusd.Properties.DisplayFormat.FormatString = "N5"
        Me.txtusd.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtusd.Properties.EditFormat.FormatString = "N5"
        Me.txtusd.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtusd.Properties.Mask.EditMask = "n5"
        Me.txtusd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtusd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtusd.Properties.NullText = "0,0000"
        Me.txtusd.Size = New System.Drawing.Size(186, 20)
        Me.txtusd.StyleController = Me.LayoutControl1
        Me.txtusd.TabIndex = 6
        '
        'txteuro
        '
        Me.txteuro.Location = New System.Drawing.Point(416, 55)
        Me.txteuro.Name = "txteuro"
        Me.txteuro.Properties.Appearance.Options.UseTextOptions = True
        Me.txteuro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txteuro.Properties.DisplayFormat.FormatString = "N5"
        Me.txteuro.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txteuro.Properties.EditFormat.FormatString = "N5"
        Me.txteuro.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txteuro.Properties.Mask.EditMask = "n5"
        Me.txteuro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txteuro.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txteuro.Properties.NullText = "0,0000"
        Me.txteuro.Size = New System.Drawing.Size(206, 20)
        Me.txteuro.StyleController = Me.LayoutControl1
        Me.txteuro.TabIndex = 7
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 79)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(0, 30)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(612, 30)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 11
        Me.SimpleButton1.Text = "Listele"
        '
        'txttopodeme
        '
        Me.txttopodeme.Location = New System.Drawing.Point(119, 603)
        Me.txttopodeme.Name = "txttopodeme"
        Me.txttopodeme.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopodeme.Properties.Appearance.Options.UseBackColor = True
        Me.txttopodeme.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopodeme.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopodeme.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopodeme.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttopodeme.Properties.EditFormat.FormatString = "n2"
        Me.txttopodeme.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttopodeme.Properties.Mask.EditMask = "n2"
        Me.txttopodeme.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttopodeme.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopodeme.Properties.NullText = "0,00"
        Me.txttopodeme.Properties.ReadOnly = True
        Me.txttopodeme.Size = New System.Drawing.Size(188, 20)
        Me.txttopodeme.StyleController = Me.LayoutControl1
        Me.txttopodeme.TabIndex = 12
        '
        'txttoptahsilat
        '
        Me.txttoptahsilat.Location = New System.Drawing.Point(119, 627)
        Me.txttoptahsilat.Name = "txttoptahsilat"
        Me.txttoptahsilat.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttoptahsilat.Properties.Appearance.Options.UseBackColor = True
        Me.txttoptahsilat.Properties.Appearance.Options.UseTextOptions = True
        Me.txttoptahsilat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoptahsilat.Properties.DisplayFormat.FormatString = "n2"
        Me.txttoptahsilat.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttoptahsilat.Properties.EditFormat.FormatString = "n2"
        Me.txttoptahsilat.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttoptahsilat.Properties.Mask.EditMask = "n2"
        Me.txttoptahsilat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttoptahsilat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttoptahsilat.Properties.NullText = "0,00"
        Me.txttoptahsilat.Properties.ReadOnly = True
        Me.txttoptahsilat.Size = New System.Drawing.Size(188, 20)
        Me.txttoptahsilat.StyleController = Me.LayoutControl1
        Me.txttoptahsilat.TabIndex = 13
        '
        'txtdevirtl
        '
        Me.txtdevirtl.Location = New System.Drawing.Point(431, 662)
        Me.txtdevirtl.Name = "txtdevirtl"
        Me.txtdevirtl.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevirtl.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevirtl.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevirtl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevirtl.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevirtl.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevirtl.Properties.EditFormat.FormatString = "n2"
        Me.txtdevirtl.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevirtl.Properties.Mask.EditMask = "n2"
        Me.txtdevirtl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevirtl.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevirtl.Properties.NullText = "0,00"
        Me.txtdevirtl.Properties.ReadOnly = True
        Me.txtdevirtl.Size = New System.Drawing.Size(148, 20)
        Me.txtdevirtl.StyleController = Me.LayoutControl1
        Me.txtdevirtl.TabIndex = 14
        '
        'txtdevirusd
        '
        Me.txtdevirusd.Location = New System.Drawing.Point(691, 662)
        Me.txtdevirusd.Name = "txtdevirusd"
        Me.txtdevirusd.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevirusd.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevirusd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevirusd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevirusd.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevirusd.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevirusd.Properties.EditFormat.FormatString = "n2"
        Me.txtdevirusd.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevirusd.Properties.Mask.EditMask = "n2"
        Me.txtdevirusd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevirusd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevirusd.Properties.NullText = "0,00"
        Me.txtdevirusd.Properties.ReadOnly = True
        Me.txtdevirusd.Size = New System.Drawing.Size(154, 20)
        Me.txtdevirusd.StyleController = Me.LayoutControl1
        Me.txtdevirusd.TabIndex = 15
        '
        'txtdevireuro
        '
        Me.txtdevireuro.Location = New System.Drawing.Point(957, 662)
        Me.txtdevireuro.Name = "txtdevireuro"
        Me.txtdevireuro.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtdevireuro.Properties.Appearance.Options.UseBackColor = True
        Me.txtdevireuro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtdevireuro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtdevireuro.Properties.DisplayFormat.FormatString = "n2"
        Me.txtdevireuro.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevireuro.Properties.EditFormat.FormatString = "n2"
        Me.txtdevireuro.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtdevireuro.Properties.Mask.EditMask = "n2"
        Me.txtdevireuro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdevireuro.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdevireuro.Properties.NullText = "0,00"
        Me.txtdevireuro.Properties.ReadOnly = True
        Me.txtdevireuro.Size = New System.Drawing.Size(154, 20)
        Me.txtdevireuro.StyleController = Me.LayoutControl1
        Me.txtdevireuro.TabIndex = 16
        '
        'txttopdevir
        '
        Me.txttopdevir.Location = New System.Drawing.Point(119, 651)
        Me.txttopdevir.Name = "txttopdevir"
        Me.txttopdevir.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopdevir.Properties.Appearance.Options.UseBackColor = True
        Me.txttopdevir.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopdevir.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopdevir.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopdevir.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttopdevir.Properties.EditFormat.FormatString = "n2"
        Me.txttopdevir.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txttopdevir.Properties.Mask.EditMask = "n2"
        Me.txttopdevir.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttopdevir.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopdevir.Properties.NullText = "0,00"
        Me.txttopdevir.Properties.ReadOnly = True
        Me.txttopdevir.Size = New System.Drawing.Size(188, 20)
        Me.txttopdevir.StyleController = Me.LayoutControl1
        Me.txttopdevir.TabIndex = 17
        '
        'txtfark
        '
        Me.txtfark.Location = New System.Drawing.Point(119, 675)
        Me.txtfark.Name = "txtfark"
        Me.txtfark.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtfark.Properties.Appearance.Options.UseBackColor = True
        Me.txtfark.Properties.Appearance.Options.UseTextOptions = True
        Me.txtfark.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtfark.Properties.DisplayFormat.FormatString = "n2"
        Me.txtfark.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtfark.Properties.EditFormat.FormatString = "n2"
        Me.txtfark.Properties.EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
        Me.txtfark.Properties.Mask.EditMask = "n2"
        Me.txtfark.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtfark.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtfark.Properties.NullText = "0,00"
        Me.txtfark.Properties.ReadOnly = True
        Me.txtfark.Size = New System.Drawing.Size(188, 20)
        Me.txtfark.StyleController = Me.LayoutControl1
        Me.txtfark.TabIndex = 18
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = My.Resources.Resources.exportfile_16x163
        Me.SimpleButton2.Location = New System.Drawing.Point(311, 603)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(812, 22)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        Me.SimpleButton2.TabIndex = 19
        Me.SimpleButton2.Text = "Dışa Ver"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem17})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1134, 706)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem14, Me.LayoutControlGroup2, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 571)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1128, 129)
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
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txttopdevir
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem14.Text = "Toplam Banka Devri"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(300, 26)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(816, 70)
        Me.LayoutControlGroup2.Text = "Banka Devri"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtdevirtl
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(260, 25)
        Me.LayoutControlItem11.Text = "Banka Devri (TL)"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtdevirusd
        Me.LayoutControlItem12.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(266, 25)
        Me.LayoutControlItem12.Text = "Banka Devri (USD)"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtdevireuro
        Me.LayoutControlItem13.Location = New System.Drawing.Point(526, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(266, 25)
        Me.LayoutControlItem13.Text = "Banka Devri (EURO)"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtfark
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem15.Text = "Bütçe Farkı"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(96, 13)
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
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton2
        Me.LayoutControlItem5.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(816, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup4.ExpandButtonVisible = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1128, 113)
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
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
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
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txteuro
        Me.LayoutControlItem4.Location = New System.Drawing.Point(298, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem4.Text = "EURO Döviz Kuru"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SimpleButton1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(616, 34)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtusd
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem3.Text = "USD Döviz Kuru"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(616, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(502, 82)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.GridControl1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(1128, 458)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'FrmNakitAkis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1134, 706)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmNakitAkis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmNakitAkis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nakit Akış Tablosu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtilktar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtilktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsontar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsontar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtusd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txteuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtilktar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtsontar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtusd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txteuro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txttopodeme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txttoptahsilat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdevirtl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdevirusd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdevireuro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txttopdevir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtfark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
