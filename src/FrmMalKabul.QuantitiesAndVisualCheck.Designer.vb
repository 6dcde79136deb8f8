Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following file is part of the designer and must  
    'be kept in the form. You may use the form designer to modify  
    'it. Do not modify it in the code editor.  
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeQuantitiesAndVisualCheck()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmMalKabul))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtQrKod.Properties.AutoHeight = False
        Me.txtQrKod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtQrKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtQrKod.Properties.NullValuePrompt = "Lütfen Barkod,Tedarkçi Kodu veya Stok Cinsini Buraya Okutunuz / Yazınız .... "
        Me.txtQrKod.Size = New System.Drawing.Size(562, 30)
        Me.txtQrKod.TabIndex = 0
        '
        'txtCarpan
        '
        Me.txtCarpan.EditValue = ""
        Me.txtCarpan.EnterMoveNextControl = True
        Me.txtCarpan.Location = New System.Drawing.Point(1360, 7)
        Me.txtCarpan.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtCarpan.Name = "txtCarpan"
        Me.txtCarpan.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtCarpan.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.txtCarpan.Properties.Appearance.Options.UseFont = True
        Me.txtCarpan.Properties.Appearance.Options.UseForeColor = True
        Me.txtCarpan.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCarpan.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCarpan.Properties.AutoHeight = False
        Me.txtCarpan.Properties.DisplayFormat.FormatString = "n2"
        Me.txtCarpan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCarpan.Properties.EditFormat.FormatString = "n2"
        Me.txtCarpan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCarpan.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCarpan.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtCarpan.Properties.MaskSettings.Set("mask", "n2")
        Me.txtCarpan.Properties.NullText = "0,00"
        Me.txtCarpan.Properties.UseMaskAsDisplayFormat = True
        Me.txtCarpan.Size = New System.Drawing.Size(51, 30)
        Me.txtCarpan.TabIndex = 16
        Me.txtCarpan.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(8, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl1.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "Miktar"
        '
        'txtmiktar
        '
        Me.txtmiktar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtmiktar.EditValue = ""
        Me.txtmiktar.EnterMoveNextControl = True
        Me.txtmiktar.Location = New System.Drawing.Point(118, 43)
        Me.txtmiktar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtmiktar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtmiktar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtmiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtmiktar.Properties.Appearance.Options.UseFont = True
        Me.txtmiktar.Properties.Appearance.Options.UseForeColor = True
        Me.txtmiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtmiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtmiktar.Properties.AutoHeight = False
        Me.txtmiktar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtmiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtmiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtmiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtmiktar.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtmiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtmiktar.Properties.NullText = "0,00"
        Me.txtmiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtmiktar.Size = New System.Drawing.Size(562, 30)
        Me.txtmiktar.TabIndex = 1
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl29.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Appearance.Options.UseForeColor = True
        Me.LabelControl29.Appearance.Options.UseTextOptions = True
        Me.LabelControl29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl29.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl29.Location = New System.Drawing.Point(684, 43)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl29.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl29.TabIndex = 11
        Me.LabelControl29.Text = "Parti No"
        '
        'txtpartino
        '
        Me.txtpartino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtpartino.EditValue = ""
        Me.txtpartino.EnterMoveNextControl = True
        Me.txtpartino.Location = New System.Drawing.Point(794, 43)
        Me.txtpartino.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtpartino.Name = "txtpartino"
        Me.txtpartino.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtpartino.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtpartino.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.txtpartino.Properties.Appearance.Options.UseBackColor = True
        Me.txtpartino.Properties.Appearance.Options.UseFont = True
        Me.txtpartino.Properties.Appearance.Options.UseForeColor = True
        Me.txtpartino.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpartino.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpartino.Properties.AutoHeight = False
        Me.txtpartino.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtpartino.Size = New System.Drawing.Size(562, 30)
        Me.txtpartino.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl4.Location = New System.Drawing.Point(8, 79)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl4.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "Miktar 2"
        '
        'txtMiktar2
        '
        Me.txtMiktar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMiktar2.EditValue = ""
        Me.txtMiktar2.EnterMoveNextControl = True
        Me.txtMiktar2.Location = New System.Drawing.Point(118, 79)
        Me.txtMiktar2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtMiktar2.Name = "txtMiktar2"
        Me.txtMiktar2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMiktar2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtMiktar2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtMiktar2.Properties.Appearance.Options.UseBackColor = True
        Me.txtMiktar2.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar2.Properties.Appearance.Options.UseForeColor = True
        Me.txtMiktar2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMiktar2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMiktar2.Properties.AutoHeight = False
        Me.txtMiktar2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtMiktar2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMiktar2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar2.Properties.EditFormat.FormatString = "n2"
        Me.txtMiktar2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMiktar2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtMiktar2.Properties.MaskSettings.Set("mask", "n2")
        Me.txtMiktar2.Properties.NullText = "0,00"
        Me.txtMiktar2.Properties.UseMaskAsDisplayFormat = True
        Me.txtMiktar2.Size = New System.Drawing.Size(562, 30)
        Me.txtMiktar2.TabIndex = 12
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl5.Location = New System.Drawing.Point(684, 79)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl5.Size = New System.Drawing.Size(106, 30)
        Me.LabelControl5.TabIndex = 15
        Me.LabelControl5.Text = "Birim"
        '
        'txtBirim2
        '
        Me.txtBirim2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBirim2.EditValue = ""
        Me.txtBirim2.Enabled = False
        Me.txtBirim2.EnterMoveNextControl = True
        Me.txtBirim2.Location = New System.Drawing.Point(794, 79)
        Me.txtBirim2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBirim2.Name = "txtBirim2"
        Me.txtBirim2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBirim2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtBirim2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtBirim2.Properties.Appearance.Options.UseBackColor = True
        Me.txtBirim2.Properties.Appearance.Options.UseFont = True
        Me.txtBirim2.Properties.Appearance.Options.UseForeColor = True
        Me.txtBirim2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBirim2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBirim2.Properties.AutoHeight = False
        Me.txtBirim2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtBirim2.Properties.ReadOnly = True
        Me.txtBirim2.Size = New System.Drawing.Size(562, 30)
        Me.txtBirim2.TabIndex = 14
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(8, 115)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl6.Size = New System.Drawing.Size(106, 32)
        Me.LabelControl6.TabIndex = 17
        Me.LabelControl6.Text = "Gelen Miktar"
        '
        'txtGelenMiktar
        '
        Me.txtGelenMiktar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGelenMiktar.EditValue = ""
        Me.txtGelenMiktar.EnterMoveNextControl = True
        Me.txtGelenMiktar.Location = New System.Drawing.Point(118, 115)
        Me.txtGelenMiktar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtGelenMiktar.Name = "txtGelenMiktar"
        Me.txtGelenMiktar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGelenMiktar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtGelenMiktar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtGelenMiktar.Properties.Appearance.Options.UseBackColor = True
        Me.txtGelenMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtGelenMiktar.Properties.Appearance.Options.UseForeColor = True
        Me.txtGelenMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGelenMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGelenMiktar.Properties.AutoHeight = False
        Me.txtGelenMiktar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtGelenMiktar.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGelenMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGelenMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtGelenMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGelenMiktar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGelenMiktar.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtGelenMiktar.Properties.MaskSettings.Set("mask", "n2")
        Me.txtGelenMiktar.Properties.NullText = "0,00"
        Me.txtGelenMiktar.Properties.UseMaskAsDisplayFormat = True
        Me.txtGelenMiktar.Size = New System.Drawing.Size(562, 32)
        Me.txtGelenMiktar.TabIndex = 3
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl30.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseForeColor = True
        Me.LabelControl30.Appearance.Options.UseTextOptions = True
        Me.LabelControl30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl30.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl30.Location = New System.Drawing.Point(684, 115)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.LabelControl30.Size = New System.Drawing.Size(106, 32)
        Me.LabelControl30.TabIndex = 18
        Me.LabelControl30.Text = "Gelen Miktar 2"
        '
        'txtGelenMiktar2
        '
        Me.txtGelenMiktar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGelenMiktar2.EditValue = ""
        Me.txtGelenMiktar2.EnterMoveNextControl = True
        Me.txtGelenMiktar2.Location = New System.Drawing.Point(794, 115)
        Me.txtGelenMiktar2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtGelenMiktar2.Name = "txtGelenMiktar2"
        Me.txtGelenMiktar2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGelenMiktar2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtGelenMiktar2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtGelenMiktar2.Properties.Appearance.Options.UseBackColor = True
        Me.txtGelenMiktar2.Properties.Appearance.Options.UseFont = True
        Me.txtGelenMiktar2.Properties.Appearance.Options.UseForeColor = True
        Me.txtGelenMiktar2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGelenMiktar2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGelenMiktar2.Properties.AutoHeight = False
        Me.txtGelenMiktar2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtGelenMiktar2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGelenMiktar2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGelenMiktar2.Properties.EditFormat.FormatString = "n2"
        Me.txtGelenMiktar2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGelenMiktar2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGelenMiktar2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtGelenMiktar2.Properties.MaskSettings.Set("mask", "n2")
        Me.txtGelenMiktar2.Properties.NullText = "0,00"
        Me.txtGelenMiktar2.Properties.UseMaskAsDisplayFormat = True
        Me.txtGelenMiktar2.Size = New System.Drawing.Size(562, 32)
        Me.txtGelenMiktar2.TabIndex = 4
        '
        'tblGirisAlt
        '
        Me.tblGirisAlt.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tblGirisAlt.ColumnCount = 3
        Me.tblGirisAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.tblGirisAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tblGirisAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tblGirisAlt.Controls.Add(Me.GroupControl4, 0, 0)
        Me.tblGirisAlt.Controls.Add(Me.grpBoyutsalKontrol, 1, 0)
        Me.tblGirisAlt.Controls.Add(Me.TableLayoutPanel1, 2, 0)
        Me.tblGirisAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblGirisAlt.Location = New System.Drawing.Point(10, 171)
        Me.tblGirisAlt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tblGirisAlt.Name = "tblGirisAlt"
        Me.tblGirisAlt.Padding = New System.Windows.Forms.Padding(4)
        Me.tblGirisAlt.RowCount = 1
        Me.tblGirisAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblGirisAlt.Size = New System.Drawing.Size(1419, 179)
        Me.tblGirisAlt.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupControl4.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl4.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl4.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.tblGorselKontrol)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Location = New System.Drawing.Point(8, 8)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(626, 163)
        Me.GroupControl4.TabIndex = 3
        Me.GroupControl4.Text = "Görsel Kontrol"
        '
        'tblGorselKontrol
        '
        Me.tblGorselKontrol.BackColor = System.Drawing.Color.White
        Me.tblGorselKontrol.ColumnCount = 5
        Me.tblGorselKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblGorselKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblGorselKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblGorselKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblGorselKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblGorselKontrol.Controls.Add(Me.LabelControl17, 0, 0)
        Me.tblGorselKontrol.Controls.Add(Me.LabelControl18, 1, 0)
        Me.tblGorselKontrol.Controls.Add(Me.LabelControl19, 2, 0)
        Me.tblGorselKontrol.Controls.Add(Me.lblKorozyon, 3, 0)
        Me.tblGorselKontrol.Controls.Add(Me.lblDeformasyon, 4, 0)
        Me.tblGorselKontrol.Controls.Add(Me.SeparatorControl1, 0, 1)
        Me.tblGorselKontrol.Controls.Add(Me.chkpaslanma, 0, 2)
        Me.tblGorselKontrol.Controls.Add(Me.chkambalaj, 1, 2)
        Me.tblGorselKontrol.Controls.Add(Me.chkboya, 2, 2)
        Me.tblGorselKontrol.Controls.Add(Me.chkKorozyon, 3, 2)
        Me.tblGorselKontrol.Controls.Add(Me.chkDeformasyon, 4, 2)
        Me.tblGorselKontrol.Controls.Add(Me.lblAmbalajDurumu, 0, 3)
        Me.tblGorselKontrol.Controls.Add(Me.lblBoyaKaplama, 2, 3)
        Me.tblGorselKontrol.Controls.Add(Me.chkAmbalajDurumu, 0, 4)
        Me.tblGorselKontrol.Controls.Add(Me.chkBoyaKaplama, 2, 4)
        Me.tblGorselKontrol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblGorselKontrol.Location = New System.Drawing.Point(2, 2)
        Me.tblGorselKontrol.Name = "tblGorselKontrol"
        Me.tblGorselKontrol.Padding = New System.Windows.Forms.Padding(4, 6, 4, 8)
        Me.tblGorselKontrol.RowCount = 5
        Me.tblGorselKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tblGorselKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tblGorselKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGorselKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tblGorselKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGorselKontrol.Size = New System.Drawing.Size(622, 159)
        Me.tblGorselKontrol.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl17.Location = New System.Drawing.Point(6, 9)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(118, 22)
        Me.LabelControl17.TabIndex = 1
        Me.LabelControl17.Text = "Paslanma"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl18.Location = New System.Drawing.Point(128, 9)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(118, 22)
        Me.LabelControl18.TabIndex = 1
        Me.LabelControl18.Text = "Marullanma"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl19.Location = New System.Drawing.Point(250, 9)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(118, 22)
        Me.LabelControl19.TabIndex = 1
        Me.LabelControl19.Text = "Dalgalanma"
        '
        'lblKorozyon
        '
        Me.lblKorozyon.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblKorozyon.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lblKorozyon.Appearance.Options.UseFont = True
        Me.lblKorozyon.Appearance.Options.UseForeColor = True
        Me.lblKorozyon.Appearance.Options.UseTextOptions = True
        Me.lblKorozyon.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblKorozyon.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblKorozyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKorozyon.Location = New System.Drawing.Point(373, 9)
        Me.lblKorozyon.Name = "lblKorozyon"
        Me.lblKorozyon.Size = New System.Drawing.Size(116, 22)
        Me.lblKorozyon.TabIndex = 3
        Me.lblKorozyon.Text = "Korozyon"
        '
        'lblDeformasyon
        '
        Me.lblDeformasyon.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblDeformasyon.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lblDeformasyon.Appearance.Options.UseFont = True
        Me.lblDeformasyon.Appearance.Options.UseForeColor = True
        Me.lblDeformasyon.Appearance.Options.UseTextOptions = True
        Me.lblDeformasyon.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDeformasyon.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDeformasyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDeformasyon.Location = New System.Drawing.Point(495, 9)
        Me.lblDeformasyon.Name = "lblDeformasyon"
        Me.lblDeformasyon.Size = New System.Drawing.Size(120, 22)
        Me.lblDeformasyon.TabIndex = 4
        Me.lblDeformasyon.Text = "Deformasyon"
        '
        'SeparatorControl1
        '
        Me.tblGorselKontrol.SetColumnSpan(Me.SeparatorControl1, 5)
        Me.SeparatorControl1.LineThickness = 2
        Me.SeparatorControl1.Location = New System.Drawing.Point(6, 37)
        Me.SeparatorControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(385, 1)
        Me.SeparatorControl1.TabIndex = 2
        '
        'chkpaslanma
        '
        Me.chkpaslanma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkpaslanma.EditValue = 0
        Me.chkpaslanma.EnterMoveNextControl = True
        Me.chkpaslanma.Location = New System.Drawing.Point(6, 47)
        Me.chkpaslanma.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkpaslanma.Name = "chkpaslanma"
        Me.chkpaslanma.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkpaslanma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkpaslanma.Properties.Appearance.Options.UseBackColor = True
        Me.chkpaslanma.Properties.Appearance.Options.UseFont = True
        Me.chkpaslanma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok")})
        Me.chkpaslanma.Size = New System.Drawing.Size(118, 33)
        Me.chkpaslanma.TabIndex = 0
        '
        'chkambalaj
        '
        Me.chkambalaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkambalaj.EditValue = 0
        Me.chkambalaj.EnterMoveNextControl = True
        Me.chkambalaj.Location = New System.Drawing.Point(128, 47)
        Me.chkambalaj.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkambalaj.Name = "chkambalaj"
        Me.chkambalaj.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkambalaj.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkambalaj.Properties.Appearance.Options.UseBackColor = True
        Me.chkambalaj.Properties.Appearance.Options.UseFont = True
        Me.chkambalaj.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok")})
        Me.chkambalaj.Size = New System.Drawing.Size(118, 33)
        Me.chkambalaj.TabIndex = 1
        '
        'chkboya
        '
        Me.chkboya.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkboya.EditValue = 0
        Me.chkboya.EnterMoveNextControl = True
        Me.chkboya.Location = New System.Drawing.Point(250, 47)
        Me.chkboya.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkboya.Name = "chkboya"
        Me.chkboya.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkboya.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkboya.Properties.Appearance.Options.UseBackColor = True
        Me.chkboya.Properties.Appearance.Options.UseFont = True
        Me.chkboya.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok")})
        Me.chkboya.Size = New System.Drawing.Size(118, 33)
        Me.chkboya.TabIndex = 2
        '
        'chkKorozyon
        '
        Me.chkKorozyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkKorozyon.EditValue = 0
        Me.chkKorozyon.EnterMoveNextControl = True
        Me.chkKorozyon.Location = New System.Drawing.Point(372, 47)
        Me.chkKorozyon.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkKorozyon.Name = "chkKorozyon"
        Me.chkKorozyon.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkKorozyon.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkKorozyon.Properties.Appearance.Options.UseBackColor = True
        Me.chkKorozyon.Properties.Appearance.Options.UseFont = True
        Me.chkKorozyon.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok")})
        Me.chkKorozyon.Size = New System.Drawing.Size(118, 33)
        Me.chkKorozyon.TabIndex = 3
        '
        'chkDeformasyon
        '
        Me.chkDeformasyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDeformasyon.EditValue = 0
        Me.chkDeformasyon.EnterMoveNextControl = True
        Me.chkDeformasyon.Location = New System.Drawing.Point(494, 47)
        Me.chkDeformasyon.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkDeformasyon.Name = "chkDeformasyon"
        Me.chkDeformasyon.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkDeformasyon.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkDeformasyon.Properties.Appearance.Options.UseBackColor = True
        Me.chkDeformasyon.Properties.Appearance.Options.UseFont = True
        Me.chkDeformasyon.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok")})
        Me.chkDeformasyon.Size = New System.Drawing.Size(122, 33)
        Me.chkDeformasyon.TabIndex = 4
        '
        'lblAmbalajDurumu
        '
        Me.lblAmbalajDurumu.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblAmbalajDurumu.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lblAmbalajDurumu.Appearance.Options.UseFont = True
        Me.lblAmbalajDurumu.Appearance.Options.UseForeColor = True
        Me.lblAmbalajDurumu.Appearance.Options.UseTextOptions = True
        Me.lblAmbalajDurumu.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAmbalajDurumu.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tblGorselKontrol.SetColumnSpan(Me.lblAmbalajDurumu, 2)
        Me.lblAmbalajDurumu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAmbalajDurumu.Location = New System.Drawing.Point(6, 86)
        Me.lblAmbalajDurumu.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblAmbalajDurumu.Name = "lblAmbalajDurumu"
        Me.lblAmbalajDurumu.Size = New System.Drawing.Size(240, 22)
        Me.lblAmbalajDurumu.TabIndex = 5
        Me.lblAmbalajDurumu.Text = "Ambalaj Durumu"
        '
        'lblBoyaKaplama
        '
        Me.lblBoyaKaplama.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        Me.lblBoyaKaplama.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.lblBoyaKaplama.Appearance.Options.UseFont = True
        Me.lblBoyaKaplama.Appearance.Options.UseForeColor = True
        Me.lblBoyaKaplama.Appearance.Options.UseTextOptions = True
        Me.lblBoyaKaplama.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBoyaKaplama.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.tblGorselKontrol.SetColumnSpan(Me.lblBoyaKaplama, 2)
        Me.lblBoyaKaplama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBoyaKaplama.Location = New System.Drawing.Point(250, 86)
        Me.lblBoyaKaplama.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblBoyaKaplama.Name = "lblBoyaKaplama"
        Me.lblBoyaKaplama.Size = New System.Drawing.Size(240, 22)
        Me.lblBoyaKaplama.TabIndex = 6
        Me.lblBoyaKaplama.Text = "Boya / Kaplama"
        '
        'chkAmbalajDurumu
        '
        Me.tblGorselKontrol.SetColumnSpan(Me.chkAmbalajDurumu, 2)
        Me.chkAmbalajDurumu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAmbalajDurumu.EditValue = 1
        Me.chkAmbalajDurumu.EnterMoveNextControl = True
        Me.chkAmbalajDurumu.Location = New System.Drawing.Point(6, 114)
        Me.chkAmbalajDurumu.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkAmbalajDurumu.Name = "chkAmbalajDurumu"
        Me.chkAmbalajDurumu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkAmbalajDurumu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)

    End Sub


End Class
