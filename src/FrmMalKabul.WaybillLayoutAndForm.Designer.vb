Partial Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeWaybillLayoutAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMalKabul))
        ' 
        ' EmptySpaceItem5
        ' 
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New Size(836, 869)
        EmptySpaceItem5.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem9
        ' 
        EmptySpaceItem9.AllowHotTrack = False
        EmptySpaceItem9.Location = New Point(0, 519)
        EmptySpaceItem9.MinSize = New Size(104, 24)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New Size(605, 350)
        EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem9.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlGroup2
        ' 
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lblOzKod1, lblOzKod2, lblOzKod3})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 6, 6)
        LayoutControlGroup2.Size = New Size(605, 116)
        LayoutControlGroup2.Text = "Özel Kodlar"
        ' 
        ' lblOzKod1
        ' 
        lblOzKod1.Control = txtOzKod1
        lblOzKod1.Location = New Point(0, 0)
        lblOzKod1.Name = "lblOzKod1"
        lblOzKod1.Size = New Size(587, 26)
        lblOzKod1.Text = "Özel Kod 1"
        lblOzKod1.TextSize = New Size(77, 13)
        ' 
        ' lblOzKod2
        ' 
        lblOzKod2.Control = txtOzKod2
        lblOzKod2.Location = New Point(0, 26)
        lblOzKod2.Name = "lblOzKod2"
        lblOzKod2.Size = New Size(587, 26)
        lblOzKod2.Text = "Özel Kod 2"
        lblOzKod2.TextSize = New Size(77, 13)
        ' 
        ' lblOzKod3
        ' 
        lblOzKod3.Control = txtOzKod3
        lblOzKod3.Location = New Point(0, 52)
        lblOzKod3.Name = "lblOzKod3"
        lblOzKod3.Size = New Size(587, 26)
        lblOzKod3.Text = "Özel Kod 3"
        lblOzKod3.TextSize = New Size(77, 13)
        ' 
        ' TabbedControlGroup1
        ' 
        TabbedControlGroup1.Location = New Point(0, 116)
        TabbedControlGroup1.Name = "TabbedControlGroup1"
        TabbedControlGroup1.SelectedTabPage = LayoutControlGroup4
        TabbedControlGroup1.Size = New Size(605, 403)
        TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup4})
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem18, LayoutControlItem19, LayoutControlItem20, LayoutControlItem13, LayoutControlItem29, LayoutControlItem16, LayoutControlItem15, LayoutControlItem30, LayoutControlItem31, LayoutControlItem32, LayoutControlItem33, lblMalKabulFisNo})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.Size = New Size(581, 357)
        LayoutControlGroup4.Text = "İrsaliye Bilgileri"
        ' 
        ' LayoutControlItem18
        ' 
        LayoutControlItem18.Control = txtIrsfisTip
        LayoutControlItem18.Location = New Point(0, 0)
        LayoutControlItem18.Name = "LayoutControlItem18"
        LayoutControlItem18.Size = New Size(581, 26)
        LayoutControlItem18.Text = "İrsaliye Tipi"
        LayoutControlItem18.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem19
        ' 
        LayoutControlItem19.Control = txtIrsaliye
        LayoutControlItem19.Location = New Point(0, 26)
        LayoutControlItem19.Name = "LayoutControlItem19"
        LayoutControlItem19.Size = New Size(581, 67)
        LayoutControlItem19.Text = "İrsaliye No"
        LayoutControlItem19.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem20
        ' 
        LayoutControlItem20.Control = txtPlaka
        LayoutControlItem20.Location = New Point(0, 93)
        LayoutControlItem20.MaxSize = New Size(581, 30)
        LayoutControlItem20.MinSize = New Size(581, 30)
        LayoutControlItem20.Name = "LayoutControlItem20"
        LayoutControlItem20.Size = New Size(581, 30)
        LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem20.Text = "Plaka"
        LayoutControlItem20.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem13
        ' 
        LayoutControlItem13.Control = txtTarih
        LayoutControlItem13.Location = New Point(0, 123)
        LayoutControlItem13.Name = "LayoutControlItem13"
        LayoutControlItem13.Size = New Size(581, 26)
        LayoutControlItem13.Text = "İrsaliye Tarihi"
        LayoutControlItem13.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem29
        ' 
        LayoutControlItem29.Control = txtIrsSaat
        LayoutControlItem29.ControlAlignment = ContentAlignment.TopLeft
        LayoutControlItem29.CustomizationFormText = "Tarih"
        LayoutControlItem29.Location = New Point(0, 149)
        LayoutControlItem29.Name = "LayoutControlItem29"
        LayoutControlItem29.Size = New Size(581, 26)
        LayoutControlItem29.Text = "İrsaliye Saati"
        LayoutControlItem29.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem16
        ' 
        LayoutControlItem16.Control = txtTeslimAlan
        LayoutControlItem16.Location = New Point(0, 175)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New Size(581, 26)
        LayoutControlItem16.Text = "Teslim Alan"
        LayoutControlItem16.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem15
        ' 
        LayoutControlItem15.Control = txtTeslimEden
        LayoutControlItem15.Location = New Point(0, 201)
        LayoutControlItem15.Name = "LayoutControlItem3"
        LayoutControlItem15.Size = New Size(581, 26)
        LayoutControlItem15.Text = "Teslim Eden"
        LayoutControlItem15.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem30
        ' 
        LayoutControlItem30.Control = txtRefNo
        LayoutControlItem30.Location = New Point(0, 253)
        LayoutControlItem30.Name = "LayoutControlItem30"
        LayoutControlItem30.Size = New Size(581, 26)
        LayoutControlItem30.Text = "Referans No"
        LayoutControlItem30.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem31
        ' 
        LayoutControlItem31.Control = txtSipRefNo
        LayoutControlItem31.Location = New Point(0, 279)
        LayoutControlItem31.Name = "LayoutControlItem31"
        LayoutControlItem31.Size = New Size(581, 26)
        LayoutControlItem31.Text = "Sipariş No"
        LayoutControlItem31.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem32
        ' 
        LayoutControlItem32.Control = txtStkRefNo
        LayoutControlItem32.Location = New Point(0, 305)
        LayoutControlItem32.Name = "LayoutControlItem32"
        LayoutControlItem32.Size = New Size(581, 26)
        LayoutControlItem32.Text = "Stok Fiş No"
        LayoutControlItem32.TextSize = New Size(77, 13)
        ' 
        ' LayoutControlItem33
        ' 
        LayoutControlItem33.Control = txtDepo
        LayoutControlItem33.Location = New Point(0, 227)
        LayoutControlItem33.Name = "LayoutControlItem33"
        LayoutControlItem33.Size = New Size(581, 26)
        LayoutControlItem33.Text = "Depo"
        LayoutControlItem33.TextSize = New Size(77, 13)
        ' 
        ' lblMalKabulFisNo
        ' 
        lblMalKabulFisNo.Control = txtMalKabulFisNo
        lblMalKabulFisNo.Location = New Point(0, 331)
        lblMalKabulFisNo.Name = "lblMalKabulFisNo"
        lblMalKabulFisNo.Size = New Size(581, 26)
        lblMalKabulFisNo.Text = "Mal Kabul Fiş No"
        lblMalKabulFisNo.TextSize = New Size(77, 13)
        ' 
        ' TextEdit11
        ' 
        TextEdit11.Location = New Point(126, 273)
        TextEdit11.Margin = New Padding(2)
        TextEdit11.Name = "TextEdit11"
        TextEdit11.Size = New Size(1369, 22)
        TextEdit11.TabIndex = 11
        ' 
        ' LayoutControlItem22
        ' 
        LayoutControlItem22.Control = TextEdit11
        LayoutControlItem22.ControlAlignment = ContentAlignment.TopLeft
        LayoutControlItem22.CustomizationFormText = "LayoutControlItem21"
        LayoutControlItem22.Location = New Point(0, 261)
        LayoutControlItem22.Name = "LayoutControlItem22"
        LayoutControlItem22.Size = New Size(1487, 113)
        LayoutControlItem22.Text = "LayoutControlItem21"
        LayoutControlItem22.TextSize = New Size(78, 13)
        ' 
        ' TextEdit12
        ' 
        TextEdit12.Location = New Point(126, 273)
        TextEdit12.Margin = New Padding(2)
        TextEdit12.Name = "TextEdit12"
        TextEdit12.Size = New Size(1369, 22)
        TextEdit12.TabIndex = 11
        ' 
        ' LayoutControlItem23
        ' 
        LayoutControlItem23.Control = TextEdit12
        LayoutControlItem23.ControlAlignment = ContentAlignment.TopLeft
        LayoutControlItem23.CustomizationFormText = "LayoutControlItem21"
        LayoutControlItem23.Location = New Point(0, 261)
        LayoutControlItem23.Name = "LayoutControlItem23"
        LayoutControlItem23.Size = New Size(1487, 113)
        LayoutControlItem23.Text = "LayoutControlItem21"
        LayoutControlItem23.TextSize = New Size(78, 13)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(653, 0)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(834, 374)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(455, 0)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(198, 24)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(423, 0)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(10, 24)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' FrmMalKabul
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1441, 946)
        Controls.Add(XtraTabControl2)
        Controls.Add(GroupControl2)
        Controls.Add(StandaloneBarDockControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(barDockControlTop)
        IconOptions.Image = CType(resources.GetObject("FrmMalKabul.IconOptions.Image"), Image)
        Margin = New Padding(2)
        MinimumSize = New Size(902, 600)
        Name = "FrmMalKabul"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Mal Kabul"
        WindowState = FormWindowState.Maximized
        CType(XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl1.ResumeLayout(False)
        pageBekleyen.ResumeLayout(False)
        CType(GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewBekleyenSiparis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        pageGiris.ResumeLayout(False)
        tblGirisAna.ResumeLayout(False)
        tblGirisUst.ResumeLayout(False)
        tblGirisUst.PerformLayout()
        CType(txtBarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtQrKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarpan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtmiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtpartino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMiktar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBirim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGelenMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtGelenMiktar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tblGirisAlt.ResumeLayout(False)
        CType(GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl4.ResumeLayout(False)
        tblGorselKontrol.ResumeLayout(False)
        tblGorselKontrol.PerformLayout()
        CType(SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkpaslanma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkambalaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkboya.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkKorozyon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkDeformasyon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkAmbalajDurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkBoyaKaplama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpBoyutsalKontrol, System.ComponentModel.ISupportInitialize).EndInit()
        grpBoyutsalKontrol.ResumeLayout(False)
        tblBoyutsalKontrol.ResumeLayout(False)
        tblBoyutsalKontrol.PerformLayout()
        CType(txtKalinlikNormal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtKalinlikOlculen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtKalinlikOlculen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEnNormal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEnOlculen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEnOlculen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBoyNormal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBoyOlculen1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBoyOlculen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel1.ResumeLayout(False)
        CType(grpSertifika, System.ComponentModel.ISupportInitialize).EndInit()
        grpSertifika.ResumeLayout(False)
        grpSertifika.PerformLayout()
        CType(txtSertifikaNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(rgSertifika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        tblGirisOrta.ResumeLayout(False)
        tblDurumButonlari.ResumeLayout(False)
        CType(tabGirisBilgi, System.ComponentModel.ISupportInitialize).EndInit()
        tabGirisBilgi.ResumeLayout(False)
        pageGirisStokBilgileri.ResumeLayout(False)
        CType(GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl1.ResumeLayout(False)
        CType(LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTakipNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtKalMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtKalMiktar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkIsEmri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRafKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSonrakiDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtmuhasebekodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        pageGirisAciklama.ResumeLayout(False)
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        CType(txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        pageSertifika.ResumeLayout(False)
        CType(pnlSertifikaUst, System.ComponentModel.ISupportInitialize).EndInit()
        pnlSertifikaUst.ResumeLayout(False)
        pageTeslimAlinan.ResumeLayout(False)
        CType(GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewTeslimAlinan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(btnKaldir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl2.ResumeLayout(False)
        tblAltIslem.ResumeLayout(False)
        tblAltSol.ResumeLayout(False)
        tblAltSag.ResumeLayout(False)
        CType(XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        XtraTabControl2.ResumeLayout(False)
        XtraTabPage3.ResumeLayout(False)
        XtraTabPage4.ResumeLayout(False)
        CType(LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl2.ResumeLayout(False)
        CType(txtPostaKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEposta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtIlce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtIl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtUlke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAdresTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarYetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAdres1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAdres3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAdres2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtVerDaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtVerNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        tabIrsaliyeBilgi.ResumeLayout(False)
        CType(LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl3.ResumeLayout(False)
        CType(txtIrsfisTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPlaka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtIrsaliye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTeslimAlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTeslimEden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtIrsSaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSipRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtStkRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMalKabulFisNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtOzKod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtOzKod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblOzKod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblOzKod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblOzKod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblMalKabulFisNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
