''' <summary>The receipt screen opens and loads.</summary>
Public Class FrmMalKabulAcilisTests
    Inherits FormTesti

    <Fact>
    Public Sub LoadsTheSuppliersOrderLinesCardAddressAndDefaults()
        Hazirla()
        Dim Frm = Goster(New FrmMalKabul("T001"))
        ' T001 has two pending lines; sorting them by SIPHARTAKIPNO makes index 0 and 1 stable
        ' whatever order the grid shows them in.
        Assert.Equal(2, Frm.GridViewBekleyenSiparis.DataRowCount)
        Dim Satirlar = Enumerable.Range(0, 2).Select(AddressOf Frm.GridViewBekleyenSiparis.GetDataRow).OrderBy(Function(r) r("SIPHARTAKIPNO")).ToList
        Assert.Equal(1000D, CDec(Satirlar(0)("SIPHARKALMIKTAR")))
        Assert.Equal("D-BOYA", Satirlar(1)("SONRAKIDEPO"))
        Assert.Equal(1, CInt(Frm.txtIrsfisTip.EditValue))
        Assert.Equal(2, CType(Frm.txtAdresTip.Properties.DataSource, DataTable).Rows.Count)
        Assert.Equal("Anadolu Çelik A.Ş.", Frm.txtCarUnvan.Text)
        Assert.Equal("1234567890", Frm.txtVerNo.Text)
        Assert.Equal("Organize Sanayi 1. Cad. No:4", Frm.txtAdres1.Text)
        Assert.Equal(2, CType(Frm.txtTeslimAlan.Properties.DataSource, DataTable).Rows.Count)
        Assert.Equal({"Proje", "Bölüm", "Masraf Yeri"}, {Frm.lblOzKod1.Text, Frm.lblOzKod2.Text, Frm.lblOzKod3.Text})
        Assert.Equal("GENEL", Frm.txtOzKod1.Text)
        Assert.Equal("D-01", Frm.txtDepo.Text)
        Assert.Equal("Mal Kabul Operasyonu", Frm.Text)
        Assert.Equal("Mal Kabulu Kaydet", Frm.SimpleButton3.Text)
    End Sub

    <Fact>
    Public Sub WithoutApprovedWaybillTypeSaysSoAndCloses()
        ' With IRSFTONAY set to 0 on every waybill type, the constructor shows one message and
        ' disposes the form itself. Frm is therefore assigned inside the lambda and checked after
        ' Cevapla returns.
        Hazirla("UPDATE IRSFISTIP SET IRSFTONAY=0")
        Dim Frm As FrmMalKabul = Nothing
        Assert.Equal({"İrsaliye Fiş Tipi Bulunamadı ..."}, Cevapla(Sub() Frm = New FrmMalKabul("T001")))
        Assert.True(Frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub ShippingAddressFollowsAddressType()
        Hazirla()
        Dim Frm = Goster(New FrmMalKabul("T001"))
        ' Address type 2 replaces the shipping address lines and district, and setting 1 again
        ' brings back the first district.
        Frm.txtAdresTip.EditValue = 2
        Assert.Equal("Liman Yolu No:5 Depo", Frm.txtAdres1.Text)
        Assert.Equal("İzmit", Frm.txtIlce.Text)
        Frm.txtAdresTip.EditValue = 1
        Assert.Equal("Gebze", Frm.txtIlce.Text)
    End Sub

    <Fact>
    Public Sub ClosingAsksAndStaysOpenOnCancel()
        Hazirla()
        Dim Frm = Goster(New FrmMalKabul("T001"))
        ' The close prompt is the only message. Answered Cancel it leaves the form visible;
        ' answered OK the form ends up disposed.
        Assert.Single(Cevapla(AddressOf Frm.Close, DialogResult.Cancel))
        Assert.True(Frm.Visible)
        Cevapla(AddressOf Frm.Close, DialogResult.OK)
        Assert.True(Frm.IsDisposed)
    End Sub
End Class
