<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOdemeTamam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOdemeTamam))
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
        Me.txtodemetar = New DevExpress.XtraEditors.DateEdit()
        Me.txtodenentutar = New DevExpress.XtraEditors.TextEdit()
        Me.lbltarih = New DevExpress.XtraEditors.LabelControl()
        Me.lbltutar = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtkarttip = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkartkod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkartunvan = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txttutar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtislemcinsi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtparabirimi = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lbl = New DevExpress.XtraEditors.LabelControl()
        Me.lbl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtvadetarihi = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        CType(Me.txtodemetar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodemetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtodenentutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvadetarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvadetarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtodemetar
        '
        Me.txtodemetar.EditValue = Nothing
        Me.txtodemetar.Location = New System.Drawing.Point(106, 305)
        Me.txtodemetar.Name = "txtodemetar"
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtodemetar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtodemetar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtodemetar.Size = New System.Drawing.Size(144, 22)
        Me.txtodemetar.TabIndex = 0
        '
        'txtodenentutar
        '
        Me.txtodenentutar.Location = New System.Drawing.Point(106, 333)
        Me.txtodenentutar.Name = "txtodenentutar"
        Me.txtodenentutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtodenentutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtodenentutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtodenentutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtodenentutar.Properties.EditFormat.FormatString = "n2"
        Me.txtodenentutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtodenentutar.Properties.Mask.EditMask = "n2"
        Me.txtodenentutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtodenentutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtodenentutar.Properties.NullText = "0,00"
        Me.txtodenentutar.Size = New System.Drawing.Size(144, 22)
        Me.txtodenentutar.TabIndex = 1
        '
        'lbltarih
        '
        Me.lbltarih.Location = New System.Drawing.Point(18, 308)
        Me.lbltarih.Name = "lbltarih"
        Me.lbltarih.Size = New System.Drawing.Size(63, 13)
        Me.lbltarih.TabIndex = 2
        Me.lbltarih.Text = "Ödeme &Tarihi"
        '
        'lbltutar
        '
        Me.lbltutar.Location = New System.Drawing.Point(18, 336)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(65, 13)
        Me.lbltutar.TabIndex = 2
        Me.lbltutar.Text = "Ödeme Tuta&rı"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(376, 362)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(91, 32)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "&Tamam"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.Location = New System.Drawing.Point(473, 362)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(91, 32)
        Me.SimpleButton2.TabIndex = 3
        Me.SimpleButton2.Text = "&İptal"
        '
        'txtkarttip
        '
        Me.txtkarttip.EditValue = "Cari"
        Me.txtkarttip.Enabled = False
        Me.txtkarttip.EnterMoveNextControl = True
        Me.txtkarttip.Location = New System.Drawing.Point(106, 92)
        Me.txtkarttip.Name = "txtkarttip"
        Me.txtkarttip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 24, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkarttip.Properties.Items.AddRange(New Object() {"Cari", "Kasa", "Banka"})
        Me.txtkarttip.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtkarttip.Size = New System.Drawing.Size(144, 22)
        Me.txtkarttip.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(18, 95)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Kart Tipi"
        '
        'txtkartkod
        '
        Me.txtkartkod.Enabled = False
        Me.txtkartkod.Location = New System.Drawing.Point(106, 118)
        Me.txtkartkod.Name = "txtkartkod"
        Me.txtkartkod.Size = New System.Drawing.Size(144, 22)
        Me.txtkartkod.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 121)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Kart Kodu"
        '
        'txtkartunvan
        '
        Me.txtkartunvan.Enabled = False
        Me.txtkartunvan.Location = New System.Drawing.Point(106, 144)
        Me.txtkartunvan.Name = "txtkartunvan"
        Me.txtkartunvan.Size = New System.Drawing.Size(437, 22)
        Me.txtkartunvan.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(18, 147)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Kart Ünvanı"
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(106, 264)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txttutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txttutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.EditFormat.FormatString = "n2"
        Me.txttutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.Mask.EditMask = "n2"
        Me.txttutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttutar.Properties.NullText = "0,00"
        Me.txttutar.Size = New System.Drawing.Size(144, 22)
        Me.txttutar.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(18, 267)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "T&utar"
        '
        'txtislemcinsi
        '
        Me.txtislemcinsi.EditValue = "Ödeme"
        Me.txtislemcinsi.EnterMoveNextControl = True
        Me.txtislemcinsi.Location = New System.Drawing.Point(470, 118)
        Me.txtislemcinsi.MaximumSize = New System.Drawing.Size(170, 0)
        Me.txtislemcinsi.Name = "txtislemcinsi"
        Me.txtislemcinsi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtislemcinsi.Properties.Items.AddRange(New Object() {"Ödeme", "Tahsilat"})
        Me.txtislemcinsi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtislemcinsi.Size = New System.Drawing.Size(73, 22)
        Me.txtislemcinsi.TabIndex = 6
        Me.txtislemcinsi.Visible = False
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(524, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Properties.ZoomPercent = 40.0R
        Me.PictureEdit1.Size = New System.Drawing.Size(50, 60)
        Me.PictureEdit1.TabIndex = 3
        '
        'txtparabirimi
        '
        Me.txtparabirimi.EditValue = "TL"
        Me.txtparabirimi.EnterMoveNextControl = True
        Me.txtparabirimi.Location = New System.Drawing.Point(256, 264)
        Me.txtparabirimi.Name = "txtparabirimi"
        Me.txtparabirimi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtparabirimi.Properties.Items.AddRange(New Object() {"TL", "USD", "EURO"})
        Me.txtparabirimi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtparabirimi.Size = New System.Drawing.Size(76, 22)
        Me.txtparabirimi.TabIndex = 9
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lbl)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.lbl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(574, 60)
        Me.PanelControl1.TabIndex = 11
        '
        'lbl
        '
        Me.lbl.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl.Appearance.Options.UseFont = True
        Me.lbl.Location = New System.Drawing.Point(14, 16)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(80, 13)
        Me.lbl.TabIndex = 4
        Me.lbl.Text = "Tahsilat Bilgisi"
        '
        'lbl2
        '
        Me.lbl2.Appearance.Font = New System.Drawing.Font("Tahoma", 7.25!)
        Me.lbl2.Appearance.Options.UseFont = True
        Me.lbl2.Location = New System.Drawing.Point(31, 32)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(466, 12)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "* Eğer Tahsilat Tutarının Tamamı Tahsil Edilmiş ve Tahsilat Tarihi Bugün İse Alan" & _
    "larını Boş Bırakabilirsiniz ..."
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(18, 177)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Açıklama"
        '
        'txtaciklama
        '
        Me.txtaciklama.Enabled = False
        Me.txtaciklama.Location = New System.Drawing.Point(106, 170)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(437, 88)
        Me.txtaciklama.TabIndex = 7
        '
        'txtvadetarihi
        '
        Me.txtvadetarihi.EditValue = Nothing
        Me.txtvadetarihi.Enabled = False
        Me.txtvadetarihi.Location = New System.Drawing.Point(106, 66)
        Me.txtvadetarihi.Name = "txtvadetarihi"
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.txtvadetarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtvadetarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtvadetarihi.Size = New System.Drawing.Size(144, 22)
        Me.txtvadetarihi.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(18, 69)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "&Vade Tarihi"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(10, 283)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(556, 23)
        Me.SeparatorControl1.TabIndex = 12
        '
        'FrmOdemeTamam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton2
        Me.ClientSize = New System.Drawing.Size(574, 396)
        Me.Controls.Add(Me.txtaciklama)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.txtislemcinsi)
        Me.Controls.Add(Me.txtparabirimi)
        Me.Controls.Add(Me.txtkarttip)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.lbltutar)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lbltarih)
        Me.Controls.Add(Me.txtkartunvan)
        Me.Controls.Add(Me.txtkartkod)
        Me.Controls.Add(Me.txttutar)
        Me.Controls.Add(Me.txtodenentutar)
        Me.Controls.Add(Me.txtvadetarihi)
        Me.Controls.Add(Me.txtodemetar)
        Me.Controls.Add(Me.SeparatorControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("FrmOdemeTamam.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOdemeTamam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tahsilat / Ödeme Bilgisi"
        CType(Me.txtodemetar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodemetar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtodenentutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarttip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtislemcinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtparabirimi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvadetarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvadetarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtodemetar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtodenentutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltarih As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltutar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtkarttip As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtkartkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtkartunvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtislemcinsi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtparabirimi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lbl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtvadetarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
End Class
