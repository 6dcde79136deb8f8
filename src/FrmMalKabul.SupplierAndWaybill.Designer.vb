Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    <DebuggerStepThrough()>
    Private Sub InitializeSupplierAndWaybill()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(FrmMalKabul))
        Dim EditorButtonImageOptions5 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As SerializableAppearanceObject = New SerializableAppearanceObject()
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1441, 0)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "GroupControl2"
        Me.GroupControl2.Visible = False
        Me.tblAltIslem.ColumnCount = 3
        Me.tblAltIslem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 254.0!))
        Me.tblAltIslem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAltIslem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 378.0!))
        Me.tblAltIslem.Controls.Add(Me.tblAltSol, 0, 0)
        Me.tblAltIslem.Controls.Add(Me.tblAltSag, 2, 0)
        Me.tblAltIslem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAltIslem.Location = New System.Drawing.Point(0, 0)
        Me.tblAltIslem.Name = "tblAltIslem"
        Me.tblAltIslem.Padding = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.tblAltIslem.RowCount = 1
        Me.tblAltIslem.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAltIslem.Size = New System.Drawing.Size(1441, 0)
        Me.tblAltIslem.TabIndex = 3
        Me.tblAltSol.ColumnCount = 2
        Me.tblAltSol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAltSol.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAltSol.Controls.Add(Me.SimpleButton2, 0, 0)
        Me.tblAltSol.Controls.Add(Me.btnDisaVer, 1, 0)
        Me.tblAltSol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAltSol.Location = New System.Drawing.Point(6, 5)
        Me.tblAltSol.Margin = New System.Windows.Forms.Padding(0)
        Me.tblAltSol.Name = "tblAltSol"
        Me.tblAltSol.RowCount = 1
        Me.tblAltSol.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAltSol.Size = New System.Drawing.Size(254, 1)
        Me.tblAltSol.TabIndex = 0
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton2.ImageOptions.Image = My.Resources.Resources.printlayoutview_32x32
        Me.SimpleButton2.Location = New System.Drawing.Point(2, 3)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(123, 1)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "Etiket"
        Me.btnDisaVer.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnDisaVer.Appearance.Options.UseFont = True
        Me.btnDisaVer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisaVer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Location = New System.Drawing.Point(129, 3)
        Me.btnDisaVer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnDisaVer.Name = "btnDisaVer"
        Me.btnDisaVer.Size = New System.Drawing.Size(123, 1)
        Me.btnDisaVer.TabIndex = 2
        Me.btnDisaVer.Text = "Dışa Ver"
        Me.tblAltSag.ColumnCount = 3
        Me.tblAltSag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblAltSag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblAltSag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblAltSag.Controls.Add(Me.SimpleButton3, 0, 0)
        Me.tblAltSag.Controls.Add(Me.PrintButton, 1, 0)
        Me.tblAltSag.Controls.Add(Me.SimpleButton1, 2, 0)
        Me.tblAltSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAltSag.Location = New System.Drawing.Point(1057, 5)
        Me.tblAltSag.Margin = New System.Windows.Forms.Padding(0)
        Me.tblAltSag.Name = "tblAltSag"
        Me.tblAltSag.RowCount = 1
        Me.tblAltSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAltSag.Size = New System.Drawing.Size(378, 1)
        Me.tblAltSag.TabIndex = 1
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(2, 3)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(122, 1)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = "Kaydet"
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrintButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintButton.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(128, 3)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PrintButton.Name = "btnYazdir"
        Me.PrintButton.Size = New System.Drawing.Size(122, 1)
        Me.PrintButton.TabIndex = 0
        Me.PrintButton.Text = "Yazdır"
        Me.SimpleButton1.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton1.ImageOptions.Image = My.Resources.Resources.cancel_32x32
        Me.SimpleButton1.Location = New System.Drawing.Point(254, 3)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(122, 1)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Kapat"
        Me.XtraTabControl2.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.XtraTabControl2.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 38)
        Me.XtraTabControl2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.PaintStyleName = "PropertyView"
        Me.XtraTabControl2.RightToLeftLayout = DevExpress.Utils.DefaultBoolean.[False]
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl2.Size = New System.Drawing.Size(1441, 908)
        Me.XtraTabControl2.TabIndex = 0
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage4, Me.tabIrsaliyeBilgi})
        Me.XtraTabPage3.Controls.Add(Me.XtraTabControl1)
        Me.XtraTabPage3.ImageOptions.Image = My.Resources.Resources.buy_32x32
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1441, 869)
        Me.XtraTabPage3.Text = "Stok Bilgileri"
        Me.XtraTabPage4.Controls.Add(Me.LayoutControl2)
        Me.XtraTabPage4.ImageOptions.Image = My.Resources.Resources.pageinfo_32x32
        Me.XtraTabPage4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1441, 869)
        Me.XtraTabPage4.Text = "Tedarikçi Bilgileri"
        Me.LayoutControl2.Controls.Add(Me.txtPostaKodu)
        Me.LayoutControl2.Controls.Add(Me.txtEposta)
        Me.LayoutControl2.Controls.Add(Me.txtTelefon)
        Me.LayoutControl2.Controls.Add(Me.txtIlce)
        Me.LayoutControl2.Controls.Add(Me.txtIl)
        Me.LayoutControl2.Controls.Add(Me.txtUlke)
        Me.LayoutControl2.Controls.Add(Me.txtAdresTip)
        Me.LayoutControl2.Controls.Add(Me.txtCarKod)
        Me.LayoutControl2.Controls.Add(Me.txtCarUnvan)
        Me.LayoutControl2.Controls.Add(Me.txtCarYetkili)
        Me.LayoutControl2.Controls.Add(Me.txtAdres1)
        Me.LayoutControl2.Controls.Add(Me.txtAdres3)
        Me.LayoutControl2.Controls.Add(Me.txtAdres2)
        Me.LayoutControl2.Controls.Add(Me.txtVerDaire)
        Me.LayoutControl2.Controls.Add(Me.txtVerNo)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(1441, 869)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        Me.txtPostaKodu.Location = New System.Drawing.Point(332, 246)
        Me.txtPostaKodu.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPostaKodu.Name = "txtPostaKodu"
        Me.txtPostaKodu.Size = New System.Drawing.Size(169, 22)
        Me.txtPostaKodu.StyleController = Me.LayoutControl2
        Me.txtPostaKodu.TabIndex = 16
        Me.txtEposta.Location = New System.Drawing.Point(102, 298)
        Me.txtEposta.Margin = New System.Windows.Forms.Padding(2)
        Me.txtEposta.Name = "txtEposta"
        Me.txtEposta.Size = New System.Drawing.Size(399, 22)
        Me.txtEposta.StyleController = Me.LayoutControl2
        Me.txtEposta.TabIndex = 15
        Me.txtTelefon.Location = New System.Drawing.Point(102, 272)
        Me.txtTelefon.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(399, 22)
        Me.txtTelefon.StyleController = Me.LayoutControl2
        Me.txtTelefon.TabIndex = 14
        Me.txtIlce.Location = New System.Drawing.Point(332, 220)
        Me.txtIlce.Margin = New System.Windows.Forms.Padding(2)
        Me.txtIlce.Name = "txtIlce"
        Me.txtIlce.Size = New System.Drawing.Size(169, 22)
        Me.txtIlce.StyleController = Me.LayoutControl2
        Me.txtIlce.TabIndex = 13
        Me.txtIl.Location = New System.Drawing.Point(102, 220)
        Me.txtIl.Margin = New System.Windows.Forms.Padding(2)
        Me.txtIl.Name = "txtIl"
        Me.txtIl.Size = New System.Drawing.Size(136, 22)
        Me.txtIl.StyleController = Me.LayoutControl2
        Me.txtIl.TabIndex = 12
        Me.txtUlke.Location = New System.Drawing.Point(102, 246)
        Me.txtUlke.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUlke.Name = "txtUlke"
        Me.txtUlke.Size = New System.Drawing.Size(136, 22)
        Me.txtUlke.StyleController = Me.LayoutControl2
        Me.txtUlke.TabIndex = 11
        Me.txtAdresTip.Location = New System.Drawing.Point(102, 116)
        Me.txtAdresTip.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAdresTip.Name = "txtAdresTip"
        Me.txtAdresTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAdresTip.Size = New System.Drawing.Size(136, 22)
        Me.txtAdresTip.StyleController = Me.LayoutControl2
        Me.txtAdresTip.TabIndex = 7
        Me.txtCarKod.Location = New System.Drawing.Point(102, 12)
        Me.txtCarKod.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Size = New System.Drawing.Size(136, 22)
        Me.txtCarKod.StyleController = Me.LayoutControl2
        Me.txtCarKod.TabIndex = 4
        Me.txtCarUnvan.Location = New System.Drawing.Point(102, 38)
        Me.txtCarUnvan.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Size = New System.Drawing.Size(399, 22)
        Me.txtCarUnvan.StyleController = Me.LayoutControl2
        Me.txtCarUnvan.TabIndex = 5
        Me.txtCarYetkili.Location = New System.Drawing.Point(102, 64)
        Me.txtCarYetkili.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCarYetkili.Name = "txtCarYetkili"
        Me.txtCarYetkili.Size = New System.Drawing.Size(399, 22)
        Me.txtCarYetkili.StyleController = Me.LayoutControl2
        Me.txtCarYetkili.TabIndex = 6
        Me.txtAdres1.Location = New System.Drawing.Point(102, 142)
        Me.txtAdres1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAdres1.Name = "txtAdres1"
        Me.txtAdres1.Size = New System.Drawing.Size(399, 22)
        Me.txtAdres1.StyleController = Me.LayoutControl2
        Me.txtAdres1.TabIndex = 8
        Me.txtAdres3.Location = New System.Drawing.Point(102, 194)
        Me.txtAdres3.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAdres3.Name = "txtAdres3"
        Me.txtAdres3.Size = New System.Drawing.Size(399, 22)
        Me.txtAdres3.StyleController = Me.LayoutControl2
        Me.txtAdres3.TabIndex = 9
        Me.txtAdres2.Location = New System.Drawing.Point(102, 168)
        Me.txtAdres2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAdres2.Name = "txtAdres2"
        Me.txtAdres2.Size = New System.Drawing.Size(399, 22)
        Me.txtAdres2.StyleController = Me.LayoutControl2
        Me.txtAdres2.TabIndex = 10
        Me.txtVerDaire.Location = New System.Drawing.Point(102, 90)
        Me.txtVerDaire.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVerDaire.Name = "txtVerDaire"
        Me.txtVerDaire.Size = New System.Drawing.Size(136, 22)
        Me.txtVerDaire.StyleController = Me.LayoutControl2
        Me.txtVerDaire.TabIndex = 6
        Me.txtVerNo.Location = New System.Drawing.Point(332, 90)
        Me.txtVerNo.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVerNo.Name = "txtVerNo"
        Me.txtVerNo.Size = New System.Drawing.Size(169, 22)
        Me.txtVerNo.StyleController = Me.LayoutControl2
        Me.txtVerNo.TabIndex = 6
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem27, Me.EmptySpaceItem4, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem17, Me.LayoutControlItem26, Me.EmptySpaceItem6, Me.LayoutControlItem28, Me.LayoutControlItem21, Me.EmptySpaceItem7, Me.EmptySpaceItem8})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1441, 869)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlItem6.Control = Me.txtCarKod
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem6.Text = "Tedarikçi Kodu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem7.Control = Me.txtCarUnvan
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem7.Text = "Tedarikçi Unvanı"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem8.Control = Me.txtCarYetkili
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem8.Text = "Yetkili"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem14.Control = Me.txtVerDaire
        Me.LayoutControlItem14.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem14.CustomizationFormText = "Yetkili"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem14.Text = "Vergi Dairesi"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem9.Control = Me.txtAdresTip
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem9.Text = "Adres Tipi"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem12.Control = Me.txtAdres2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem12.Text = "Adres 2"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem11.Control = Me.txtAdres3
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem11.Text = "Adres 3"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem10.Control = Me.txtAdres1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem10.Text = "Adres 1"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem27.Control = Me.txtEposta
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 286)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem27.Text = "E-Posta Adresi"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(78, 13)
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(493, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(928, 849)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.Control = Me.txtIl
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 208)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem24.Text = "İl"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem25.Control = Me.txtIlce
        Me.LayoutControlItem25.Location = New System.Drawing.Point(230, 208)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(263, 26)
        Me.LayoutControlItem25.Text = "İlçe"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem17.Control = Me.txtVerNo
        Me.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem17.CustomizationFormText = "Yetkili"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(230, 78)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(263, 26)
        Me.LayoutControlItem17.Text = "Vergi No"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem26.Control = Me.txtTelefon
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem26.Text = "Telefon"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(78, 13)
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(230, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(263, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.Control = Me.txtPostaKodu
        Me.LayoutControlItem28.Location = New System.Drawing.Point(230, 234)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(263, 26)
        Me.LayoutControlItem28.Text = "Posta Kodu"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem21.Control = Me.txtUlke
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(230, 26)
        Me.LayoutControlItem21.Text = "Ülke"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(78, 13)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(230, 104)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(263, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 312)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(493, 537)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.tabIrsaliyeBilgi.Controls.Add(Me.LayoutControl3)
        Me.tabIrsaliyeBilgi.ImageOptions.Image = My.Resources.Resources.gradientlightbluedatabar_32x32
        Me.tabIrsaliyeBilgi.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tabIrsaliyeBilgi.Name = "tabIrsaliyeBilgi"
        Me.tabIrsaliyeBilgi.Size = New System.Drawing.Size(1441, 869)
        Me.tabIrsaliyeBilgi.Text = "Teslimat Bilgileri"
        Me.LayoutControl3.Controls.Add(Me.txtIrsfisTip)
        Me.LayoutControl3.Controls.Add(Me.txtPlaka)
        Me.LayoutControl3.Controls.Add(Me.txtIrsaliye)
        Me.LayoutControl3.Controls.Add(Me.txtTarih)
        Me.LayoutControl3.Controls.Add(Me.txtTeslimAlan)
        Me.LayoutControl3.Controls.Add(Me.txtTeslimEden)
        Me.LayoutControl3.Controls.Add(Me.txtIrsSaat)
        Me.LayoutControl3.Controls.Add(Me.txtRefNo)
        Me.LayoutControl3.Controls.Add(Me.txtSipRefNo)
        Me.LayoutControl3.Controls.Add(Me.txtStkRefNo)
        Me.LayoutControl3.Controls.Add(Me.txtMalKabulFisNo)
        Me.LayoutControl3.Controls.Add(Me.txtOzKod1)
        Me.LayoutControl3.Controls.Add(Me.txtOzKod2)
        Me.LayoutControl3.Controls.Add(Me.txtOzKod3)
        Me.LayoutControl3.Controls.Add(Me.txtDepo)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(701, 524, 650, 400)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(1441, 869)
        Me.LayoutControl3.TabIndex = 1
        Me.LayoutControl3.Text = "LayoutControl3"
        Me.txtIrsfisTip.Location = New System.Drawing.Point(103, 152)
        Me.txtIrsfisTip.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIrsfisTip.Name = "txtIrsfisTip"
        Me.txtIrsfisTip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIrsfisTip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IRSFTKOD", "Lütfen Seçim Yapınız ..."), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IRSFTNO", "Name2", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.txtIrsfisTip.Properties.NullText = "Lütfen Seçim Yapınız ..."
        Me.txtIrsfisTip.Size = New System.Drawing.Size(488, 22)
        Me.txtIrsfisTip.StyleController = Me.LayoutControl3
        Me.txtIrsfisTip.TabIndex = 19
        Me.txtPlaka.EditValue = ""
        Me.txtPlaka.EnterMoveNextControl = True
        Me.txtPlaka.Location = New System.Drawing.Point(103, 245)
        Me.txtPlaka.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtPlaka.Name = "txtPlaka"
        Me.txtPlaka.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.txtPlaka.Properties.Appearance.Options.UseForeColor = True
        Me.txtPlaka.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPlaka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPlaka.Size = New System.Drawing.Size(488, 22)
        Me.txtPlaka.StyleController = Me.LayoutControl3
        Me.txtPlaka.TabIndex = 17
        Me.txtIrsaliye.Location = New System.Drawing.Point(103, 178)
        Me.txtIrsaliye.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIrsaliye.Name = "txtIrsaliye"
        Me.txtIrsaliye.Properties.AutoHeight = False
        Me.txtIrsaliye.Properties.MaxLength = 40
        Me.txtIrsaliye.Properties.NullValuePrompt = "Lütfen İrsaliye Numarası Giriniz .... "
        Me.txtIrsaliye.Size = New System.Drawing.Size(488, 63)
        Me.txtIrsaliye.StyleController = Me.LayoutControl3
        Me.txtIrsaliye.TabIndex = 16
        Me.txtTarih.EditValue = Nothing
        Me.txtTarih.EnterMoveNextControl = True
        Me.txtTarih.Location = New System.Drawing.Point(103, 275)
        Me.txtTarih.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Size = New System.Drawing.Size(488, 22)
        Me.txtTarih.StyleController = Me.LayoutControl3
        Me.txtTarih.TabIndex = 6
        Me.txtTeslimAlan.Location = New System.Drawing.Point(103, 327)
        Me.txtTeslimAlan.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTeslimAlan.Name = "txtTeslimAlan"
        Me.txtTeslimAlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTeslimAlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Lütfen Seçim Yapınız ...")})
        Me.txtTeslimAlan.Properties.DisplayFormat.FormatString = "d"
        Me.txtTeslimAlan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTeslimAlan.Properties.EditFormat.FormatString = "d"
        Me.txtTeslimAlan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTeslimAlan.Properties.NullText = "Personel Seçiniz ..."
        Me.txtTeslimAlan.Size = New System.Drawing.Size(488, 22)
        Me.txtTeslimAlan.StyleController = Me.LayoutControl3
        Me.txtTeslimAlan.TabIndex = 5
        Me.txtTeslimEden.EnterMoveNextControl = True
        Me.txtTeslimEden.Location = New System.Drawing.Point(103, 353)
        Me.txtTeslimEden.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTeslimEden.Name = "txtTeslimEden"
        Me.txtTeslimEden.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTeslimEden.Properties.Appearance.Options.UseBackColor = True
        Me.txtTeslimEden.Size = New System.Drawing.Size(488, 22)
        Me.txtTeslimEden.StyleController = Me.LayoutControl3
        Me.txtTeslimEden.TabIndex = 0
        Me.txtIrsSaat.EditValue = Nothing
        Me.txtIrsSaat.Location = New System.Drawing.Point(103, 301)
        Me.txtIrsSaat.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIrsSaat.Name = "txtIrsSaat"
        Me.txtIrsSaat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtIrsSaat.Properties.DisplayFormat.FormatString = "t"
        Me.txtIrsSaat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtIrsSaat.Properties.EditFormat.FormatString = "t"
        Me.txtIrsSaat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtIrsSaat.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtIrsSaat.Properties.MaskSettings.Set("mask", "t")
        Me.txtIrsSaat.Size = New System.Drawing.Size(488, 22)
        Me.txtIrsSaat.StyleController = Me.LayoutControl3
        Me.txtIrsSaat.TabIndex = 6
        Me.txtRefNo.Location = New System.Drawing.Point(103, 405)
        Me.txtRefNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Properties.ReadOnly = True
        Me.txtRefNo.Size = New System.Drawing.Size(488, 22)
        Me.txtRefNo.StyleController = Me.LayoutControl3
        Me.txtRefNo.TabIndex = 20
        Me.txtRefNo.Visible = False
        Me.txtSipRefNo.Location = New System.Drawing.Point(103, 431)
        Me.txtSipRefNo.Name = "txtSipRefNo"
        Me.txtSipRefNo.Properties.ReadOnly = True
        Me.txtSipRefNo.Size = New System.Drawing.Size(488, 22)
        Me.txtSipRefNo.StyleController = Me.LayoutControl3
        Me.txtSipRefNo.TabIndex = 21
        Me.txtStkRefNo.Location = New System.Drawing.Point(103, 457)
        Me.txtStkRefNo.Name = "txtStkRefNo"
        Me.txtStkRefNo.Properties.ReadOnly = True
        Me.txtStkRefNo.Size = New System.Drawing.Size(488, 22)
        Me.txtStkRefNo.StyleController = Me.LayoutControl3
        Me.txtStkRefNo.TabIndex = 22
        Me.txtMalKabulFisNo.Location = New System.Drawing.Point(103, 483)
        Me.txtMalKabulFisNo.Name = "txtMalKabulFisNo"
        Me.txtMalKabulFisNo.Properties.ReadOnly = True
        Me.txtMalKabulFisNo.Size = New System.Drawing.Size(488, 22)
        Me.txtMalKabulFisNo.StyleController = Me.LayoutControl3
        Me.txtMalKabulFisNo.TabIndex = 27
        Me.txtMalKabulFisNo.TabStop = False
        Me.txtOzKod1.Location = New System.Drawing.Point(100, 31)
        Me.txtOzKod1.Name = "txtOzKod1"
        Me.txtOzKod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod1.Size = New System.Drawing.Size(494, 22)
        Me.txtOzKod1.StyleController = Me.LayoutControl3
        Me.txtOzKod1.TabIndex = 23
        Me.txtOzKod2.Location = New System.Drawing.Point(100, 57)
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod2.Size = New System.Drawing.Size(494, 22)
        Me.txtOzKod2.StyleController = Me.LayoutControl3
        Me.txtOzKod2.TabIndex = 24
        Me.txtOzKod3.Location = New System.Drawing.Point(100, 83)
        Me.txtOzKod3.Name = "txtOzKod3"
        Me.txtOzKod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzKod3.Size = New System.Drawing.Size(494, 22)
        Me.txtOzKod3.StyleController = Me.LayoutControl3
        Me.txtOzKod3.TabIndex = 25
        Me.txtDepo.Location = New System.Drawing.Point(103, 379)
        Me.txtDepo.Name = "txtDepo"
        Me.txtDepo.Properties.ReadOnly = True
        Me.txtDepo.Size = New System.Drawing.Size(488, 22)
        Me.txtDepo.StyleController = Me.LayoutControl3
        Me.txtDepo.TabIndex = 26
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.LayoutControlGroup2, Me.TabbedControlGroup1})
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1441, 869)
        Me.LayoutControlGroup3.TextVisible = False
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(605, 0)
    End Sub

End Class
