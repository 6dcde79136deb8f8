Imports DevExpress.LookAndFeel

''' <summary>Entering receipt lines on the receipt screen.</summary>
Public Class FrmMalKabulGirisTests
    Inherits FormTesti

    ''' <summary>
    ''' Ek goes to Hazirla before the form is constructed; tests use it for extra INSERT or UPDATE
    ''' statements.
    ''' </summary>
    Private Function Ac(CarKod As String, Optional Ek As String = "") As FrmMalKabul
        Hazirla(Ek)
        Return Goster(New FrmMalKabul(CarKod))
    End Function

    ''' <summary>
    ''' Clicks SimpleButton7 and returns the messages Cevapla collected; an empty list means the
    ''' line was added without any prompt.
    ''' </summary>
    Private Function Ekle(Frm As FrmMalKabul) As List(Of String)
        Return Cevapla(AddressOf Frm.SimpleButton7.PerformClick)
    End Function

    ''' <summary>
    ''' Reads one cell of the received grid by row handle and field name.
    ''' </summary>
    Private Function Teslim(Frm As FrmMalKabul, Satir As Integer, Alan As String) As Object
        Return Frm.GridViewTeslimAlinan.GetRowCellValue(Satir, Alan)
    End Function

    <Fact>
    Public Sub DoubleClickFillsTheEntryPage()
        Dim Frm = Ac("T001")
        ' Selecting TK-001 switches to pageGiris and copies the order line: 1000 remaining in the
        ' first unit and 40 in the second, proposed quantities equal to what remains, and sheet
        ' sizes 1250 x 2500 x 2.
        Sec(Frm, "TK-001")
        Assert.Same(Frm.pageGiris, Frm.XtraTabControl1.SelectedTabPage)
        Assert.Equal({"S-SAC", "KG", "AD", "R-01"}, {Frm.txtStkKod.Text, Frm.txtStkBirim.Text, Frm.txtBirim2.Text, Frm.txtRafKodu.Text})
        Assert.Equal({1000D, 40D, 1000D, 40D}, {CDec(Frm.txtKalMiktar.EditValue), CDec(Frm.txtKalMiktar2.EditValue), CDec(Frm.txtmiktar.EditValue), CDec(Frm.txtMiktar2.EditValue)})
        Assert.Equal({1250D, 2500D, 2D}, {CDec(Frm.txtEnNormal.EditValue), CDec(Frm.txtBoyNormal.EditValue), CDec(Frm.txtKalinlikNormal.EditValue)})
        Assert.False(Frm.chkIsEmri.Checked)
        ' For TK-002 only the first of the two incoming-quantity boxes is shown.
        Sec(Frm, "TK-002")
        Assert.Equal({True, False}, {Frm.txtGelenMiktar.Visible, Frm.txtGelenMiktar2.Visible})

        ' On a second form for T002, TK-003 ticks chkIsEmri, brings its next depot and account
        ' code, and locks txtpartino.
        Dim Frm2 = Goster(New FrmMalKabul("T002"))
        Sec(Frm2, "TK-003")
        Assert.Equal("URT-01", Frm2.txtSonrakiDepo.Text)
        Assert.Equal("770.01", Frm2.txtmuhasebekodu.Text)
        Assert.True(Frm2.chkIsEmri.Checked)
        Assert.True(Frm2.txtpartino.ReadOnly)
    End Sub

    <Fact>
    Public Sub BarcodeFindsTheLineByBarcodeDetailOrStockCode()
        ' Adds a second barcode 8690003 for S-SAC, so the loop covers three lookups: 8690002 finds
        ' TK-002, while the stock code S-SAC and the added barcode both find TK-001.
        Dim Frm = Ac("T001", "INSERT INTO STKBARKOD (STKBARKOD,STKBARSTKKOD) VALUES ('8690003','S-SAC')")
        For Each Durum In {("8690002", "TK-002"), ("S-SAC", "TK-001"), ("8690003", "TK-001")}
            Frm.txtBarKod.Text = Durum.Item1
            ' Enter in the barcode box triggers the lookup, and the box is emptied after each
            ' scan.
            Tetikle(Frm.txtBarKod, "KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(Durum.Item2, Frm.txtTakipNo.Text)
            Assert.Equal("", Frm.txtBarKod.Text)
        Next
    End Sub

    <Fact>
    Public Sub QuantitiesConvertBetweenUnitsBothWaysAndInTheAlternativeUnit()
        ' Adds line TK-006 for T002 with 20 PK and 200 in the second unit, which gives 200 / 20 =
        ' 10 per PK.
        Dim Frm = Ac("T002", "INSERT INTO SIPHAR (SIPHARREFNO,SIPHARAKFLAG,SIPHARGCFLAG,SIPHARCARKOD,SIPHARTAKIPNO,SIPHARSTKKOD,SIPHARSTKCINS,SIPHARSTKBRM,SIPHARMIKTAR,SIPHARMIKTAR2,SIPHARKALMIKTAR,SIPHARDEPOKOD) VALUES (2,1,1,'T002','TK-006','S-KOLI','Koli 40x60','PK',20,200,20,'D-02')")
        ' For TK-003 the second-unit value is a tenth of the first: 100 gives 10, and 7 typed into
        ' the second gives 70 back.
        Sec(Frm, "TK-003")
        Assert.Equal(50D, CDec(Frm.txtMiktar2.EditValue))
        Frm.txtmiktar.EditValue = 100D
        Assert.Equal(10D, CDec(Frm.txtMiktar2.EditValue))
        Frm.txtMiktar2.EditValue = 7D
        Assert.Equal(70D, CDec(Frm.txtmiktar.EditValue))

        ' TK-006 keeps PK first and AD second. Entering 5 incoming gives 5 accepted and 5 x 10 =
        ' 50 in the second unit, the ratio of the inserted line.
        Sec(Frm, "TK-006")
        Assert.Equal({"PK", "AD"}, {Frm.txtStkBirim.Text, Frm.txtBirim2.Text})
        Assert.Equal(200D, CDec(Frm.txtKalMiktar2.EditValue))
        Frm.txtGelenMiktar.EditValue = 5D
        Assert.Equal({5D, 50D, 50D}, {CDec(Frm.txtmiktar.EditValue), CDec(Frm.txtMiktar2.EditValue), CDec(Frm.txtGelenMiktar2.EditValue)})
    End Sub

    <Fact>
    Public Sub PlateModeKeepsItsSessionAcrossPartialAcceptances()
        ' TK-001 runs in plate mode, where txtmiktar is read-only and derived from plates. 500
        ' incoming over 20 plates makes 25 per plate, so 4 plates give 4 x 25 = 100.
        Dim Frm = Ac("T001")
        Sec(Frm, "TK-001")
        Assert.True(Frm.txtmiktar.Properties.ReadOnly)
        Frm.txtGelenMiktar2.EditValue = 20D
        Frm.txtGelenMiktar.EditValue = 500D
        Assert.Equal(1000D, CDec(Frm.txtmiktar.EditValue))
        Frm.txtMiktar2.EditValue = 4D
        Assert.Equal(100D, CDec(Frm.txtmiktar.EditValue))
        ' After adding, the row holds 100, 4 plates and 25 in BIRIMKG. The form stays on TK-001
        ' with 500 - 100 = 400 incoming over 20 - 4 = 16 plates and proposes 1 plate of 25.
        Frm.SimpleButton4.PerformClick()
        Assert.Empty(Ekle(Frm))
        Assert.Equal({100D, 4D, 25D}, {CDec(Teslim(Frm, 0, "SIPHARMIKTAR")), CDec(Teslim(Frm, 0, "SIPHARMIKTAR2")), CDec(Teslim(Frm, 0, "BIRIMKG"))})
        Assert.Equal("TK-001", Frm.txtTakipNo.Text)
        Assert.Equal({400D, 16D, 1D, 25D}, {CDec(Frm.txtGelenMiktar.EditValue), CDec(Frm.txtGelenMiktar2.EditValue), CDec(Frm.txtMiktar2.EditValue), CDec(Frm.txtmiktar.EditValue)})

        ' Taking the remaining 16 plates adds 16 x 25 = 400, then the session ends and the
        ' tracking number is cleared.
        Frm.txtMiktar2.EditValue = 16D
        Frm.SimpleButton4.PerformClick()
        Assert.Empty(Ekle(Frm))
        Assert.Equal(400D, CDec(Teslim(Frm, 1, "SIPHARMIKTAR")))
        Assert.Equal("", Frm.txtTakipNo.Text)
        ' Raising row 1 to 36 plates gives 4 + 36 = 40, the line's full plate count, so selecting
        ' TK-001 again is refused with one message.
        Frm.GridViewTeslimAlinan.SetRowCellValue(1, "SIPHARMIKTAR2", 36D)
        Assert.Equal({"Yetersiz miktar. Bu siparişin plaka adedi teslim alınan satırlarda tamamlanmış."}, Cevapla(Sub() Sec(Frm, "TK-001")))
    End Sub

    <Fact>
    Public Sub StatusButtonsSetStatusColourAndDepot()
        Dim Frm = Ac("T001")
        ' Each status button copies its own caption into StatusEdit, sets the depot and colours
        ' the status box.
        For Each Durum In {(Frm.SimpleButton4, "D-KABUL", Color.FromArgb(46, 125, 74)), (Frm.SimpleButton5, "D-RED", Color.FromArgb(190, 38, 57)), (Frm.SimpleButton6, "D-SARTLI", Color.FromArgb(194, 111, 0))}
            Durum.Item1.PerformClick()
            Assert.Equal(Durum.Item1.Text, Frm.StatusEdit.Text)
            Assert.Equal(Durum.Item2, Frm.txtDepo.Text)
            Assert.Equal(Durum.Item3.ToArgb, Frm.StatusEdit.Properties.Appearance.BackColor.ToArgb)
        Next
    End Sub

    <Fact>
    Public Sub AddingALineChecksQuantityStockStatusAndCertificate()
        Dim Frm = Ac("T001")
        ' The checks come in this order, each answered by a single message: zero quantity, no
        ' stock picked, no status, certificate without lot, certificate without number. None of
        ' them adds a row.
        Assert.Equal({"Kabul miktarı sıfır olamaz."}, Ekle(Frm))
        Frm.txtmiktar.EditValue = 5D
        Assert.Equal({"Lütfen Önce Stok Seçiniz ..."}, Ekle(Frm))
        Sec(Frm, "TK-002")
        Assert.Equal({"Lütfen Durum Belirtiniz ..."}, Ekle(Frm))
        Frm.SimpleButton4.PerformClick()
        Frm.rgSertifika.EditValue = 1
        Assert.Equal({"Sertifika için Parti No giriniz ..."}, Ekle(Frm))
        Frm.txtpartino.Text = "l-7"
        Assert.Equal({"Sertifika No giriniz ..."}, Ekle(Frm))
        Assert.Equal(0, Frm.GridViewTeslimAlinan.DataRowCount)
    End Sub

    <Fact>
    Public Sub DepotFollowsWorkOrderQualityGroupsOrTheOrder()
        ' Sets SIPHARACIKLAMA1 of TK-003 to IE-001; only the T002 form below uses that line.
        Dim Frm = Ac("T001", "UPDATE SIPHAR SET SIPHARACIKLAMA1='IE-001' WHERE SIPHARTAKIPNO='TK-003'")
        ' On T001 the depot depends on line and status: TK-002 goes to K-KABUL or K-SARTLI,
        ' accepted TK-001 keeps D-01, and rejected TK-001 goes to K-RED.
        For Each Durum In {("TK-002", Frm.SimpleButton4, "K-KABUL"), ("TK-002", Frm.SimpleButton6, "K-SARTLI"), ("TK-001", Frm.SimpleButton4, "D-01"), ("TK-001", Frm.SimpleButton5, "K-RED")}
            Sec(Frm, Durum.Item1)
            Durum.Item2.PerformClick()
            ' Fixed quantities so the add passes its checks for both lines.
            Frm.txtmiktar.EditValue = 10D
            Frm.txtMiktar2.EditValue = 1D
            Assert.Empty(Ekle(Frm))
            Assert.Equal(Durum.Item3, Teslim(Frm, Frm.GridViewTeslimAlinan.DataRowCount - 1, "SIPHARDEPOKOD"))
        Next

        ' On T002, accepted TK-003 keeps depot D-02, gets IE-001 with -Kabul appended as its
        ' description, and has no lot.
        Dim Frm2 = Goster(New FrmMalKabul("T002"))
        Sec(Frm2, "TK-003")
        Frm2.SimpleButton4.PerformClick()
        Assert.Empty(Ekle(Frm2))
        Assert.Equal({"D-02", "IE-001-Kabul", ""}, {Teslim(Frm2, 0, "SIPHARDEPOKOD"), Teslim(Frm2, 0, "SIPHARACIKLAMA1"), Teslim(Frm2, 0, "SIPHARPARTINO")})
    End Sub

    <Fact>
    Public Sub AddedLineLowersWhatIsPending()
        Dim Frm = Ac("T001")
        Sec(Frm, "TK-002")
        ' Accepting 150 of TK-002 moves 150 to delivered and leaves 50 pending, so the line had
        ' 200 open. The entry fields are cleared afterwards.
        Frm.txtmiktar.EditValue = 150D
        Frm.txtaciklama.Text = "Kısmi"
        Frm.SimpleButton4.PerformClick()
        Assert.Empty(Ekle(Frm))
        Assert.Equal({"TK-002", "S-BOYA", "Kabul", "Kısmi"}, {Teslim(Frm, 0, "SIPHARTAKIPNO"), Teslim(Frm, 0, "SIPHARSTKKOD"), Teslim(Frm, 0, "KABULDURUMU"), Teslim(Frm, 0, "SIPHARACIKLAMA")})
        Assert.Equal(150D, CDec(Frm.GridViewBekleyenSiparis.GetRowCellValue(Satir(Frm, "TK-002"), "SIPHARTESMIKTAR")))
        Assert.Equal(50D, CDec(Frm.GridViewBekleyenSiparis.GetRowCellValue(Satir(Frm, "TK-002"), "SIPHARKALMIKTAR")))
        Assert.Equal("", Frm.txtStkKod.Text)
    End Sub

    <Fact>
    Public Sub CertificateNumberShowsWithVarAndTheLotFolderTakesDroppedFiles()
        ' The certificate number box is visible only while rgSertifika is 1 and is emptied when it
        ' goes back to 0.
        Dim Frm = Ac("T001")
        Frm.XtraTabControl1.SelectedTabPage = Frm.pageGiris
        Frm.rgSertifika.EditValue = 1
        Assert.True(Frm.txtSertifikaNo.Visible)
        Frm.txtSertifikaNo.Text = "C-1"
        Frm.rgSertifika.EditValue = 0
        Assert.False(Frm.txtSertifikaNo.Visible)
        Assert.Equal("", Frm.txtSertifikaNo.Text)

        ' Adding a line with a certificate opens pageSertifika. The lot is stored upper-cased by
        ' Turkish rules, so lot-i1 becomes LOT-İ1, and a folder of that name appears under
        ' KaliteSertifikaPath.
        Sec(Frm, "TK-002")
        Frm.SimpleButton4.PerformClick()
        Frm.rgSertifika.EditValue = 1
        Frm.txtpartino.Text = "lot-i1"
        Frm.txtSertifikaNo.Text = "C-9"
        Assert.Empty(Ekle(Frm))
        Assert.Same(Frm.pageSertifika, Frm.XtraTabControl1.SelectedTabPage)
        Assert.Equal({"LOT-İ1", "C-9", True}, {Teslim(Frm, 0, "SIPHARPARTINO"), Teslim(Frm, 0, "SERTIFIKANO"), Teslim(Frm, 0, "SERTIFIKAVAR")})
        Dim Klasor = IO.Path.Combine(Islemler.Path.KaliteSertifikaPath, "LOT-İ1")
        Assert.True(IO.Directory.Exists(Klasor))

        ' A file dropped on userDocumentSertifika is copied into the lot folder and listed in the
        ' control's inner ListView.
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath, "sertifika.pdf")
        IO.File.WriteAllText(Dosya, "sertifika")
        Dim Veri As New DataObject(DataFormats.FileDrop, {Dosya})
        Tetikle(Frm.userDocumentSertifika, "DragDrop", New DragEventArgs(Veri, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.True(IO.File.Exists(IO.Path.Combine(Klasor, "sertifika.pdf")))
        Assert.Equal(1, CType(Frm.userDocumentSertifika.Controls(0), ListView).Items.Count)

        ' btnSertifikaDevam goes back to the pending page and resets rgSertifika to 0.
        Frm.btnSertifikaDevam.PerformClick()
        Assert.Same(Frm.pageBekleyen, Frm.XtraTabControl1.SelectedTabPage)
        Assert.Equal(0, CInt(Frm.rgSertifika.EditValue))
    End Sub

    <Fact>
    Public Sub ReceivedRowsAreRemovedMovedColouredAndOpenTheirCertificates()
        ' Sets STKKALKONTKOD of S-BOYA to Q2, then adds three rows in this order: TK-002 rejected
        ' with L1, TK-001 accepted with L2, and TK-002 accepted without a lot.
        Dim Frm = Ac("T001", "UPDATE STKKART SET STKKALKONTKOD='Q2' WHERE STKKOD='S-BOYA'")
        For Each Durum In {("TK-002", "L1", Frm.SimpleButton5), ("TK-001", "L2", Frm.SimpleButton4), ("TK-002", "", Frm.SimpleButton4)}
            Sec(Frm, Durum.Item1)
            Durum.Item3.PerformClick()
            Frm.txtpartino.Text = Durum.Item2
            Frm.txtmiktar.EditValue = 10D
            Frm.txtMiktar2.EditValue = 1D
            Assert.Empty(Ekle(Frm))
        Next
        Dim View = Frm.GridViewTeslimAlinan
        Dim Renkler As New Dictionary(Of Integer, Color)
        ' The RowStyle handler records each row's back colour. Showing the tab and refreshing the
        ' inner MainGrid control makes the rows paint, which runs the handler.
        AddHandler View.RowStyle, Sub(s, e) Renkler(e.RowHandle) = e.Appearance.BackColor
        Frm.XtraTabControl1.SelectedTabPage = Frm.pageTeslimAlinan
        Application.DoEvents()
        Frm.GridControl2.Controls.Find("MainGrid", True)(0).Refresh()
        ' Colours follow the order of adding: the rejected row Danger, the TK-001 row Success, and
        ' the accepted TK-002 row Primary.
        Assert.Equal({DXSkinColors.FillColors.Danger, DXSkinColors.FillColors.Success, DXSkinColors.FillColors.Primary}, {Renkler(0), Renkler(1), Renkler(2)})

        ' Moving row 1 up swaps L1 and L2, and the focus follows to row 0. Moving it down puts L1
        ' back on top.
        View.FocusedRowHandle = 1
        Frm.btnSatirYukari.PerformClick()
        Assert.Equal({"L2", "L1"}, {Teslim(Frm, 0, "SIPHARPARTINO"), Teslim(Frm, 1, "SIPHARPARTINO")})
        Assert.Equal(0, View.FocusedRowHandle)
        Frm.btnSatirAsagi.PerformClick()
        Assert.Equal("L1", Teslim(Frm, 0, "SIPHARPARTINO"))

        ' Double-clicking a row with a lot opens pageSertifika and creates its folder. On row 2,
        ' which has no lot, the double-click shows one message instead.
        View.FocusedRowHandle = 0
        Tetikle(Frm.GridControl2, "DoubleClick", EventArgs.Empty)
        Assert.Same(Frm.pageSertifika, Frm.XtraTabControl1.SelectedTabPage)
        Assert.True(IO.Directory.Exists(IO.Path.Combine(Islemler.Path.KaliteSertifikaPath, "L1")))
        View.FocusedRowHandle = 2
        Assert.Equal({"Seçili kalemde Parti No yok ..."}, Cevapla(Sub() Tetikle(Frm.GridControl2, "DoubleClick", EventArgs.Empty)))

        ' Ortam.Kaldir removes the focused row only when the question is answered OK. Cancel keeps
        ' all 3 rows, and OK drops row 1 (L2).
        View.FocusedRowHandle = 1
        Dim Kaldir = Sub() Ortam.Kaldir(Frm)
        Assert.Single(Cevapla(Kaldir, DialogResult.Cancel))
        Assert.Equal(3, View.DataRowCount)
        Cevapla(Kaldir, DialogResult.OK)
        Assert.Equal({"L1", ""}, {Teslim(Frm, 0, "SIPHARPARTINO"), Teslim(Frm, 1, "SIPHARPARTINO")})
    End Sub

    <Fact>
    Public Sub ExportFollowsTheOpenTab()
        Dim Frm = Ac("T001")
        ' The export form's title names the list of whichever tab is open when btnBarDisaVer is
        ' clicked.
        Frm.XtraTabControl1.SelectedTabPage = Frm.pageBekleyen
        Frm.btnBarDisaVer.PerformClick()
        Assert.Equal("Dışa Ver - Bekleyen Sipariş Listesi", AcikForm(Of ObredexForms.FrmExport).Text)
        Frm.XtraTabControl1.SelectedTabPage = Frm.pageTeslimAlinan
        Frm.btnBarDisaVer.PerformClick()
        Assert.Equal("Dışa Ver - Teslim Edilen Sipariş Listesi", AcikForm(Of ObredexForms.FrmExport).Text)
    End Sub

    <Fact>
    Public Sub SpecialCodePickerWritesTheChosenCode()
        Dim Frm = Ac("T001")
        ' The timer is armed before the button click. Every 30 ms it looks for a visible
        ' FrmListOzkod, then stops, focuses the given row and presses btnSec, answering the list
        ' the click opens.
        Dim Cevap = Sub(Satir As Integer)
                      Dim Zamanlayici As New Timer With {.Interval = 30}
                      AddHandler Zamanlayici.Tick, Sub()
                                                       Dim Liste = AcikForm(Of ObredexForms.FrmListOzkod)()
                                                       If Liste Is Nothing OrElse Not Liste.Visible Then Exit Sub
                                                       Zamanlayici.Stop()
                                                       Liste.GridView1.FocusedRowHandle = Satir
                                                       Liste.btnSec.PerformClick()
                                                   End Sub
                      Zamanlayici.Start()
                  End Sub
        ' Row 1 of the first list holds PROJE-A and row 0 of the second holds B1.
        Cevap(1)
        Frm.txtOzKod1.PerformClick(Frm.txtOzKod1.Properties.Buttons(0))
        Assert.Equal("PROJE-A", Frm.txtOzKod1.Text)
        Cevap(0)
        Frm.txtOzKod2.PerformClick(Frm.txtOzKod2.Properties.Buttons(0))
        Assert.Equal("B1", Frm.txtOzKod2.Text)
    End Sub
End Class
