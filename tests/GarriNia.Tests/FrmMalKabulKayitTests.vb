''' <summary>Saving a goods receipt.</summary>
Public Class FrmMalKabulKayitTests
    Inherits FormTesti

    ''' <summary>Opens the receipt screen as the start screen does.</summary>
    Private Function Ac(CarKod As String, Optional Ek As String = "") As FrmMalKabul
        ' Hazirla runs with Ek before construction, and Yeni(True) is called before the form is
        ' shown.
        Hazirla(Ek)
        Dim Frm As New FrmMalKabul(CarKod)
        Frm.Yeni(True)
        Return Goster(Frm)
    End Function

    ''' <summary>Picks the pending line and adds it to the received list with status Kabul.</summary>
    Private Sub Ekle(Frm As FrmMalKabul, TakipNo As String, Miktar As Decimal, Optional Parti As String = "", Optional Sertifika As String = "")
        Sec(Frm, TakipNo)
        Frm.txtmiktar.EditValue = Miktar
        Frm.SimpleButton4.PerformClick()
        Frm.txtpartino.Text = Parti
        ' rgSertifika is set to 1 only when a certificate number is given. The status button is
        ' pressed after the quantity is set.
        Frm.rgSertifika.EditValue = If(Sertifika = "", 0, 1)
        Frm.txtSertifikaNo.Text = Sertifika
        ' The add must raise no message. btnSertifikaDevam then returns to the pending page, so
        ' the next pick starts from the list.
        Assert.Empty(Cevapla(AddressOf Frm.SimpleButton7.PerformClick))
        Frm.btnSertifikaDevam.PerformClick()
    End Sub

    Private Function Kaydet(Frm As FrmMalKabul, ParamArray Cevaplar As DialogResult()) As List(Of String)
        Return Cevapla(AddressOf Frm.btnBarKaydet.PerformClick, Cevaplar)
    End Function

    ''' <summary>
    ''' Builds the SQL by concatenating table and condition; the default 1=1 counts every row.
    ''' </summary>
    Private Function Sayi(Tablo As String, Optional Kosul As String = "1=1") As Integer
        Return CInt(Deger("SELECT COUNT(*) FROM " & Tablo & " WHERE " & Kosul))
    End Function

    <Fact>
    Public Sub SavesWaybillDeliveryLotSerialAndReceiptInOneGo()
        Dim Frm = Ac("T001")
        Ekle(Frm, "TK-002", 200D, "p1", "C1")
        Ekle(Frm, "TK-001", 100D)
        Frm.txtIrsaliye.Text = "IRS-1"
        Frm.txtTeslimEden.Text = "Şoför"
        ' One confirmation and one success message. The waybill header then holds the new
        ' reference, the supplier, ADMIN, GENEL, the deliverer and a VAT rate of 20.
        Assert.Equal({"Kaydetmek istediğinizden emin misiniz ...", "Kayıt işlemi tamamlandı ..."}, Kaydet(Frm))

        Dim RefNo = CInt(Frm.txtRefNo.Text)
        Dim Fis = Tablo("SELECT * FROM IRSFIS").Rows(0)
        Assert.Equal({RefNo.ToString, "IRS-1", "T001", "ADMIN", "GENEL", "Şoför", "20"}, {Fis("IRSFISREFNO").ToString, Fis("IRSFISEVRAKNO1"), Fis("IRSFISCARKOD"), Fis("IRSFISHAZKOD"), Fis("IRSFISOZKOD1"), Fis("IRSFISTESLIMEDEN"), CDec(Fis("IRSFISKDVORANI")).ToString("0")})
        Dim Har = Tablo("SELECT * FROM IRSHAR ORDER BY IRSHARACIKLAMA2")
        ' Lines are sorted by IRSHARACIKLAMA2. TK-001 has 100 with 4 in the second unit, amount
        ' 5000 and VAT 5000 x 20% = 1000, going to D-01. TK-002 has 200, amount 2000 and VAT 400,
        ' going to K-KABUL with p1 upper-cased to P1.
        Assert.Equal({"100/4/5000/1000/D-01/", "200/0/2000/400/K-KABUL/P1"}, Har.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", CDec(r("IRSHARMIKTAR")).ToString("0"), CDec(r("IRSHARMIKTAR2")).ToString("0"), CDec(r("IRSHARTUTAR")).ToString("0"), CDec(r("IRSHARKDVTUTAR")).ToString("0"), r("IRSHARDEPOKOD"), r("IRSHARPARTINO"))))
        Assert.True(Har.Rows.Cast(Of DataRow).All(Function(r) CInt(r("IRSHARREFNO")) = RefNo))

        ' A SIPFIS row with AKFLAG 2 points at the waybill, and its two SIPHAR lines share its
        ' reference. The pending lines are updated: TK-001 delivered 100 of 1000 leaves 900, and
        ' TK-002 delivered 200 leaves 0.
        Assert.Equal(RefNo, CInt(Deger("SELECT SIPFISIRSREFNO FROM SIPFIS WHERE SIPFISAKFLAG=2")))
        Assert.Equal(2, Sayi("SIPHAR", "SIPHARAKFLAG=2 AND SIPHARREFNO=" & Frm.txtSipRefNo.Text))
        Assert.Equal({"TK-001/100/900", "TK-002/200/0"}, Tablo("SELECT * FROM SIPHAR WHERE SIPHARAKFLAG=1 AND SIPHARCARKOD='T001' ORDER BY SIPHARTAKIPNO").Rows.Cast(Of DataRow).Select(Function(r) r("SIPHARTAKIPNO").ToString & "/" & CDec(r("SIPHARTESMIKTAR")).ToString("0") & "/" & CDec(r("SIPHARKALMIKTAR")).ToString("0")))

        ' Lot P1 is registered for S-BOYA, a serial row carries lot, certificate, tracking and
        ' waybill numbers, and one activity row is logged for TK-002.
        Assert.Equal("S-BOYA", Deger("SELECT PARTIKAYKOD FROM PARTI WHERE PARTIKOD='P1'"))
        Dim Seri = Tablo("SELECT * FROM TLF_STOKSERINO").Rows(0)
        Assert.Equal({"P1", "C1", "Sertifika Var", "TK-002", "IRS-1"}, {Seri("SERINO1"), Seri("SERTIFIKANO"), Seri("SERTIFIKADURUM"), Seri("ACIKLAMA2"), Seri("BELGENO")})
        Assert.Equal(1, Sayi("SATTALEPAKTIVITE", "AKTTALID=1 AND AKTTIP=5 AND AKTTAKIPNO='TK-002'"))

        ' The receipt slip links to the waybill reference and holds both lines; only TK-001 stays
        ' pending.
        Dim MalFis = Tablo("SELECT * FROM TMALFIS_KABUL").Rows(0)
        Assert.Equal(Frm.txtMalKabulFisNo.Text, MalFis("MALFISID").ToString)
        Assert.Equal(RefNo.ToString, MalFis("MALFISIRSNO"))
        Assert.Equal(2, Sayi("TMALHAR_KABUL", "MALFISID=" & Frm.txtMalKabulFisNo.Text))
        Assert.Equal({"TK-001"}, Enumerable.Range(0, Frm.GridViewBekleyenSiparis.DataRowCount).Select(Function(i) Frm.GridViewBekleyenSiparis.GetRowCellValue(i, "SIPHARTAKIPNO").ToString))

        ' Saving again first asks about the reused waybill number, then confirms and reports
        ' saved. Yet no table gains rows, and TK-001 stays at 100 delivered.
        Assert.Equal({"Dikkat İrsaliye No Daha Önce Tanımlanmış." & vbCrLf & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", Frm.Msg.AskSave, Frm.Msg.Saved}, Kaydet(Frm))
        Assert.Equal({1, 1, 1, 2, 2}, {Sayi("IRSFIS"), Sayi("SIPFIS", "SIPFISAKFLAG=2"), Sayi("TMALFIS_KABUL"), Sayi("TMALHAR_KABUL"), Sayi("IRSHAR")})
        Assert.Equal(100D, CDec(Deger("SELECT SIPHARTESMIKTAR FROM SIPHAR WHERE SIPHARAKFLAG=1 AND SIPHARTAKIPNO='TK-001'")))
    End Sub

    <Fact>
    Public Sub FailedSaveRollsBackEverything()
        ' Turns on GOtomatikBirimDonusum and blanks the main unit of S-BOYA, so the second line
        ' fails during the save.
        Dim Frm = Ac("T001", "INSERT INTO TPARAMETRE (PARGRUP,PARAD,PARDEGER) VALUES ('Depo','GOtomatikBirimDonusum','1') UPDATE STKKART SET STKBIRIM='' WHERE STKKOD='S-BOYA'")
        Ekle(Frm, "TK-001", 100D, "P0")
        Ekle(Frm, "TK-002", 50D, "P1", "C1")
        Frm.txtIrsaliye.Text = "IRS-2"
        Assert.Equal({Frm.Msg.AskSave, "Stok kartının ana birimi bulunamadı: S-BOYA"}, Kaydet(Frm))
        ' Nothing remains, not even lot P0 of the valid first line, and no reference number is
        ' shown.
        Assert.Equal({0, 0, 0, 0, 0, 0}, {Sayi("PARTI"), Sayi("TLF_STOKSERINO"), Sayi("IRSFIS"), Sayi("SIPHAR", "SIPHARAKFLAG=2"), Sayi("TMALFIS_KABUL"), Sayi("TMALHAR_KABUL")})
        Assert.Equal("", Frm.txtRefNo.Text)
    End Sub

    <Fact>
    Public Sub WorkOrderLineGetsItsClosingSlip()
        Dim Frm = Ac("T002")
        Ekle(Frm, "TK-003", 100D)
        Frm.txtIrsaliye.Text = "IRS-3"
        ' Deleting the slip types after the line was added makes type 11 missing at save time. The
        ' error leaves all three reference boxes empty.
        Calistir("DELETE FROM TURTFISTIP")
        Assert.Equal({Frm.Msg.AskSave, "Üretim fiş tipi bulunamadı: 11"}, Kaydet(Frm))
        Assert.Equal({"", "", ""}, {Frm.txtRefNo.Text, Frm.txtStkRefNo.Text, Frm.txtSipRefNo.Text})
        ' With type 11 restored, the save writes a type-11 slip with the waybill number, 100 of
        ' TK-003, depot URT-01 and REC-KOLI. The receipt line goes to URT-01 with 0 left.
        Calistir("INSERT INTO TURTFISTIP (URTFTNO,URTFTACIKLAMA) VALUES (11,'İş Emri Kapama')")
        Kaydet(Frm)
        Dim Kapama = Tablo("SELECT * FROM TURTISFIS JOIN TURTISHAR ON URTISHARFISID=URTISID WHERE URTISTIPNO=11").Rows(0)
        Assert.Equal({"IRS-3", "100", "TK-003", "URT-01", "REC-KOLI"}, {Kapama("URTISNO2"), CDec(Kapama("URTISHARMIKTAR")).ToString("0"), Kapama("URTISHAROPRTAKIPNO"), Kapama("URTISHARDEPOKOD"), Kapama("URTISHARRECKOD")})
        Dim MalHar = Tablo("SELECT * FROM TMALHAR_KABUL").Rows(0)
        Assert.Equal({"URT-01", "0"}, {MalHar("MALHARDEPOKOD"), CDec(MalHar("MALHARKALMIKTAR")).ToString("0")})
        ' ManageUretim gets its own connection and command to read AcikIsEmriMiktari for TK-003.
        Using Cn As New SqlConnection(Baglanti), Cm As New SqlCommand With {.Connection = Cn}
            Cn.Open()
            Assert.Equal(200D, New Obredex.Data.Eta.Manage.ManageUretim(Cm, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName).AcikIsEmriMiktari("TK-003"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveChecksItsEntriesAndAsksFirst()
        Dim Frm = Ac("T001", "INSERT INTO TPARAMETRE (PARGRUP,PARAD,PARDEGER) VALUES ('Irsaliye','GFisOzelKodZorunlu2','1')")
        ' Checks run in this order: no received lines, then a past date (one question, cancelled),
        ' then a missing waybill number, then Özel Kod 2. The inserted parameter makes that code
        ' mandatory, and its message switches to tabIrsaliyeBilgi.
        Assert.Equal({"Teslim alınan kalem bulunamadı."}, Kaydet(Frm))
        Ekle(Frm, "TK-002", 10D)
        Frm.txtTarih.EditValue = Date.Today.AddDays(-1)
        Assert.Single(Kaydet(Frm, DialogResult.Cancel))
        Frm.txtTarih.EditValue = Date.Today
        Assert.Equal({"Lütfen İrsaliye Numarası Giriniz ..."}, Kaydet(Frm))
        Frm.txtIrsaliye.Text = "IRS-4"
        Frm.XtraTabControl2.SelectedTabPage = Frm.XtraTabPage3
        Assert.Equal({"Lütfen Özel Kod 2 Giriniz ..."}, Kaydet(Frm))
        Assert.Same(Frm.tabIrsaliyeBilgi, Frm.XtraTabControl2.SelectedTabPage)
        Frm.txtOzKod2.Text = "B1"
        ' An empty receiver is filled with ADMIN before the save question; answering Cancel writes
        ' nothing.
        Frm.txtTeslimAlan.EditValue = Nothing
        Assert.Equal({Frm.Msg.AskSave}, Kaydet(Frm, DialogResult.Cancel))
        Assert.Equal("ADMIN", Frm.txtTeslimAlan.EditValue)
        Assert.Equal(0, Sayi("IRSFIS"))
        ' Inserting an IRSFIS row with IRS-4 makes the next save ask one more question, which is
        ' cancelled, so the count of 1 is only that inserted row.
        Calistir("USE ETA_OBREDEX_2023" & vbLf & "INSERT INTO IRSFIS (IRSFISREFNO,IRSFISEVRAKNO1,IRSFISGCFLAG) VALUES (9,'IRS-4',1)")
        Assert.Single(Kaydet(Frm, DialogResult.Cancel))
        Assert.Equal(1, Sayi("IRSFIS"))
    End Sub
End Class
