Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeStockAndReceivedList()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMalKabul))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1.Controls.Add(Me.txtTakipNo)
        Me.LayoutControl1.Controls.Add(Me.txtStkBirim)
        Me.LayoutControl1.Controls.Add(Me.txtKalMiktar)
        Me.LayoutControl1.Controls.Add(Me.txtKalMiktar2)
        Me.LayoutControl1.Controls.Add(Me.chkIsEmri)
        Me.LayoutControl1.Controls.Add(Me.txtRafKodu)
        Me.LayoutControl1.Controls.Add(Me.txtSonrakiDepo)
        Me.LayoutControl1.Controls.Add(Me.txtmuhasebekodu)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(703, 193)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtStkKod
        '
        Me.txtStkKod.Enabled = False
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(118, 46)
        Me.txtStkKod.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStkKod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtStkKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkKod.Properties.Appearance.Options.UseFont = True
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(220, 24)
        Me.txtStkKod.StyleController = Me.LayoutControl1
        Me.txtStkKod.TabIndex = 1
        '
        'txtStkCinsi
        '
        Me.txtStkCinsi.Enabled = False
        Me.txtStkCinsi.EnterMoveNextControl = True
        Me.txtStkCinsi.Location = New System.Drawing.Point(450, 46)
        Me.txtStkCinsi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkCinsi.Name = "txtStkCinsi"
        Me.txtStkCinsi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStkCinsi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtStkCinsi.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkCinsi.Properties.Appearance.Options.UseFont = True
        Me.txtStkCinsi.Properties.ReadOnly = True
        Me.txtStkCinsi.Size = New System.Drawing.Size(222, 24)
        Me.txtStkCinsi.StyleController = Me.LayoutControl1
        Me.txtStkCinsi.TabIndex = 2
        '
        'txtTakipNo
        '
        Me.txtTakipNo.Enabled = False
        Me.txtTakipNo.EnterMoveNextControl = True
        Me.txtTakipNo.Location = New System.Drawing.Point(118, 14)
        Me.txtTakipNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTakipNo.Name = "txtTakipNo"
        Me.txtTakipNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTakipNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtTakipNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtTakipNo.Properties.Appearance.Options.UseFont = True
        Me.txtTakipNo.Properties.ReadOnly = True
        Me.txtTakipNo.Size = New System.Drawing.Size(554, 24)
        Me.txtTakipNo.StyleController = Me.LayoutControl1
        Me.txtTakipNo.TabIndex = 0
        '
        'txtStkBirim
        '
        Me.txtStkBirim.Enabled = False
        Me.txtStkBirim.EnterMoveNextControl = True
        Me.txtStkBirim.Location = New System.Drawing.Point(450, 110)
        Me.txtStkBirim.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtStkBirim.Name = "txtStkBirim"
        Me.txtStkBirim.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtStkBirim.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtStkBirim.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkBirim.Properties.Appearance.Options.UseFont = True
        Me.txtStkBirim.Properties.ReadOnly = True
        Me.txtStkBirim.Size = New System.Drawing.Size(222, 24)
        Me.txtStkBirim.StyleController = Me.LayoutControl1
        Me.txtStkBirim.TabIndex = 4
        '
        'txtKalMiktar
        '
        Me.txtKalMiktar.Enabled = False
        Me.txtKalMiktar.EnterMoveNextControl = True
        Me.txtKalMiktar.Location = New System.Drawing.Point(118, 78)
        Me.txtKalMiktar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtKalMiktar.Name = "txtKalMiktar"
        Me.txtKalMiktar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKalMiktar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtKalMiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtKalMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtKalMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKalMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKalMiktar.Properties.DisplayFormat.FormatString = "N2"
        Me.txtKalMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtKalMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKalMiktar.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtKalMiktar.Properties.MaskSettings.Set("mask", "N2")
        Me.txtKalMiktar.Properties.NullText = "0,00"
        Me.txtKalMiktar.Properties.ReadOnly = True
        Me.txtKalMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtKalMiktar.Size = New System.Drawing.Size(220, 24)
        Me.txtKalMiktar.StyleController = Me.LayoutControl1
        Me.txtKalMiktar.TabIndex = 3
        '
        'txtKalMiktar2
        '
        Me.txtKalMiktar2.Enabled = False
        Me.txtKalMiktar2.EnterMoveNextControl = True
        Me.txtKalMiktar2.Location = New System.Drawing.Point(450, 78)
        Me.txtKalMiktar2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtKalMiktar2.Name = "txtKalMiktar2"
        Me.txtKalMiktar2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKalMiktar2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtKalMiktar2.Properties.Appearance.Options.UseBackColor = True
        Me.txtKalMiktar2.Properties.Appearance.Options.UseFont = True
        Me.txtKalMiktar2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKalMiktar2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKalMiktar2.Properties.DisplayFormat.FormatString = "N2"
        Me.txtKalMiktar2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar2.Properties.EditFormat.FormatString = "n2"
        Me.txtKalMiktar2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKalMiktar2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtKalMiktar2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtKalMiktar2.Properties.MaskSettings.Set("mask", "N2")
        Me.txtKalMiktar2.Properties.NullText = "0,00"
        Me.txtKalMiktar2.Properties.ReadOnly = True
        Me.txtKalMiktar2.Properties.UseMaskAsDisplayFormat = True
        Me.txtKalMiktar2.Size = New System.Drawing.Size(222, 24)
        Me.txtKalMiktar2.StyleController = Me.LayoutControl1
        Me.txtKalMiktar2.TabIndex = 8
        '
        'chkIsEmri
        '
        Me.chkIsEmri.Location = New System.Drawing.Point(14, 142)
        Me.chkIsEmri.Name = "chkIsEmri"
        Me.chkIsEmri.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkIsEmri.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.chkIsEmri.Properties.Appearance.Options.UseFont = True
        Me.chkIsEmri.Properties.Appearance.Options.UseForeColor = True
        Me.chkIsEmri.Properties.Caption = "İş Emri Mi ?"
        Me.chkIsEmri.Properties.ReadOnly = True
        Me.chkIsEmri.Size = New System.Drawing.Size(324, 20)
        Me.chkIsEmri.StyleController = Me.LayoutControl1
        Me.chkIsEmri.TabIndex = 5
        '
        'txtRafKodu
        '
        Me.txtRafKodu.Enabled = False
        Me.txtRafKodu.EnterMoveNextControl = True
        Me.txtRafKodu.Location = New System.Drawing.Point(450, 142)
        Me.txtRafKodu.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtRafKodu.Name = "txtRafKodu"
        Me.txtRafKodu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRafKodu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtRafKodu.Properties.Appearance.Options.UseBackColor = True
        Me.txtRafKodu.Properties.Appearance.Options.UseFont = True
        Me.txtRafKodu.Properties.ReadOnly = True
        Me.txtRafKodu.Size = New System.Drawing.Size(222, 24)
        Me.txtRafKodu.StyleController = Me.LayoutControl1
        Me.txtRafKodu.TabIndex = 4
        '
        'txtSonrakiDepo
        '
        Me.txtSonrakiDepo.Location = New System.Drawing.Point(118, 110)
        Me.txtSonrakiDepo.Name = "txtSonrakiDepo"
        Me.txtSonrakiDepo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSonrakiDepo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.txtSonrakiDepo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSonrakiDepo.Properties.Appearance.Options.UseFont = True
        Me.txtSonrakiDepo.Properties.ReadOnly = True
        Me.txtSonrakiDepo.Size = New System.Drawing.Size(220, 24)
        Me.txtSonrakiDepo.StyleController = Me.LayoutControl1
        Me.txtSonrakiDepo.TabIndex = 6
        '
        'txtmuhasebekodu
        '
        Me.txtmuhasebekodu.Location = New System.Drawing.Point(12, 172)
        Me.txtmuhasebekodu.Name = "txtmuhasebekodu"
        Me.txtmuhasebekodu.Size = New System.Drawing.Size(662, 24)
        Me.txtmuhasebekodu.StyleController = Me.LayoutControl1
        Me.txtmuhasebekodu.TabIndex = 7
        Me.txtmuhasebekodu.Visible = False
        '
        'Root
        '
        Me.Root.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.Root.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Root.AppearanceItemCaption.Options.UseFont = True
        Me.Root.AppearanceItemCaption.Options.UseForeColor = True
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem37, Me.LayoutControlItem4, Me.LayoutControlItem40, Me.LayoutControlItem35, Me.LayoutControlItem34, Me.LayoutControlItem36})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 8)
        Me.Root.Size = New System.Drawing.Size(686, 206)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtStkKod
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(332, 32)
        Me.LayoutControlItem1.Text = "Stok Kodu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtStkCinsi
        Me.LayoutControlItem2.Location = New System.Drawing.Point(332, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(334, 32)
        Me.LayoutControlItem2.Text = "Stok Cinsi"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtTakipNo
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(666, 32)
        Me.LayoutControlItem3.Text = "Takip No"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtKalMiktar
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(332, 32)
        Me.LayoutControlItem5.Text = "Kalan Sip. Miktarı"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtKalMiktar2
        Me.LayoutControlItem37.Location = New System.Drawing.Point(332, 64)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(334, 32)
        Me.LayoutControlItem37.Text = "Kalan Miktar 2"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtStkBirim
        Me.LayoutControlItem4.Location = New System.Drawing.Point(332, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(334, 32)
        Me.LayoutControlItem4.Text = "Birim"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.txtRafKodu
        Me.LayoutControlItem40.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem40.CustomizationFormText = "Birim"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(332, 128)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(334, 32)
        Me.LayoutControlItem40.Text = "Raf Kodu"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtSonrakiDepo
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(332, 32)
        Me.LayoutControlItem35.Text = "Sonraki Depo"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(92, 15)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.chkIsEmri
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(332, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtmuhasebekodu
        Me.LayoutControlItem36.CustomizationFormText = "Muhasebe Kodu"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(666, 28)
        Me.LayoutControlItem36.Text = "Muhasebe Kodu"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        Me.LayoutControlItem36.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'pageGirisAciklama
        '
        Me.pageGirisAciklama.Controls.Add(Me.GroupControl3)
        Me.pageGirisAciklama.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pageGirisAciklama.Name = "pageGirisAciklama"
        Me.pageGirisAciklama.Size = New System.Drawing.Size(707, 197)
        Me.pageGirisAciklama.Text = "Açıklama / Not"
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.txtaciklama)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(707, 197)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Açıklama / Not"
        '
        'txtaciklama
        '
        Me.txtaciklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtaciklama.EnterMoveNextControl = True
        Me.txtaciklama.Location = New System.Drawing.Point(2, 2)
        Me.txtaciklama.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtaciklama.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtaciklama.Properties.Appearance.Options.UseBackColor = True
        Me.txtaciklama.Properties.Appearance.Options.UseFont = True
        Me.txtaciklama.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtaciklama.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtaciklama.Size = New System.Drawing.Size(703, 193)
        Me.txtaciklama.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.StatusEdit)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(1206, 8)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(205, 228)
        Me.PanelControl3.TabIndex = 5
        '
        'StatusEdit
        '
        Me.StatusEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusEdit.EditValue = ""
        Me.StatusEdit.Enabled = False
        Me.StatusEdit.EnterMoveNextControl = True
        Me.StatusEdit.Location = New System.Drawing.Point(2, 2)
        Me.StatusEdit.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.StatusEdit.Name = "StatusEdit"
        Me.StatusEdit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.StatusEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusEdit.Properties.Appearance.Options.UseBackColor = True
        Me.StatusEdit.Properties.Appearance.Options.UseFont = True
        Me.StatusEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StatusEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.StatusEdit.Properties.AutoHeight = False
        Me.StatusEdit.Properties.ReadOnly = True
        Me.StatusEdit.Size = New System.Drawing.Size(201, 224)
        Me.StatusEdit.TabIndex = 0
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton7.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton7.Appearance.Options.UseBackColor = True
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Appearance.Options.UseForeColor = True
        Me.SimpleButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(10, 606)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(1419, 52)
        Me.SimpleButton7.TabIndex = 4
        Me.SimpleButton7.Text = "Ekle"
        '
        'pageSertifika
        '
        Me.pageSertifika.Controls.Add(Me.userDocumentSertifika)
        Me.pageSertifika.Controls.Add(Me.pnlSertifikaUst)
        Me.pageSertifika.ImageOptions.Image = CType(resources.GetObject("pageSertifika.ImageOptions.Image"), System.Drawing.Image)
        Me.pageSertifika.Margin = New System.Windows.Forms.Padding(2)
        Me.pageSertifika.Name = "pageSertifika"
        Me.pageSertifika.Size = New System.Drawing.Size(1439, 810)
        Me.pageSertifika.Text = "Sertifika"
        '
        'userDocumentSertifika
        '
        Me.userDocumentSertifika.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userDocumentSertifika.Location = New System.Drawing.Point(0, 48)
        Me.userDocumentSertifika.Name = "userDocumentSertifika"
        Me.userDocumentSertifika.Size = New System.Drawing.Size(1439, 762)
        Me.userDocumentSertifika.TabIndex = 1
        '
        'pnlSertifikaUst
        '
        Me.pnlSertifikaUst.Controls.Add(Me.btnSertifikaDevam)
        Me.pnlSertifikaUst.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSertifikaUst.Location = New System.Drawing.Point(0, 0)
        Me.pnlSertifikaUst.Name = "pnlSertifikaUst"
        Me.pnlSertifikaUst.Size = New System.Drawing.Size(1439, 48)
        Me.pnlSertifikaUst.TabIndex = 0
        '
        'btnSertifikaDevam
        '
        Me.btnSertifikaDevam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSertifikaDevam.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.btnSertifikaDevam.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnSertifikaDevam.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSertifikaDevam.Appearance.Options.UseBackColor = True
        Me.btnSertifikaDevam.Appearance.Options.UseFont = True
        Me.btnSertifikaDevam.Appearance.Options.UseForeColor = True
        Me.btnSertifikaDevam.Location = New System.Drawing.Point(1234, 8)
        Me.btnSertifikaDevam.Name = "btnSertifikaDevam"
        Me.btnSertifikaDevam.Size = New System.Drawing.Size(190, 32)
        Me.btnSertifikaDevam.TabIndex = 4
        Me.btnSertifikaDevam.Text = "Devam / Sıradaki Kalem"
        '
        'pageTeslimAlinan
        '
        Me.pageTeslimAlinan.Controls.Add(Me.GridControl2)
        Me.pageTeslimAlinan.Controls.Add(Me.StandaloneBarDockControlTeslim)
        Me.pageTeslimAlinan.ImageOptions.Image = CType(resources.GetObject("pageTeslimAlinan.ImageOptions.Image"), System.Drawing.Image)
        Me.pageTeslimAlinan.Margin = New System.Windows.Forms.Padding(2)
        Me.pageTeslimAlinan.Name = "pageTeslimAlinan"
        Me.pageTeslimAlinan.Size = New System.Drawing.Size(1439, 810)
        Me.pageTeslimAlinan.Text = "Teslim Alınan Sipariş"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl2.Location = New System.Drawing.Point(0, 23)
        Me.GridControl2.MainView = Me.GridViewTeslimAlinan
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnKaldir})
        Me.GridControl2.Size = New System.Drawing.Size(1439, 787)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTeslimAlinan})
        '
        'GridViewTeslimAlinan
        '
        Me.GridViewTeslimAlinan.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn15, Me.GridColumn16, Me.colTSIPHARMIKTAR, Me.GridColumn20, Me.GridColumn23, Me.colTSIPHARPARTINO, Me.GridColumn24, Me.GridColumn13, Me.GridColumn14, Me.GridColumn5, Me.GridColumn18, Me.GridColumn19, Me.GridColumn21, Me.GridColumn28, Me.GridColumn22, Me.colTSIPHARMIKTAR2, Me.GridColumn31, Me.GridColumn33})
        Me.GridViewTeslimAlinan.GridControl = Me.GridControl2
        Me.GridViewTeslimAlinan.LevelIndent = 0
        Me.GridViewTeslimAlinan.Name = "GridViewTeslimAlinan"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Stok Kodu"
        Me.GridColumn15.FieldName = "SIPHARSTKKOD"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 86
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Stok Cinsi"
        Me.GridColumn16.FieldName = "SIPHARSTKCINS"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 398
        '
        'colTSIPHARMIKTAR
        '
        Me.colTSIPHARMIKTAR.Caption = "Miktar"
        Me.colTSIPHARMIKTAR.FieldName = "SIPHARMIKTAR"
        Me.colTSIPHARMIKTAR.Name = "colTSIPHARMIKTAR"
        Me.colTSIPHARMIKTAR.OptionsColumn.AllowEdit = False
        Me.colTSIPHARMIKTAR.Visible = True
        Me.colTSIPHARMIKTAR.VisibleIndex = 4
        Me.colTSIPHARMIKTAR.Width = 94
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Açıklama"
        Me.GridColumn20.FieldName = "SIPHARACIKLAMA"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 6
        Me.GridColumn20.Width = 242
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Takip No"
        Me.GridColumn23.FieldName = "SIPHARTAKIPNO"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        Me.GridColumn23.Width = 118
        '
        'colTSIPHARPARTINO
        '
        Me.colTSIPHARPARTINO.Caption = "Parti No"
        Me.colTSIPHARPARTINO.FieldName = "SIPHARPARTINO"
        Me.colTSIPHARPARTINO.Name = "colTSIPHARPARTINO"
        Me.colTSIPHARPARTINO.OptionsColumn.AllowEdit = False
        Me.colTSIPHARPARTINO.Visible = True
        Me.colTSIPHARPARTINO.VisibleIndex = 8
        Me.colTSIPHARPARTINO.Width = 118
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Birim"
        Me.GridColumn24.FieldName = "SIPHARSTKBRM"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 3
        Me.GridColumn24.Width = 92
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Açıklama 1"
        Me.GridColumn13.FieldName = "SIPHARACIKLAMA1"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        Me.GridColumn13.Width = 128
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Depo Kodu"
        Me.GridColumn14.FieldName = "SIPHARDEPOKOD"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 10
        Me.GridColumn14.Width = 74
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Raf Kodu"
        Me.GridColumn5.FieldName = "STKRAFKODU"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Kdv"
        Me.GridColumn18.FieldName = "SIPHARKDVYUZ"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Kdv Tutar"
        Me.GridColumn19.FieldName = "SIPHARKDVTUTAR"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Kdv Matrah"
        Me.GridColumn21.FieldName = "SIPHARKDVMATRAH"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Fiyat"
        Me.GridColumn28.FieldName = "SIPHARFIYAT"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn22
        '
        Me.GridColumn22.ColumnEdit = Me.btnKaldir
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 0
        '
        'btnKaldir
        '
        Me.btnKaldir.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.cancel_16x16
        Me.btnKaldir.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnKaldir.Name = "btnKaldir"
        Me.btnKaldir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colTSIPHARMIKTAR2
        '
        Me.colTSIPHARMIKTAR2.Caption = "Miktar 2"
        Me.colTSIPHARMIKTAR2.FieldName = "SIPHARMIKTAR2"
        Me.colTSIPHARMIKTAR2.Name = "colTSIPHARMIKTAR2"
        Me.colTSIPHARMIKTAR2.OptionsColumn.AllowEdit = False
        Me.colTSIPHARMIKTAR2.Visible = True
        Me.colTSIPHARMIKTAR2.VisibleIndex = 5
        Me.colTSIPHARMIKTAR2.Width = 141
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Sonraki Depo"
        Me.GridColumn31.FieldName = "SONRAKIDEPO"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 12
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Muhasebe Kodu"
        Me.GridColumn33.FieldName = "URTROTAMUHKOD"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        '
        'StandaloneBarDockControlTeslim
        '
        Me.StandaloneBarDockControlTeslim.CausesValidation = False
        Me.StandaloneBarDockControlTeslim.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControlTeslim.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControlTeslim.Manager = Me.BarManager1
        Me.StandaloneBarDockControlTeslim.Name = "StandaloneBarDockControlTeslim"
        Me.StandaloneBarDockControlTeslim.Size = New System.Drawing.Size(1439, 23)
        Me.StandaloneBarDockControlTeslim.Text = "StandaloneBarDockControlTeslim"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.BarTeslim})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControlTeslim)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnSatirYukari, Me.btnSatirAsagi, Me.btnBarEtiket, Me.btnBarDisaVer, Me.btnBarKaydet, Me.btnBarYazdir, Me.btnBarIptal})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 8
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBarKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBarDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBarYazdir, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnBarIptal, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Main menu"
        '
        'btnBarKaydet
        '
        Me.btnBarKaydet.Caption = "Kaydet (F2)"
        Me.btnBarKaydet.Id = 5
        Me.btnBarKaydet.ImageOptions.Image = CType(resources.GetObject("btnBarKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBarKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnBarKaydet.Name = "btnBarKaydet"
        '
        'btnBarDisaVer
        '
        Me.btnBarDisaVer.Caption = "Dışa Ver"
        Me.btnBarDisaVer.Id = 4
        Me.btnBarDisaVer.ImageOptions.Image = CType(resources.GetObject("btnBarDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBarDisaVer.Name = "btnBarDisaVer"
        '
        'btnBarYazdir
        '
        Me.btnBarYazdir.Caption = "Yazdır"
        Me.btnBarYazdir.Id = 6
        Me.btnBarYazdir.ImageOptions.Image = CType(resources.GetObject("btnBarYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBarYazdir.Name = "btnBarYazdir"
        '
        'btnBarIptal
        '
        Me.btnBarIptal.Caption = "Kapat (ESC)"
        Me.btnBarIptal.Id = 7
        Me.btnBarIptal.ImageOptions.Image = My.Resources.Resources.cancel_16x16
        Me.btnBarIptal.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnBarIptal.Name = "btnBarIptal"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1441, 38)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarTeslim
        '
        Me.BarTeslim.BarName = "Teslim Alinan Satir Islemleri"
        Me.BarTeslim.DockCol = 0
        Me.BarTeslim.DockRow = 0
        Me.BarTeslim.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.BarTeslim.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirYukari, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSatirAsagi, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarTeslim.OptionsBar.DrawBorder = False
        Me.BarTeslim.OptionsBar.DrawDragBorder = False
        Me.BarTeslim.OptionsBar.UseWholeRow = True
        Me.BarTeslim.StandaloneBarDockControl = Me.StandaloneBarDockControlTeslim
        Me.BarTeslim.Text = "Teslim Alinan Satir Islemleri"
        '
        'btnSatirYukari
        '
        Me.btnSatirYukari.Caption = "Satır Yukarı"
        Me.btnSatirYukari.Id = 1
        Me.btnSatirYukari.ImageOptions.Image = CType(resources.GetObject("btnSatirYukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirYukari.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys))
        Me.btnSatirYukari.Name = "btnSatirYukari"
        '
        'btnSatirAsagi
        '
        Me.btnSatirAsagi.Caption = "Satır Aşağı"
        Me.btnSatirAsagi.Id = 2
        Me.btnSatirAsagi.ImageOptions.Image = CType(resources.GetObject("btnSatirAsagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatirAsagi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys))
        Me.btnSatirAsagi.Name = "btnSatirAsagi"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1441, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 946)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1441, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 946)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1441, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 946)
        '
        'btnBarEtiket
        '
        Me.btnBarEtiket.Caption = "Etiket"
        Me.btnBarEtiket.Id = 3
        Me.btnBarEtiket.ImageOptions.Image = My.Resources.Resources.printlayoutview_32x32
        Me.btnBarEtiket.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnBarEtiket.Name = "btnBarEtiket"
        '
        'lblSertifika
        '
        Me.lblSertifika.Appearance.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSertifika.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.lblSertifika.Appearance.Options.UseFont = True
        Me.lblSertifika.Appearance.Options.UseForeColor = True
        Me.lblSertifika.Appearance.Options.UseTextOptions = True
        Me.lblSertifika.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSertifika.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblSertifika.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSertifika.Location = New System.Drawing.Point(1305, 66)
        Me.lblSertifika.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblSertifika.Name = "lblSertifika"
        Me.lblSertifika.Size = New System.Drawing.Size(106, 57)
        Me.lblSertifika.TabIndex = 0
        Me.lblSertifika.Text = "Sertifika"
        '
        'GroupControl2
        '
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl2.Controls.Add(Me.tblAltIslem)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 946)
    End Sub

End Class
