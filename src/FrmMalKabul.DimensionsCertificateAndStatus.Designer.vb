Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer gerekli
    'Uygulamayı Windows Form Tasarımcısı kullanarak değiştirebilirsiniz.  
    'Kod tabanı düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDimensionsCertificateAndStatus()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMalKabul))
        chkAmbalajDurumu.Properties.Appearance.Options.UseBackColor = True
        chkAmbalajDurumu.Properties.Appearance.Options.UseFont = True
        chkAmbalajDurumu.Properties.Columns = 2
        chkAmbalajDurumu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "İyi"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Kötü")})
        chkAmbalajDurumu.Size = New System.Drawing.Size(240, 34)
        chkAmbalajDurumu.TabIndex = 5
        tblGorselKontrol.SetColumnSpan(chkBoyaKaplama, 2)
        chkBoyaKaplama.Dock = System.Windows.Forms.DockStyle.Fill
        chkBoyaKaplama.EditValue = 1
        chkBoyaKaplama.EnterMoveNextControl = True
        chkBoyaKaplama.Location = New System.Drawing.Point(250, 114)
        chkBoyaKaplama.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        chkBoyaKaplama.Name = "chkBoyaKaplama"
        chkBoyaKaplama.Properties.Appearance.BackColor = System.Drawing.Color.White
        chkBoyaKaplama.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkBoyaKaplama.Properties.Appearance.Options.UseBackColor = True
        chkBoyaKaplama.Properties.Appearance.Options.UseFont = True
        chkBoyaKaplama.Properties.Columns = 2
        chkBoyaKaplama.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "İyi"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Kötü")})
        chkBoyaKaplama.Size = New System.Drawing.Size(240, 34)
        chkBoyaKaplama.TabIndex = 6
        grpBoyutsalKontrol.Appearance.BackColor = System.Drawing.Color.White
        grpBoyutsalKontrol.Appearance.Options.UseBackColor = True
        grpBoyutsalKontrol.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        grpBoyutsalKontrol.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        grpBoyutsalKontrol.AppearanceCaption.Options.UseFont = True
        grpBoyutsalKontrol.AppearanceCaption.Options.UseForeColor = True
        grpBoyutsalKontrol.AppearanceCaption.Options.UseTextOptions = True
        grpBoyutsalKontrol.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        grpBoyutsalKontrol.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        grpBoyutsalKontrol.CaptionImageOptions.Image = My.Resources.Resources.design_32x32
        grpBoyutsalKontrol.Controls.Add(tblBoyutsalKontrol)
        grpBoyutsalKontrol.Dock = System.Windows.Forms.DockStyle.Fill
        grpBoyutsalKontrol.Location = New System.Drawing.Point(644, 10)
        grpBoyutsalKontrol.Margin = New System.Windows.Forms.Padding(6)
        grpBoyutsalKontrol.Name = "grpBoyutsalKontrol"
        grpBoyutsalKontrol.ShowCaption = False
        grpBoyutsalKontrol.Size = New System.Drawing.Size(552, 159)
        grpBoyutsalKontrol.TabIndex = 7
        grpBoyutsalKontrol.Text = "Boyutsal Kontrol"
        tblBoyutsalKontrol.BackColor = System.Drawing.Color.White
        tblBoyutsalKontrol.ColumnCount = 4
        tblBoyutsalKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        tblBoyutsalKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.Controls.Add(lblBoyutsalNormal, 1, 0)
        tblBoyutsalKontrol.Controls.Add(lblBoyutsalOlculen1, 2, 0)
        tblBoyutsalKontrol.Controls.Add(lblBoyutsalOlculen2, 3, 0)
        tblBoyutsalKontrol.Controls.Add(lblKalinlik, 0, 1)
        tblBoyutsalKontrol.Controls.Add(lblEn, 0, 2)
        tblBoyutsalKontrol.Controls.Add(lblBoy, 0, 3)
        tblBoyutsalKontrol.Controls.Add(txtKalinlikNormal, 1, 1)
        tblBoyutsalKontrol.Controls.Add(txtKalinlikOlculen1, 2, 1)
        tblBoyutsalKontrol.Controls.Add(txtKalinlikOlculen2, 3, 1)
        tblBoyutsalKontrol.Controls.Add(txtEnNormal, 1, 2)
        tblBoyutsalKontrol.Controls.Add(txtEnOlculen1, 2, 2)
        tblBoyutsalKontrol.Controls.Add(txtEnOlculen2, 3, 2)
        tblBoyutsalKontrol.Controls.Add(txtBoyNormal, 1, 3)
        tblBoyutsalKontrol.Controls.Add(txtBoyOlculen1, 2, 3)
        tblBoyutsalKontrol.Controls.Add(txtBoyOlculen2, 3, 3)
        tblBoyutsalKontrol.Dock = System.Windows.Forms.DockStyle.Fill
        tblBoyutsalKontrol.Location = New System.Drawing.Point(2, 2)
        tblBoyutsalKontrol.Name = "tblBoyutsalKontrol"
        tblBoyutsalKontrol.Padding = New System.Windows.Forms.Padding(6)
        tblBoyutsalKontrol.RowCount = 4
        tblBoyutsalKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        tblBoyutsalKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblBoyutsalKontrol.Size = New System.Drawing.Size(548, 155)
        tblBoyutsalKontrol.TabIndex = 0
        lblBoyutsalNormal.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblBoyutsalNormal.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        lblBoyutsalNormal.Appearance.Options.UseFont = True
        lblBoyutsalNormal.Appearance.Options.UseForeColor = True
        lblBoyutsalNormal.Appearance.Options.UseTextOptions = True
        lblBoyutsalNormal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblBoyutsalNormal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblBoyutsalNormal.Dock = System.Windows.Forms.DockStyle.Fill
        lblBoyutsalNormal.Location = New System.Drawing.Point(67, 9)
        lblBoyutsalNormal.Name = "lblBoyutsalNormal"
        lblBoyutsalNormal.Size = New System.Drawing.Size(153, 18)
        lblBoyutsalNormal.TabIndex = 0
        lblBoyutsalNormal.Text = "Normal Değerler"
        lblBoyutsalOlculen1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblBoyutsalOlculen1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        lblBoyutsalOlculen1.Appearance.Options.UseFont = True
        lblBoyutsalOlculen1.Appearance.Options.UseForeColor = True
        lblBoyutsalOlculen1.Appearance.Options.UseTextOptions = True
        lblBoyutsalOlculen1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblBoyutsalOlculen1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblBoyutsalOlculen1.Dock = System.Windows.Forms.DockStyle.Fill
        lblBoyutsalOlculen1.Location = New System.Drawing.Point(226, 9)
        lblBoyutsalOlculen1.Name = "lblBoyutsalOlculen1"
        lblBoyutsalOlculen1.Size = New System.Drawing.Size(153, 18)
        lblBoyutsalOlculen1.TabIndex = 1
        lblBoyutsalOlculen1.Text = "Ölçülen Değer 1"
        lblBoyutsalOlculen2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblBoyutsalOlculen2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(156, Byte), Integer))
        lblBoyutsalOlculen2.Appearance.Options.UseFont = True
        lblBoyutsalOlculen2.Appearance.Options.UseForeColor = True
        lblBoyutsalOlculen2.Appearance.Options.UseTextOptions = True
        lblBoyutsalOlculen2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblBoyutsalOlculen2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblBoyutsalOlculen2.Dock = System.Windows.Forms.DockStyle.Fill
        lblBoyutsalOlculen2.Location = New System.Drawing.Point(385, 9)
        lblBoyutsalOlculen2.Name = "lblBoyutsalOlculen2"
        lblBoyutsalOlculen2.Size = New System.Drawing.Size(154, 18)
        lblBoyutsalOlculen2.TabIndex = 2
        lblBoyutsalOlculen2.Text = "Ölçülen Değer 2"
        lblKalinlik.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblKalinlik.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        lblKalinlik.Appearance.Options.UseFont = True
        lblKalinlik.Appearance.Options.UseForeColor = True
        lblKalinlik.Appearance.Options.UseTextOptions = True
        lblKalinlik.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblKalinlik.Dock = System.Windows.Forms.DockStyle.Fill
        lblKalinlik.Location = New System.Drawing.Point(9, 33)
        lblKalinlik.Name = "lblKalinlik"
        lblKalinlik.Size = New System.Drawing.Size(52, 33)
        lblKalinlik.TabIndex = 3
        lblKalinlik.Text = "Kalınlık"
        lblEn.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblEn.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        lblEn.Appearance.Options.UseFont = True
        lblEn.Appearance.Options.UseForeColor = True
        lblEn.Appearance.Options.UseTextOptions = True
        lblEn.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblEn.Dock = System.Windows.Forms.DockStyle.Fill
        lblEn.Location = New System.Drawing.Point(9, 72)
        lblEn.Name = "lblEn"
        lblEn.Size = New System.Drawing.Size(52, 33)
        lblEn.TabIndex = 4
        lblEn.Text = "En"
        lblBoy.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.75!, System.Drawing.FontStyle.Bold)
        lblBoy.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(81, Byte), Integer))
        lblBoy.Appearance.Options.UseFont = True
        lblBoy.Appearance.Options.UseForeColor = True
        lblBoy.Appearance.Options.UseTextOptions = True
        lblBoy.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblBoy.Dock = System.Windows.Forms.DockStyle.Fill
        lblBoy.Location = New System.Drawing.Point(9, 111)
        lblBoy.Name = "lblBoy"
        lblBoy.Size = New System.Drawing.Size(52, 35)
        lblBoy.TabIndex = 5
        lblBoy.Text = "Boy"
        txtKalinlikNormal.Dock = System.Windows.Forms.DockStyle.Fill
        txtKalinlikNormal.EditValue = "0,00"
        txtKalinlikNormal.Enabled = False
        txtKalinlikNormal.Location = New System.Drawing.Point(67, 33)
        txtKalinlikNormal.Name = "txtKalinlikNormal"
        txtKalinlikNormal.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        txtKalinlikNormal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtKalinlikNormal.Properties.Appearance.Options.UseBackColor = True
        txtKalinlikNormal.Properties.Appearance.Options.UseFont = True
        txtKalinlikNormal.Properties.Appearance.Options.UseTextOptions = True
        txtKalinlikNormal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtKalinlikNormal.Properties.DisplayFormat.FormatString = "n2"
        txtKalinlikNormal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikNormal.Properties.EditFormat.FormatString = "n2"
        txtKalinlikNormal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikNormal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtKalinlikNormal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtKalinlikNormal.Properties.MaskSettings.Set("mask", "n2")
        txtKalinlikNormal.Properties.NullText = "0,00"
        txtKalinlikNormal.Properties.UseMaskAsDisplayFormat = True
        txtKalinlikNormal.Size = New System.Drawing.Size(153, 24)
        txtKalinlikNormal.TabIndex = 6
        txtKalinlikOlculen1.Dock = System.Windows.Forms.DockStyle.Fill
        txtKalinlikOlculen1.EditValue = "0,00"
        txtKalinlikOlculen1.Location = New System.Drawing.Point(226, 33)
        txtKalinlikOlculen1.Name = "txtKalinlikOlculen1"
        txtKalinlikOlculen1.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtKalinlikOlculen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtKalinlikOlculen1.Properties.Appearance.Options.UseBackColor = True
        txtKalinlikOlculen1.Properties.Appearance.Options.UseFont = True
        txtKalinlikOlculen1.Properties.Appearance.Options.UseTextOptions = True
        txtKalinlikOlculen1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtKalinlikOlculen1.Properties.DisplayFormat.FormatString = "n2"
        txtKalinlikOlculen1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikOlculen1.Properties.EditFormat.FormatString = "n2"
        txtKalinlikOlculen1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikOlculen1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtKalinlikOlculen1.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtKalinlikOlculen1.Properties.MaskSettings.Set("mask", "n2")
        txtKalinlikOlculen1.Properties.NullText = "0,00"
        txtKalinlikOlculen1.Properties.UseMaskAsDisplayFormat = True
        txtKalinlikOlculen1.Size = New System.Drawing.Size(153, 24)
        txtKalinlikOlculen1.TabIndex = 7
        txtKalinlikOlculen2.Dock = System.Windows.Forms.DockStyle.Fill
        txtKalinlikOlculen2.EditValue = "0,00"
        txtKalinlikOlculen2.Location = New System.Drawing.Point(385, 33)
        txtKalinlikOlculen2.Name = "txtKalinlikOlculen2"
        txtKalinlikOlculen2.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtKalinlikOlculen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtKalinlikOlculen2.Properties.Appearance.Options.UseBackColor = True
        txtKalinlikOlculen2.Properties.Appearance.Options.UseFont = True
        txtKalinlikOlculen2.Properties.Appearance.Options.UseTextOptions = True
        txtKalinlikOlculen2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtKalinlikOlculen2.Properties.DisplayFormat.FormatString = "n2"
        txtKalinlikOlculen2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikOlculen2.Properties.EditFormat.FormatString = "n2"
        txtKalinlikOlculen2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtKalinlikOlculen2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtKalinlikOlculen2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtKalinlikOlculen2.Properties.MaskSettings.Set("mask", "n2")
        txtKalinlikOlculen2.Properties.NullText = "0,00"
        txtKalinlikOlculen2.Properties.UseMaskAsDisplayFormat = True
        txtKalinlikOlculen2.Size = New System.Drawing.Size(154, 24)
        txtKalinlikOlculen2.TabIndex = 8
        txtEnNormal.Dock = System.Windows.Forms.DockStyle.Fill
        txtEnNormal.EditValue = "0,00"
        txtEnNormal.Enabled = False
        txtEnNormal.Location = New System.Drawing.Point(67, 72)
        txtEnNormal.Name = "txtEnNormal"
        txtEnNormal.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        txtEnNormal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtEnNormal.Properties.Appearance.Options.UseBackColor = True
        txtEnNormal.Properties.Appearance.Options.UseFont = True
        txtEnNormal.Properties.Appearance.Options.UseTextOptions = True
        txtEnNormal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtEnNormal.Properties.DisplayFormat.FormatString = "n2"
        txtEnNormal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnNormal.Properties.EditFormat.FormatString = "n2"
        txtEnNormal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnNormal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtEnNormal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtEnNormal.Properties.MaskSettings.Set("mask", "n2")
        txtEnNormal.Properties.NullText = "0,00"
        txtEnNormal.Properties.UseMaskAsDisplayFormat = True
        txtEnNormal.Size = New System.Drawing.Size(153, 24)
        txtEnNormal.TabIndex = 9
        txtEnOlculen1.Dock = System.Windows.Forms.DockStyle.Fill
        txtEnOlculen1.EditValue = "0,00"
        txtEnOlculen1.Location = New System.Drawing.Point(226, 72)
        txtEnOlculen1.Name = "txtEnOlculen1"
        txtEnOlculen1.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtEnOlculen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtEnOlculen1.Properties.Appearance.Options.UseBackColor = True
        txtEnOlculen1.Properties.Appearance.Options.UseFont = True
        txtEnOlculen1.Properties.Appearance.Options.UseTextOptions = True
        txtEnOlculen1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtEnOlculen1.Properties.DisplayFormat.FormatString = "n2"
        txtEnOlculen1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnOlculen1.Properties.EditFormat.FormatString = "n2"
        txtEnOlculen1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnOlculen1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtEnOlculen1.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtEnOlculen1.Properties.MaskSettings.Set("mask", "n2")
        txtEnOlculen1.Properties.NullText = "0,00"
        txtEnOlculen1.Properties.UseMaskAsDisplayFormat = True
        txtEnOlculen1.Size = New System.Drawing.Size(153, 24)
        txtEnOlculen1.TabIndex = 10
        txtEnOlculen2.Dock = System.Windows.Forms.DockStyle.Fill
        txtEnOlculen2.EditValue = "0,00"
        txtEnOlculen2.Location = New System.Drawing.Point(385, 72)
        txtEnOlculen2.Name = "txtEnOlculen2"
        txtEnOlculen2.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtEnOlculen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtEnOlculen2.Properties.Appearance.Options.UseBackColor = True
        txtEnOlculen2.Properties.Appearance.Options.UseFont = True
        txtEnOlculen2.Properties.Appearance.Options.UseTextOptions = True
        txtEnOlculen2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtEnOlculen2.Properties.DisplayFormat.FormatString = "n2"
        txtEnOlculen2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnOlculen2.Properties.EditFormat.FormatString = "n2"
        txtEnOlculen2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtEnOlculen2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtEnOlculen2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtEnOlculen2.Properties.MaskSettings.Set("mask", "n2")
        txtEnOlculen2.Properties.NullText = "0,00"
        txtEnOlculen2.Properties.UseMaskAsDisplayFormat = True
        txtEnOlculen2.Size = New System.Drawing.Size(154, 24)
        txtEnOlculen2.TabIndex = 11
        txtBoyNormal.Dock = System.Windows.Forms.DockStyle.Fill
        txtBoyNormal.EditValue = "0,00"
        txtBoyNormal.Enabled = False
        txtBoyNormal.Location = New System.Drawing.Point(67, 111)
        txtBoyNormal.Name = "txtBoyNormal"
        txtBoyNormal.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        txtBoyNormal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtBoyNormal.Properties.Appearance.Options.UseBackColor = True
        txtBoyNormal.Properties.Appearance.Options.UseFont = True
        txtBoyNormal.Properties.Appearance.Options.UseTextOptions = True
        txtBoyNormal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBoyNormal.Properties.DisplayFormat.FormatString = "n2"
        txtBoyNormal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyNormal.Properties.EditFormat.FormatString = "n2"
        txtBoyNormal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyNormal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBoyNormal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBoyNormal.Properties.MaskSettings.Set("mask", "n2")
        txtBoyNormal.Properties.NullText = "0,00"
        txtBoyNormal.Properties.UseMaskAsDisplayFormat = True
        txtBoyNormal.Size = New System.Drawing.Size(153, 24)
        txtBoyNormal.TabIndex = 12
        txtBoyOlculen1.Dock = System.Windows.Forms.DockStyle.Fill
        txtBoyOlculen1.EditValue = "0,00"
        txtBoyOlculen1.Location = New System.Drawing.Point(226, 111)
        txtBoyOlculen1.Name = "txtBoyOlculen1"
        txtBoyOlculen1.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtBoyOlculen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtBoyOlculen1.Properties.Appearance.Options.UseBackColor = True
        txtBoyOlculen1.Properties.Appearance.Options.UseFont = True
        txtBoyOlculen1.Properties.Appearance.Options.UseTextOptions = True
        txtBoyOlculen1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBoyOlculen1.Properties.DisplayFormat.FormatString = "n2"
        txtBoyOlculen1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyOlculen1.Properties.EditFormat.FormatString = "n2"
        txtBoyOlculen1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyOlculen1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBoyOlculen1.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBoyOlculen1.Properties.MaskSettings.Set("mask", "n2")
        txtBoyOlculen1.Properties.NullText = "0,00"
        txtBoyOlculen1.Properties.UseMaskAsDisplayFormat = True
        txtBoyOlculen1.Size = New System.Drawing.Size(153, 24)
        txtBoyOlculen1.TabIndex = 13
        txtBoyOlculen2.Dock = System.Windows.Forms.DockStyle.Fill
        txtBoyOlculen2.EditValue = "0,00"
        txtBoyOlculen2.Location = New System.Drawing.Point(385, 111)
        txtBoyOlculen2.Name = "txtBoyOlculen2"
        txtBoyOlculen2.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtBoyOlculen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        txtBoyOlculen2.Properties.Appearance.Options.UseBackColor = True
        txtBoyOlculen2.Properties.Appearance.Options.UseFont = True
        txtBoyOlculen2.Properties.Appearance.Options.UseTextOptions = True
        txtBoyOlculen2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBoyOlculen2.Properties.DisplayFormat.FormatString = "n2"
        txtBoyOlculen2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyOlculen2.Properties.EditFormat.FormatString = "n2"
        txtBoyOlculen2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBoyOlculen2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBoyOlculen2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBoyOlculen2.Properties.MaskSettings.Set("mask", "n2")
        txtBoyOlculen2.Properties.NullText = "0,00"
        txtBoyOlculen2.Properties.UseMaskAsDisplayFormat = True
        txtBoyOlculen2.Size = New System.Drawing.Size(154, 24)
        txtBoyOlculen2.TabIndex = 14
        TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel1.Controls.Add(grpSertifika, 0, 0)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.Location = New System.Drawing.Point(1206, 8)
        TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 1
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(205, 163)
        TableLayoutPanel1.TabIndex = 6
        grpSertifika.Appearance.BackColor = System.Drawing.Color.White
        grpSertifika.Appearance.Options.UseBackColor = True
        grpSertifika.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold)
        grpSertifika.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        grpSertifika.AppearanceCaption.Options.UseFont = True
        grpSertifika.AppearanceCaption.Options.UseForeColor = True
        grpSertifika.AppearanceCaption.Options.UseTextOptions = True
        grpSertifika.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        grpSertifika.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        grpSertifika.Controls.Add(txtSertifikaNo)
        grpSertifika.Controls.Add(lblSertifikaNo)
        grpSertifika.Controls.Add(rgSertifika)
        grpSertifika.Dock = System.Windows.Forms.DockStyle.Fill
        grpSertifika.Location = New System.Drawing.Point(4, 3)
        grpSertifika.Margin = New System.Windows.Forms.Padding(4, 3, 4, 6)
        grpSertifika.Name = "grpSertifika"
        grpSertifika.ShowCaption = False
        grpSertifika.Size = New System.Drawing.Size(197, 191)
        grpSertifika.TabIndex = 3
        grpSertifika.Text = "Sertifika"
        txtSertifikaNo.Location = New System.Drawing.Point(7, 72)
        txtSertifikaNo.Name = "txtSertifikaNo"
        txtSertifikaNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtSertifikaNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        txtSertifikaNo.Properties.Appearance.Options.UseBackColor = True
        txtSertifikaNo.Properties.Appearance.Options.UseFont = True
        txtSertifikaNo.Size = New System.Drawing.Size(120, 24)
        txtSertifikaNo.TabIndex = 3
        txtSertifikaNo.Visible = False
        lblSertifikaNo.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        lblSertifikaNo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        lblSertifikaNo.Appearance.Options.UseFont = True
        lblSertifikaNo.Appearance.Options.UseForeColor = True
        lblSertifikaNo.Location = New System.Drawing.Point(7, 53)
        lblSertifikaNo.Name = "lblSertifikaNo"
        lblSertifikaNo.Size = New System.Drawing.Size(62, 15)
        lblSertifikaNo.TabIndex = 2
        lblSertifikaNo.Text = "Sertifika No"
        lblSertifikaNo.Visible = False
        rgSertifika.EditValue = 0
        rgSertifika.Location = New System.Drawing.Point(6, 8)
        rgSertifika.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        rgSertifika.Name = "rgSertifika"
        rgSertifika.Properties.Appearance.BackColor = System.Drawing.Color.White
        rgSertifika.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        rgSertifika.Properties.Appearance.Options.UseBackColor = True
        rgSertifika.Properties.Appearance.Options.UseFont = True
        rgSertifika.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        rgSertifika.Properties.Columns = 1
        rgSertifika.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Yok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Var")})
        rgSertifika.Size = New System.Drawing.Size(120, 42)
        rgSertifika.TabIndex = 1
        tblGirisOrta.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer))
        tblGirisOrta.ColumnCount = 3
        tblGirisOrta.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        tblGirisOrta.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.0!))
        tblGirisOrta.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        tblGirisOrta.Controls.Add(tblDurumButonlari, 0, 0)
        tblGirisOrta.Controls.Add(tabGirisBilgi, 1, 0)
        tblGirisOrta.Controls.Add(PanelControl3, 2, 0)
        tblGirisOrta.Dock = System.Windows.Forms.DockStyle.Fill
        tblGirisOrta.Location = New System.Drawing.Point(10, 356)
        tblGirisOrta.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        tblGirisOrta.Name = "tblGirisOrta"
        tblGirisOrta.Padding = New System.Windows.Forms.Padding(4)
        tblGirisOrta.RowCount = 1
        tblGirisOrta.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        tblGirisOrta.Size = New System.Drawing.Size(1419, 244)
        tblGirisOrta.TabIndex = 1
        tblDurumButonlari.ColumnCount = 3
        tblDurumButonlari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblDurumButonlari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblDurumButonlari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tblDurumButonlari.Controls.Add(SimpleButton4, 0, 0)
        tblDurumButonlari.Controls.Add(SimpleButton6, 1, 0)
        tblDurumButonlari.Controls.Add(SimpleButton5, 2, 0)
        tblDurumButonlari.Dock = System.Windows.Forms.DockStyle.Fill
        tblDurumButonlari.Location = New System.Drawing.Point(6, 6)
        tblDurumButonlari.Margin = New System.Windows.Forms.Padding(2)
        tblDurumButonlari.Name = "tblDurumButonlari"
        tblDurumButonlari.RowCount = 1
        tblDurumButonlari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        tblDurumButonlari.Size = New System.Drawing.Size(475, 232)
        tblDurumButonlari.TabIndex = 6
        SimpleButton4.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
        SimpleButton4.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        SimpleButton4.Appearance.ForeColor = System.Drawing.Color.White
        SimpleButton4.Appearance.Options.UseBackColor = True
        SimpleButton4.Appearance.Options.UseFont = True
        SimpleButton4.Appearance.Options.UseForeColor = True
        SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        SimpleButton4.Dock = System.Windows.Forms.DockStyle.Fill
        SimpleButton4.Location = New System.Drawing.Point(4, 4)
        SimpleButton4.LookAndFeel.SkinName = "McSkin"
        SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
        SimpleButton4.Margin = New System.Windows.Forms.Padding(4)
        SimpleButton4.Name = "SimpleButton4"
        SimpleButton4.Size = New System.Drawing.Size(150, 224)
        SimpleButton4.TabIndex = 0
        SimpleButton4.Text = "Kabul"
        SimpleButton6.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Warning
        SimpleButton6.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        SimpleButton6.Appearance.ForeColor = System.Drawing.Color.White
        SimpleButton6.Appearance.Options.UseBackColor = True
        SimpleButton6.Appearance.Options.UseFont = True
        SimpleButton6.Appearance.Options.UseForeColor = True
        SimpleButton6.Cursor = System.Windows.Forms.Cursors.Hand
        SimpleButton6.Dock = System.Windows.Forms.DockStyle.Fill
        SimpleButton6.Location = New System.Drawing.Point(162, 4)
        SimpleButton6.LookAndFeel.SkinName = "McSkin"
        SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
        SimpleButton6.Margin = New System.Windows.Forms.Padding(4)
        SimpleButton6.Name = "SimpleButton6"
        SimpleButton6.Size = New System.Drawing.Size(150, 224)
        SimpleButton6.TabIndex = 1
        SimpleButton6.Text = "Şartlı Kabul"
        SimpleButton5.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        SimpleButton5.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        SimpleButton5.Appearance.ForeColor = System.Drawing.Color.White
        SimpleButton5.Appearance.Options.UseBackColor = True
        SimpleButton5.Appearance.Options.UseFont = True
        SimpleButton5.Appearance.Options.UseForeColor = True
        SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        SimpleButton5.Dock = System.Windows.Forms.DockStyle.Fill
        SimpleButton5.Location = New System.Drawing.Point(320, 4)
        SimpleButton5.LookAndFeel.SkinName = "McSkin"
        SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
        SimpleButton5.Margin = New System.Windows.Forms.Padding(4)
        SimpleButton5.Name = "SimpleButton5"
        SimpleButton5.Size = New System.Drawing.Size(151, 224)
        SimpleButton5.TabIndex = 2
        SimpleButton5.Text = "Ret"
        tabGirisBilgi.AppearancePage.Header.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        tabGirisBilgi.AppearancePage.Header.Options.UseFont = True
        tabGirisBilgi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        tabGirisBilgi.Dock = System.Windows.Forms.DockStyle.Fill
        tabGirisBilgi.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        tabGirisBilgi.Location = New System.Drawing.Point(487, 8)
        tabGirisBilgi.Margin = New System.Windows.Forms.Padding(4)
        tabGirisBilgi.Name = "tabGirisBilgi"
        tabGirisBilgi.SelectedTabPage = pageGirisStokBilgileri
        tabGirisBilgi.Size = New System.Drawing.Size(711, 228)
        tabGirisBilgi.TabIndex = 7
        tabGirisBilgi.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {pageGirisStokBilgileri, pageGirisAciklama})
        pageGirisStokBilgileri.Controls.Add(GroupControl1)
        pageGirisStokBilgileri.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        pageGirisStokBilgileri.Name = "pageGirisStokBilgileri"
        pageGirisStokBilgileri.Size = New System.Drawing.Size(707, 197)
        pageGirisStokBilgileri.Text = "Stok Bilgileri"
        GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        GroupControl1.Appearance.Options.UseBackColor = True
        GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 10.5!, System.Drawing.FontStyle.Bold)
        GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        GroupControl1.AppearanceCaption.Options.UseFont = True
        GroupControl1.AppearanceCaption.Options.UseForeColor = True
        GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        GroupControl1.Controls.Add(LayoutControl1)
        GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GroupControl1.Location = New System.Drawing.Point(0, 0)
        GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        GroupControl1.Name = "GroupControl1"
        GroupControl1.ShowCaption = False
        GroupControl1.Size = New System.Drawing.Size(707, 197)
        GroupControl1.TabIndex = 4
        GroupControl1.Text = "Stok Bilgileri"
        LayoutControl1.Appearance.Control.BackColor = System.Drawing.Color.White
        LayoutControl1.Appearance.Control.Font = New System.Drawing.Font("Segoe UI", 9.25!)
        LayoutControl1.Appearance.Control.Options.UseBackColor = True
        LayoutControl1.Appearance.Control.Options.UseFont = True
        LayoutControl1.Appearance.ControlDisabled.BackColor = System.Drawing.Color.White
        LayoutControl1.Appearance.ControlDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(84, Byte), Integer))
        LayoutControl1.Appearance.ControlDisabled.Options.UseBackColor = True
        LayoutControl1.Appearance.ControlDisabled.Options.UseForeColor = True
        LayoutControl1.Controls.Add(txtStkKod)
        LayoutControl1.Controls.Add(txtStkCinsi)
    End Sub
End Class
