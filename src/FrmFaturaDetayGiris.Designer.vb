<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFaturaDetayGiris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFaturaDetayGiris))
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtOdemeTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOdemeGun = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtOdemeSekli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtVadeTarihi = New DevExpress.XtraEditors.DateEdit()
        Me.txtGenToplam = New DevExpress.XtraEditors.TextEdit()
        Me.txtFatTar = New DevExpress.XtraEditors.DateEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEvrakNo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdemeTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdemeTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdemeGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtOdemeSekli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVadeTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGenToplam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFatTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFatTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EnterMoveNextControl = True
        Me.RadioGroup1.Location = New System.Drawing.Point(12, 169)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.RadioGroup1.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseForeColor = True
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "&1-Ödendi"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "&2-Ödenecek"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "&3-Not")})
        Me.RadioGroup1.Size = New System.Drawing.Size(311, 30)
        Me.RadioGroup1.TabIndex = 1
        '
        'txtOdemeTar
        '
        Me.txtOdemeTar.EditValue = Nothing
        Me.txtOdemeTar.EnterMoveNextControl = True
        Me.txtOdemeTar.Location = New System.Drawing.Point(117, 209)
        Me.txtOdemeTar.Name = "txtOdemeTar"
        Me.txtOdemeTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOdemeTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOdemeTar.Size = New System.Drawing.Size(100, 20)
        Me.txtOdemeTar.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 212)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Ödeme Tarihi / Gün"
        '
        'txtOdemeGun
        '
        Me.txtOdemeGun.EnterMoveNextControl = True
        Me.txtOdemeGun.Location = New System.Drawing.Point(223, 209)
        Me.txtOdemeGun.Name = "txtOdemeGun"
        Me.txtOdemeGun.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOdemeGun.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtOdemeGun.Properties.BeepOnError = False
        Me.txtOdemeGun.Properties.DisplayFormat.FormatString = "### ### ### Gün"
        Me.txtOdemeGun.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOdemeGun.Properties.EditFormat.FormatString = "### ### ### Gün"
        Me.txtOdemeGun.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOdemeGun.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtOdemeGun.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtOdemeGun.Properties.MaskSettings.Set("mask", "### ### ### Gün")
        Me.txtOdemeGun.Properties.NullText = "0 Gün"
        Me.txtOdemeGun.Size = New System.Drawing.Size(100, 20)
        Me.txtOdemeGun.TabIndex = 3
        '
        'txtAciklama
        '
        Me.txtAciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAciklama.Location = New System.Drawing.Point(2, 23)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAciklama.Size = New System.Drawing.Size(307, 147)
        Me.txtAciklama.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtAciklama)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 262)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(311, 172)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Açıklama"
        '
        'txtOdemeSekli
        '
        Me.txtOdemeSekli.EditValue = "Vadeli"
        Me.txtOdemeSekli.EnterMoveNextControl = True
        Me.txtOdemeSekli.Location = New System.Drawing.Point(117, 236)
        Me.txtOdemeSekli.Name = "txtOdemeSekli"
        Me.txtOdemeSekli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtOdemeSekli.Properties.Items.AddRange(New Object() {"Vadeli", "Nakit", "Kredi Kartı", "Eft & Havale"})
        Me.txtOdemeSekli.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtOdemeSekli.Size = New System.Drawing.Size(100, 20)
        Me.txtOdemeSekli.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 239)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Ödeme Şekli"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.LayoutControl1)
        Me.GroupControl2.Enabled = False
        Me.GroupControl2.Location = New System.Drawing.Point(12, 13)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(311, 147)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Fatura Bilgi"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtCarUnvan)
        Me.LayoutControl1.Controls.Add(Me.txtVadeTarihi)
        Me.LayoutControl1.Controls.Add(Me.txtGenToplam)
        Me.LayoutControl1.Controls.Add(Me.txtFatTar)
        Me.LayoutControl1.Controls.Add(Me.txtEvrakNo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 23)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(307, 122)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCarUnvan
        '
        Me.txtCarUnvan.Location = New System.Drawing.Point(79, 51)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtCarUnvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtCarUnvan.Properties.ReadOnly = True
        Me.txtCarUnvan.Size = New System.Drawing.Size(225, 20)
        Me.txtCarUnvan.StyleController = Me.LayoutControl1
        Me.txtCarUnvan.TabIndex = 0
        '
        'txtVadeTarihi
        '
        Me.txtVadeTarihi.EditValue = Nothing
        Me.txtVadeTarihi.EnterMoveNextControl = True
        Me.txtVadeTarihi.Location = New System.Drawing.Point(79, 75)
        Me.txtVadeTarihi.Name = "txtVadeTarihi"
        Me.txtVadeTarihi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtVadeTarihi.Properties.Appearance.Options.UseBackColor = True
        Me.txtVadeTarihi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtVadeTarihi.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtVadeTarihi.Properties.ReadOnly = True
        Me.txtVadeTarihi.Size = New System.Drawing.Size(225, 20)
        Me.txtVadeTarihi.StyleController = Me.LayoutControl1
        Me.txtVadeTarihi.TabIndex = 1
        '
        'txtGenToplam
        '
        Me.txtGenToplam.Location = New System.Drawing.Point(79, 99)
        Me.txtGenToplam.Name = "txtGenToplam"
        Me.txtGenToplam.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtGenToplam.Properties.Appearance.Options.UseBackColor = True
        Me.txtGenToplam.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGenToplam.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGenToplam.Properties.BeepOnError = False
        Me.txtGenToplam.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGenToplam.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenToplam.Properties.EditFormat.FormatString = "n2"
        Me.txtGenToplam.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenToplam.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGenToplam.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtGenToplam.Properties.MaskSettings.Set("mask", "n2")
        Me.txtGenToplam.Properties.NullText = "0,00"
        Me.txtGenToplam.Properties.ReadOnly = True
        Me.txtGenToplam.Size = New System.Drawing.Size(225, 20)
        Me.txtGenToplam.StyleController = Me.LayoutControl1
        Me.txtGenToplam.TabIndex = 2
        '
        'txtFatTar
        '
        Me.txtFatTar.EditValue = Nothing
        Me.txtFatTar.EnterMoveNextControl = True
        Me.txtFatTar.Location = New System.Drawing.Point(79, 3)
        Me.txtFatTar.Name = "txtFatTar"
        Me.txtFatTar.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtFatTar.Properties.Appearance.Options.UseBackColor = True
        Me.txtFatTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFatTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFatTar.Size = New System.Drawing.Size(225, 20)
        Me.txtFatTar.StyleController = Me.LayoutControl1
        Me.txtFatTar.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.Root.Size = New System.Drawing.Size(307, 122)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtCarUnvan
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem1.Text = "Firma Unvanı"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtVadeTarihi
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem2.Text = "Vade Tarihi"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtGenToplam
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem3.Text = "Genel Toplam"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtFatTar
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem4.Text = "Fatura Tarihi"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(167, 440)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 58)
        Me.SimpleButton1.TabIndex = 6
        Me.SimpleButton1.Text = "&Kaydet"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(248, 440)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 58)
        Me.SimpleButton2.TabIndex = 7
        Me.SimpleButton2.Text = "Kapat"
        '
        'txtEvrakNo
        '
        Me.txtEvrakNo.Location = New System.Drawing.Point(79, 27)
        Me.txtEvrakNo.Name = "txtEvrakNo"
        Me.txtEvrakNo.Properties.AppearanceReadOnly.BackColor = System.Drawing.SystemColors.Info
        Me.txtEvrakNo.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtEvrakNo.Properties.ReadOnly = True
        Me.txtEvrakNo.Size = New System.Drawing.Size(225, 20)
        Me.txtEvrakNo.StyleController = Me.LayoutControl1
        Me.txtEvrakNo.TabIndex = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtEvrakNo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(305, 24)
        Me.LayoutControlItem5.Text = "Fatura No"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'FrmFaturaDetayGiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 510)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.txtOdemeSekli)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.txtOdemeGun)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtOdemeTar)
        Me.Controls.Add(Me.RadioGroup1)
        Me.IconOptions.Image = CType(resources.GetObject("FrmOdemeGiris.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOdemeGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödeme Bilgisi Girişi"
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdemeTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdemeTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdemeGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtOdemeSekli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVadeTarihi.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVadeTarihi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGenToplam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFatTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFatTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvrakNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtOdemeTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOdemeGun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtOdemeSekli As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtCarUnvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVadeTarihi As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtGenToplam As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFatTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEvrakNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
