' Saves a goods receipt from the delivered-items grid as one database transaction. It creates a
' waybill, a delivery order linked to it, a work-order closing slip when any closing line was
' built, and a goods-acceptance slip with its lines. The handler first checks the date, the
' waybill number and the required special codes, opening and closing the shared connection Baglan
' around the duplicate check. It then reopens Baglan and runs every write through one SqlCommand
' bound to a single transaction. Each grid row is matched to its open order line by tracking
' number, and amount columns go through KabulTutari with the ratio from KabulOrani before being
' copied into the waybill, order and acceptance lines.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports ObredexCommon
Imports ObredexCommon.Obredex.Controls
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Params
Imports ObredexCommon.Obredex.Data.Eta.Manage
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.PrileZo.Models
Imports ObredexCommon.Obredex.Data.PrileZo.Manage
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Satinalma

Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Click handler for the save button. The KayitSuruyor flag turns away a second click while a
    ''' save is running. Failures before the transaction starts land in the outer Catch, and
    ''' failures inside it land in the inner Catch, which rolls back and restores the reference
    ''' numbers.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If KayitSuruyor Then Return
        KayitSuruyor = True
        Try
            ' An empty grid means there is nothing to receive, so the save stops before any
            ' database work.
            If GridViewTeslimAlinan.DataRowCount = 0 Then
                Msg.Hata("Teslim alınan kalem bulunamadı.")
                Return
            End If

            ' A blank date defaults to the current moment, so the later CDate(txtTarih.EditValue)
            ' calls never see Nothing. Every header date and line date depends on those calls.
            If txtTarih.EditValue Is Nothing Then
                txtTarih.EditValue = Now
            End If

            Dim mKabulTarihi As Date = CDate(txtTarih.EditValue).Date
            Dim mBugun As Date = Date.Today

            ' Only the date parts are compared, so a receipt dated today at any hour passes
            ' silently. A date of yesterday asks for confirmation, and any answer other than OK
            ' abandons the save before the connection is touched.
            If mKabulTarihi <> mBugun Then
                Dim mCevap = Msg.Sor(
                    "Mal kabul tarihi (" & mKabulTarihi.ToString("dd.MM.yyyy") &
                    ") bugünün tarihinden (" & mBugun.ToString("dd.MM.yyyy") &
                    ") farklı." & vbCrLf & "Kayıt işlemine devam etmek istiyor musunuz?", True)

                If mCevap <> DialogResult.OK Then Return
            End If

            ' Baglan is form-level state. It is closed first if it was left open, because
            ' SqlConnection.Open throws on a connection that is already open. Every branch of the
            ' duplicate check below closes it again before returning or continuing.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim mCom As New SqlClient.SqlCommand With {.Connection = Baglan}
            ' A waybill number is mandatory. When it is blank, the user is taken to the waybill
            ' tab with that field focused.
            If txtIrsaliye.Text.Trim = "" Then
                Baglan.Close()
                XtraTabControl2.SelectedTabPage = tabIrsaliyeBilgi
                txtIrsaliye.Focus()
                Msg.Mesaj("Lütfen İrsaliye Numarası Giriniz ...", True)
                Return
            Else
                ' Looks for an existing, non-cancelled incoming waybill with the same document
                ' number. A match is only a warning: OK continues the save, and any other answer
                ' returns to the number field. The reader is closed before the dialog and before
                ' any further command, because without multiple active result sets a connection
                ' serves only one open reader.
                mCom.CommandText = "select top 1 * from IRSFIS WITH(NOLOCK) WHERE IRSFISEVRAKNO1=@EvrakNo AND IRSFISGCFLAG=1 AND IRSFISIPTALFLAG=0"
                mCom.Parameters.Clear()
                mCom.Parameters.AddWithValue("@EvrakNo", txtIrsaliye.Text.Trim)
                Dim mRd As SqlClient.SqlDataReader = mCom.ExecuteReader
                If mRd.Read = True Then
                    mRd.Close()
                    Dim mCevap As DialogResult = Msg.Sor("Dikkat İrsaliye No Daha Önce Tanımlanmış." & vbCrLf & "Yinede Kayıt İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True)
                    If mCevap = DialogResult.OK Then
                        Baglan.Close()
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        XtraTabControl2.SelectedTabPage = tabIrsaliyeBilgi
                        txtIrsaliye.Focus()
                        Exit Sub
                    End If
                Else
                    mRd.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                End If
                mCom.Parameters.Clear()
            End If
            ' Each special code is required only when its matching waybill parameter equals 1. The
            ' checks run in the order 1, 2, 3 and stop at the first blank code, focusing that
            ' field.
            If ParamList.Irsaliye.GFisOzelKodZorunlu1 = 1 Then
                If txtOzKod1.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 1 Giriniz ...")
                    XtraTabControl2.SelectedTabPage = tabIrsaliyeBilgi
                    txtOzKod1.Focus()
                    Exit Sub
                End If
            End If
            If ParamList.Irsaliye.GFisOzelKodZorunlu2 = 1 Then
                If txtOzKod2.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 2 Giriniz ...")
                    XtraTabControl2.SelectedTabPage = tabIrsaliyeBilgi
                    txtOzKod2.Focus()
                    Exit Sub
                End If
            End If
            If ParamList.Irsaliye.GFisOzelKodZorunlu3 = 1 Then
                If txtOzKod3.Text.Trim = "" Then
                    Msg.Hata("Lütfen Özel Kod 3 Giriniz ...")
                    XtraTabControl2.SelectedTabPage = tabIrsaliyeBilgi
                    txtOzKod3.Focus()
                    Exit Sub
                End If
            End If
            ' An empty receiver defaults to the logged-in user code. That value is later written
            ' as the preparer of both the waybill and the order, and as the receiver on the
            ' acceptance slip.
            If txtTeslimAlan.EditValue Is Nothing Then txtTeslimAlan.EditValue = Islemler.KulKod
            ' This is the last confirmation before any writing. Cancelling here leaves the
            ' connection closed, because every path above has already closed it.
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            mCom.Connection = Baglan
            ' From here on mCom carries tran. Every manager object below is constructed with mCom,
            ' and the queries and commands issued directly in this method run on mCom or on Baglan
            ' with tran. As a result, a rollback in the inner Catch discards everything those
            ' commands wrote.
            Dim tran = Baglan.BeginTransaction
            mCom.Transaction = tran
            ' The reference numbers held before this save; a rolled-back save puts them back, so a
            ' retry does not pass numbers of documents that were never committed.
            Dim mEskiRefNolar As String() = {txtRefNo.Text, txtStkRefNo.Text, txtSipRefNo.Text}
            Try

                Dim mIrsaliye As New ModelIrsaliyeGrup.IRSFIS
                Dim mIrsaliyeMng As New ManageIrsaliye(mCom, Islemler.MasterName, Islemler.KulKod, Islemler.KulSevNo)
                Dim mSiparisMng As New ManageSiparis(mCom, Islemler.MasterName, Islemler.KulKod)
                Dim lstIrsaliye As New List(Of ModelIrsaliyeGrup.IRSFIS)
                Dim lstIrsHar As New List(Of ModelIrsaliyeGrup.IRSHAR)
                Dim lstIrsToplam As New List(Of ModelIrsaliyeGrup.IRSFISTOPLAM)
                Dim lstSiparis As New List(Of ModelSiparisGrup.SIPFIS)
                Dim lstSiparisHar As New List(Of ModelSiparisGrup.SIPHAR)
                Dim lstUretim As New List(Of ModelUretimGrup.TURTISFIS)
                Dim lstUretimHar As New List(Of ModelUretimGrup.TURTISHAR)
                Dim lstMalFis As New List(Of ModelStokGrup.TMALFIS_KABUL)
                Dim lstMalHar As New List(Of ModelStokGrup.TMALHAR_KABUL)
                Dim mUretim As New ManageUretim(mCom, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                Dim MngStok As New ManageStok(mCom, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
                Dim Mik As Decimal = 0
                Dim Mik2 As Decimal = 0
                Dim StkBrm As String = ""
                Dim MuhKod As String = ""
                ' Whether the serial-number table exists is asked once, before the loop, and the
                ' answer is reused for every grid row.
                Dim mSeriVar = TlfStokSeriNoTablosuVarMi(mCom)

                ' For each delivered grid row: record its lot and serial data, find its open order
                ' line, and build from it one waybill line, one order line, possibly one
                ' work-order closing line, and one acceptance line.
                For i = 0 To GridViewTeslimAlinan.DataRowCount - 1

                    Dim mSiparisDepoKod = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARDEPOKOD").ToString
                    Dim mSiparisStkKod As String = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARSTKKOD").ToString.Trim
                    Dim mSiparisStkCins As String = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARSTKCINS").ToString.Trim
                    Dim mSiparisTakipNo As String = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARTAKIPNO").ToString.Trim
                    Dim mPartiNo As String = PartiNoDegeri(GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARPARTINO").ToString())

                    ' MuhKod and StkBrm are overwritten on every grid row. StkBrm may be replaced
                    ' again by the unit conversion below, and the replaced value also reaches the
                    ' work-order closing line.
                    MuhKod = GridViewTeslimAlinan.GetRowCellValue(i, "URTROTAMUHKOD").ToString.Trim
                    StkBrm = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARSTKBRM").ToString.Trim
                    ' The cell text is converted implicitly to Decimal under current culture
                    ' rules. A blank or non-numeric cell throws here, which rolls back the whole
                    ' save.
                    Mik = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARMIKTAR").ToString.Trim
                    Mik2 = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARMIKTAR2").ToString.Trim

                    Dim drTeslim As DataRow = GridViewTeslimAlinan.GetDataRow(i)
                    ' Rows flagged ISEMRI carry no lot number. The lot is blanked, so their
                    ' waybill, order and acceptance lines get an empty lot, and lot and serial
                    ' recording is skipped for them.
                    Dim mIsEmri As Boolean = CBool(drTeslim("ISEMRI"))
                    If mIsEmri Then
                        mPartiNo = ""
                    End If

                    If Not mIsEmri Then
                        ' The lot dimensions come straight from the grid row's PARTIEBTEN,
                        ' PARTIEBTBOY and PARTIEBTYUK columns. PartiKaydet runs before the order
                        ' line is looked up, so it runs even for a row that then matches no order
                        ' line.
                        PartiKaydet(mCom, mPartiNo, mSiparisStkCins, mSiparisStkKod, CDec(drTeslim("PARTIEBTEN")), CDec(drTeslim("PARTIEBTBOY")), CDec(drTeslim("PARTIEBTYUK")))

                        ' Serial records are written only when the table exists and the row has a
                        ' lot number. The certificate flag and the certificate number come from
                        ' the same grid row.
                        If mSeriVar AndAlso mPartiNo <> "" Then

                            Dim mSertifikaVar As Boolean = CBool(drTeslim("SERTIFIKAVAR"))

                            TlfStokSeriNoKaydet(mCom, CDate(txtTarih.EditValue),
                                txtIrsaliye.Text.Trim, CarKod, txtCarUnvan.Text.Trim,
                                mSiparisTakipNo, mPartiNo, mSiparisStkKod, mSiparisStkCins,
                                Mik, Mik2, CDec(drTeslim("PARTIEBTYUK")),
                                CDec(drTeslim("PARTIEBTEN")), CDec(drTeslim("PARTIEBTBOY")), mSertifikaVar, drTeslim("SERTIFIKANO").ToString)
                        End If
                    End If


                    ' Fetches at most one open incoming order line for the row's tracking number,
                    ' so the inner loop runs once or not at all. With no match, the row adds
                    ' nothing to the waybill, the order or the acceptance slip. The company
                    ' database name is concatenated into the text, while the tracking number is
                    ' passed as a parameter.
                    mCom.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..SIPHAR WITH(NOLOCK) WHERE SIPHARGCFLAG=1 AND SIPHARAKFLAG=1 AND SIPHARTAKIPNO=@TakipNo"
                    mCom.Parameters.Clear()
                    mCom.Parameters.AddWithValue("@TakipNo", mSiparisTakipNo)
                    Dim SiparisText As New DataTable
                    Dim da As New SqlDataAdapter(mCom)

                    da.Fill(SiparisText)
                    mCom.Parameters.Clear()

                    For Each rw As DataRow In SiparisText.Rows

                        ' Miktar and Miktar2 start as the grid quantities and may be swapped by
                        ' the unit conversion below. The two prices start as the order line's
                        ' local and foreign unit prices.
                        Dim Miktar As Decimal = Mik
                        Dim Miktar2 As Decimal = Mik2
                        Dim FiyatBiriminde As Decimal = rw("SIPHARFIYAT").ToString.Trim
                        Dim DovFiyatBiriminde As Decimal = rw("SIPHARDOVFIYAT").ToString.Trim

                        ' Miktar2Hesap stays equal to the grid's second quantity unless the order
                        ' line has a positive quantity. In that case it is the order's second
                        ' quantity multiplied by the KabulOrani result, rounded to 6 places away
                        ' from zero: 12.5 times a ratio of 0.4 gives 5.000000. A zero order
                        ' quantity keeps the grid value.
                        Dim mKabulOrani As Decimal = KabulOrani(rw, Mik, Mik2)
                        Dim Miktar2Hesap As Decimal = Mik2

                        If DegerDecimal(rw("SIPHARMIKTAR")) > 0 Then
                            Miktar2Hesap = Math.Round(DegerDecimal(rw("SIPHARMIKTAR2")) * mKabulOrani, 6, MidpointRounding.AwayFromZero)
                        End If

                        ' When automatic unit conversion is enabled, the stock card's main unit is
                        ' read and compared with the grid unit. A missing main unit throws, and
                        ' that rolls back the entire save.
                        If ParamList.Depo.GOtomatikBirimDonusum = 1 Then
                            mCom.CommandText =
                                "SELECT STKBIRIM FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
                            mCom.Parameters.Clear()
                            mCom.Parameters.AddWithValue("@StkKod", mSiparisStkKod)

                            Dim mAnaBirim As String =
                                Convert.ToString(mCom.ExecuteScalar()).Trim
                            mCom.Parameters.Clear()

                            If mAnaBirim = "" Then
                                Throw New InvalidOperationException(
                                    "Stok kartının ana birimi bulunamadı: " & mSiparisStkKod)
                            End If

                            ' If the units differ and a second quantity exists, the two quantities
                            ' swap so that the waybill line is in the main unit. Each non-zero
                            ' price is rescaled so the line total is unchanged: Mik 10 at price 60
                            ' with Mik2 120 gives Miktar 120, Miktar2 10 and a price of 10*60/120
                            ' = 5, and 120*5 is still 600. When Mik2 is zero, nothing changes and
                            ' the grid unit is kept.
                            If mAnaBirim <> StkBrm Then
                                If Miktar2 <> 0 Then
                                    Miktar = Mik2
                                    Miktar2 = Mik
                                    If FiyatBiriminde <> 0 Then
                                        FiyatBiriminde = (Mik * FiyatBiriminde) / Miktar
                                    End If
                                    If DovFiyatBiriminde <> 0 Then
                                        DovFiyatBiriminde = (Mik * DovFiyatBiriminde) / Miktar
                                    End If
                                    StkBrm = mAnaBirim
                                End If
                            End If
                        End If

                        ' Waybill line. Quantity, unit and both prices come from the possibly
                        ' converted values above. Every amount column goes through KabulTutari
                        ' with the same ratio, while rates, codes, flags and the other quantities
                        ' are copied unchanged from the order line. The tracking number is kept in
                        ' IRSHARACIKLAMA2, and the depot is the grid's order depot.
                        Dim mHar As New ModelIrsaliyeGrup.IRSHAR

                        mHar.IRSHARCARKOD = CarKod
                        mHar.IRSHARSTKKOD = mSiparisStkKod
                        mHar.IRSHARSTKCINS = mSiparisStkCins
                        mHar.IRSHARMIKTAR = Miktar
                        mHar.IRSHARMUHKOD = MuhKod
                        mHar.IRSHARACIKLAMA = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARACIKLAMA").ToString
                        mHar.IRSHARACIKLAMA1 = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARACIKLAMA1").ToString
                        mHar.IRSHARPARTINO = mPartiNo
                        mHar.IRSHARSTKBRM = StkBrm
                        mHar.IRSHARMIKTAR2 = Miktar2
                        mHar.IRSHARMIKTAR3 = rw("SIPHARMIKTAR3").ToString.Trim
                        mHar.IRSHARMIKTAR4 = rw("SIPHARMIKTAR4").ToString.Trim
                        mHar.IRSHARMIKTAR5 = rw("SIPHARMIKTAR5").ToString.Trim
                        mHar.IRSHARFIYTIP = rw("SIPHARFIYTIP").ToString.Trim
                        mHar.IRSHARFIYAT = FiyatBiriminde.ToString.Trim
                        mHar.IRSHARTUTAR = KabulTutari(rw, "SIPHARTUTAR", mKabulOrani)
                        mHar.IRSHARDOVKOD = rw("SIPHARDOVKOD").ToString.Trim
                        mHar.IRSHARDOVTUR = rw("SIPHARDOVTUR").ToString.Trim
                        mHar.IRSHARDOVTUTAR = KabulTutari(rw, "SIPHARDOVTUTAR", mKabulOrani)
                        mHar.IRSHAROZKOD = rw("SIPHAROZKOD").ToString.Trim
                        mHar.IRSHARKDVYUZ = rw("SIPHARKDVYUZ").ToString.Trim
                        mHar.IRSHARISKYUZ1 = rw("SIPHARISKYUZ1").ToString.Trim
                        mHar.IRSHARISKYUZ2 = rw("SIPHARISKYUZ2").ToString.Trim
                        mHar.IRSHARISKYUZ3 = rw("SIPHARISKYUZ3").ToString.Trim
                        mHar.IRSHARISKYUZ4 = rw("SIPHARISKYUZ4").ToString.Trim
                        mHar.IRSHARISKYUZ5 = rw("SIPHARISKYUZ5").ToString.Trim
                        mHar.IRSHARISKYTUT1 = KabulTutari(rw, "SIPHARISKYTUT1", mKabulOrani)
                        mHar.IRSHARISKYTUT2 = KabulTutari(rw, "SIPHARISKYTUT2", mKabulOrani)
                        mHar.IRSHARISKYTUT3 = KabulTutari(rw, "SIPHARISKYTUT3", mKabulOrani)
                        mHar.IRSHARISKYTUT4 = KabulTutari(rw, "SIPHARISKYTUT4", mKabulOrani)
                        mHar.IRSHARISKYTUT5 = KabulTutari(rw, "SIPHARISKYTUT5", mKabulOrani)
                        mHar.IRSHARISKGTUT1 = KabulTutari(rw, "SIPHARISKGTUT1", mKabulOrani)
                        mHar.IRSHARISKGTUT2 = KabulTutari(rw, "SIPHARISKGTUT2", mKabulOrani)
                        mHar.IRSHARISKGTUT3 = KabulTutari(rw, "SIPHARISKGTUT3", mKabulOrani)
                        mHar.IRSHARISKGTUT4 = KabulTutari(rw, "SIPHARISKGTUT4", mKabulOrani)
                        mHar.IRSHARISKGTUT5 = KabulTutari(rw, "SIPHARISKGTUT5", mKabulOrani)
                        mHar.IRSHARDIGERIND = KabulTutari(rw, "SIPHARDIGERIND", mKabulOrani)
                        mHar.IRSHARTOPLAMIND = KabulTutari(rw, "SIPHARTOPLAMIND", mKabulOrani)
                        mHar.IRSHARKDVMATRAH = KabulTutari(rw, "SIPHARKDVMATRAH", mKabulOrani)
                        mHar.IRSHARKDVTUTAR = KabulTutari(rw, "SIPHARKDVTUTAR", mKabulOrani)
                        mHar.IRSHARTOPLAMTUT = KabulTutari(rw, "SIPHARTOPLAMTUT", mKabulOrani)
                        mHar.IRSHARACIKLAMA2 = rw("SIPHARTAKIPNO").ToString
                        mHar.IRSHARACIKLAMA3 = rw("SIPHARACIKLAMA3").ToString
                        mHar.IRSHARBARKOD = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARBARKOD").ToString.Trim
                        mHar.IRSHARMASMER = rw("SIPHARMASMER").ToString.Trim
                        mHar.IRSHARSERINO1 = rw("SIPHARSERINO1").ToString.Trim
                        mHar.IRSHARSERINO2 = rw("SIPHARSERINO2").ToString.Trim
                        mHar.IRSHARRB1 = CInt(rw("SIPHARRB1"))
                        mHar.IRSHARRB2 = CInt(rw("SIPHARRB2"))
                        mHar.IRSHARRB3 = CInt(rw("SIPHARRB3"))
                        mHar.IRSHARRB4 = CInt(rw("SIPHARRB4"))
                        mHar.IRSHARRB5 = CInt(rw("SIPHARRB5"))
                        mHar.IRSHARSATKOD = rw("SIPHARSATKOD").ToString.Trim
                        mHar.IRSHARODEMEKOD = rw("SIPHARODEMEKOD").ToString.Trim
                        mHar.IRSHARNETTUTAR = KabulTutari(rw, "SIPHARNETTUTAR", mKabulOrani)
                        mHar.IRSHARNETFIYAT = rw("SIPHARNETFIYAT").ToString.Trim
                        mHar.IRSHAROTVMATRAH = KabulTutari(rw, "SIPHAROTVMATRAH", mKabulOrani)
                        mHar.IRSHAROTVORAN = rw("SIPHAROTVORAN").ToString.Trim
                        mHar.IRSHAROTVFIYAT = rw("SIPHAROTVFIYAT").ToString.Trim
                        mHar.IRSHARTOPOTV = KabulTutari(rw, "SIPHARTOPOTV", mKabulOrani)
                        mHar.IRSHAROTVTUTAR = KabulTutari(rw, "SIPHAROTVTUTAR", mKabulOrani)
                        mHar.IRSHARDOVFIYAT = DovFiyatBiriminde.ToString.Trim
                        mHar.IRSHAREBTEN = rw("SIPHAREBTEN").ToString.Trim
                        mHar.IRSHAREBTYUK = rw("SIPHAREBTYUK").ToString.Trim
                        mHar.IRSHAREBTHCM = rw("SIPHAREBTHCM").ToString.Trim
                        mHar.IRSHAREBTAGR = rw("SIPHAREBTAGR").ToString.Trim
                        mHar.IRSHAREKCHAR1 = rw("SIPHAREKCHAR1").ToString.Trim
                        mHar.IRSHAREKCHAR2 = rw("SIPHAREKCHAR2").ToString.Trim
                        mHar.IRSHAREKINT1 = CInt(rw("SIPHAREKINT1"))
                        mHar.IRSHAREKINT2 = CInt(rw("SIPHAREKINT2"))
                        mHar.IRSHAREKTUT1 = KabulTutari(rw, "SIPHAREKTUT1", mKabulOrani)
                        mHar.IRSHAREKTUT2 = KabulTutari(rw, "SIPHAREKTUT2", mKabulOrani)
                        mHar.IRSHAREKMIK1 = rw("SIPHAREKMIK1").ToString.Trim
                        mHar.IRSHAREKMIK2 = rw("SIPHAREKMIK2").ToString.Trim
                        mHar.IRSHAREKDOVTUT1 = KabulTutari(rw, "SIPHAREKDOVTUT1", mKabulOrani)
                        mHar.IRSHAREKDOVTUT2 = KabulTutari(rw, "SIPHAREKDOVTUT2", mKabulOrani)
                        mHar.IRSHAREKORAN1 = rw("SIPHAREKORAN1").ToString.Trim
                        mHar.IRSHAREKORAN2 = rw("SIPHAREKORAN2").ToString.Trim
                        mHar.IRSHARDOVKUR = rw("SIPHARDOVKUR").ToString.Trim
                        mHar.IRSHAREFATFLAG = CInt(rw("SIPHAREFATFLAG"))
                        mHar.IRSHAROTVVERKOD = rw("SIPHAROTVVERKOD").ToString.Trim
                        mHar.IRSHAREKVERGI = rw("SIPHAREKVERGI").ToString.Trim
                        mHar.IRSHARDISTIP = CInt(rw("SIPHARDISTIP"))
                        mHar.IRSHARDISKOD = rw("SIPHARDISKOD").ToString.Trim
                        mHar.IRSHAROZDESKOD = rw("SIPHAROZDESKOD").ToString.Trim
                        mHar.IRSHARBENZERKOD = rw("SIPHARBENZERKOD").ToString.Trim
                        mHar.IRSHARKODTIP = 1
                        mHar.IRSHARDEPOKOD = mSiparisDepoKod
                        lstIrsHar.Add(mHar)

                        ' Order line for this delivery. Unlike the waybill line, it keeps the
                        ' order's own unit and unit prices, takes its quantity straight from the
                        ' grid and its second quantity from Miktar2Hesap. Its amount columns use
                        ' the same KabulTutari ratio as the waybill line.
                        Dim sHar As New ModelSiparisGrup.SIPHAR

                        sHar.SIPHARSTKKOD = mSiparisStkKod
                        sHar.SIPHARCARKOD = CarKod
                        sHar.SIPHARSTKCINS = mSiparisStkCins
                        sHar.SIPHARBARKOD = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARBARKOD").ToString.Trim
                        sHar.SIPHARPARTINO = mPartiNo
                        sHar.SIPHARMIKTAR = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARMIKTAR").ToString.Trim
                        sHar.SIPHARACIKLAMA = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARACIKLAMA").ToString
                        sHar.SIPHARACIKLAMA1 = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARACIKLAMA1").ToString
                        sHar.SIPHARSTKBRM = rw("SIPHARSTKBRM").ToString.Trim
                        sHar.SIPHARMIKTAR2 = Miktar2Hesap
                        sHar.SIPHARMIKTAR3 = rw("SIPHARMIKTAR3").ToString.Trim
                        sHar.SIPHARMIKTAR4 = rw("SIPHARMIKTAR4").ToString.Trim
                        sHar.SIPHARMIKTAR5 = rw("SIPHARMIKTAR5").ToString.Trim
                        sHar.SIPHARACIKLAMA3 = rw("SIPHARACIKLAMA3").ToString
                        sHar.SIPHARTAKIPNO = rw("SIPHARTAKIPNO").ToString
                        sHar.SIPHARFIYTIP = rw("SIPHARFIYTIP").ToString.Trim
                        sHar.SIPHARFIYAT = rw("SIPHARFIYAT").ToString.Trim
                        sHar.SIPHARTUTAR = KabulTutari(rw, "SIPHARTUTAR", mKabulOrani)
                        sHar.SIPHARDOVKOD = rw("SIPHARDOVKOD").ToString.Trim
                        sHar.SIPHARDOVTUR = rw("SIPHARDOVTUR").ToString.Trim
                        sHar.SIPHARDOVTUTAR = KabulTutari(rw, "SIPHARDOVTUTAR", mKabulOrani)
                        sHar.SIPHAROZKOD = rw("SIPHAROZKOD").ToString.Trim
                        sHar.SIPHARKDVYUZ = rw("SIPHARKDVYUZ").ToString.Trim
                        sHar.SIPHARISKYUZ1 = rw("SIPHARISKYUZ1").ToString.Trim
                        sHar.SIPHARISKYUZ2 = rw("SIPHARISKYUZ2").ToString.Trim
                        sHar.SIPHARISKYUZ3 = rw("SIPHARISKYUZ3").ToString.Trim
                        sHar.SIPHARISKYUZ4 = rw("SIPHARISKYUZ4").ToString.Trim
                        sHar.SIPHARISKYUZ5 = rw("SIPHARISKYUZ5").ToString.Trim
                        sHar.SIPHARISKYTUT1 = KabulTutari(rw, "SIPHARISKYTUT1", mKabulOrani)
                        sHar.SIPHARISKYTUT2 = KabulTutari(rw, "SIPHARISKYTUT2", mKabulOrani)
                        sHar.SIPHARISKYTUT3 = KabulTutari(rw, "SIPHARISKYTUT3", mKabulOrani)
                        sHar.SIPHARISKYTUT4 = KabulTutari(rw, "SIPHARISKYTUT4", mKabulOrani)
                        sHar.SIPHARISKYTUT5 = KabulTutari(rw, "SIPHARISKYTUT5", mKabulOrani)
                        sHar.SIPHARISKGTUT1 = KabulTutari(rw, "SIPHARISKGTUT1", mKabulOrani)
                        sHar.SIPHARISKGTUT2 = KabulTutari(rw, "SIPHARISKGTUT2", mKabulOrani)
                        sHar.SIPHARISKGTUT3 = KabulTutari(rw, "SIPHARISKGTUT3", mKabulOrani)
                        sHar.SIPHARISKGTUT4 = KabulTutari(rw, "SIPHARISKGTUT4", mKabulOrani)
                        sHar.SIPHARISKGTUT5 = KabulTutari(rw, "SIPHARISKGTUT5", mKabulOrani)
                        sHar.SIPHARDIGERIND = KabulTutari(rw, "SIPHARDIGERIND", mKabulOrani)
                        sHar.SIPHARTOPLAMIND = KabulTutari(rw, "SIPHARTOPLAMIND", mKabulOrani)
                        sHar.SIPHARKDVMATRAH = KabulTutari(rw, "SIPHARKDVMATRAH", mKabulOrani)
                        sHar.SIPHARKDVTUTAR = KabulTutari(rw, "SIPHARKDVTUTAR", mKabulOrani)
                        sHar.SIPHARTOPLAMTUT = KabulTutari(rw, "SIPHARTOPLAMTUT", mKabulOrani)
                        sHar.SIPHARMASMER = rw("SIPHARMASMER").ToString.Trim
                        sHar.SIPHARSERINO1 = rw("SIPHARSERINO1").ToString.Trim
                        sHar.SIPHARSERINO2 = rw("SIPHARSERINO2").ToString.Trim
                        sHar.SIPHARRB1 = CInt(rw("SIPHARRB1"))
                        sHar.SIPHARRB2 = CInt(rw("SIPHARRB2"))
                        sHar.SIPHARRB3 = CInt(rw("SIPHARRB3"))
                        sHar.SIPHARRB4 = CInt(rw("SIPHARRB4"))
                        sHar.SIPHARRB5 = CInt(rw("SIPHARRB5"))
                        sHar.SIPHARSATKOD = rw("SIPHARSATKOD").ToString.Trim
                        sHar.SIPHARODEMEKOD = rw("SIPHARODEMEKOD").ToString.Trim
                        sHar.SIPHARNETTUTAR = KabulTutari(rw, "SIPHARNETTUTAR", mKabulOrani)
                        sHar.SIPHARNETFIYAT = rw("SIPHARNETFIYAT").ToString.Trim
                        sHar.SIPHAROTVMATRAH = KabulTutari(rw, "SIPHAROTVMATRAH", mKabulOrani)
                        sHar.SIPHAROTVORAN = rw("SIPHAROTVORAN").ToString.Trim
                        sHar.SIPHAROTVFIYAT = rw("SIPHAROTVFIYAT").ToString.Trim
                        sHar.SIPHARTOPOTV = KabulTutari(rw, "SIPHARTOPOTV", mKabulOrani)
                        sHar.SIPHAROTVTUTAR = KabulTutari(rw, "SIPHAROTVTUTAR", mKabulOrani)
                        sHar.SIPHARDOVFIYAT = rw("SIPHARDOVFIYAT").ToString.Trim
                        sHar.SIPHAREBTEN = rw("SIPHAREBTEN").ToString.Trim
                        sHar.SIPHAREBTYUK = rw("SIPHAREBTYUK").ToString.Trim
                        sHar.SIPHAREBTHCM = rw("SIPHAREBTHCM").ToString.Trim
                        sHar.SIPHAREBTAGR = rw("SIPHAREBTAGR").ToString.Trim
                        sHar.SIPHAREKCHAR1 = rw("SIPHAREKCHAR1").ToString.Trim
                        sHar.SIPHAREKCHAR2 = rw("SIPHAREKCHAR2").ToString.Trim
                        sHar.SIPHAREKINT1 = CInt(rw("SIPHAREKINT1"))
                        sHar.SIPHAREKINT2 = CInt(rw("SIPHAREKINT2"))
                        sHar.SIPHAREKTUT1 = KabulTutari(rw, "SIPHAREKTUT1", mKabulOrani)
                        sHar.SIPHAREKTUT2 = KabulTutari(rw, "SIPHAREKTUT2", mKabulOrani)
                        sHar.SIPHAREKMIK1 = rw("SIPHAREKMIK1").ToString.Trim
                        sHar.SIPHAREKMIK2 = rw("SIPHAREKMIK2").ToString.Trim
                        sHar.SIPHAREKDOVTUT1 = KabulTutari(rw, "SIPHAREKDOVTUT1", mKabulOrani)
                        sHar.SIPHAREKDOVTUT2 = KabulTutari(rw, "SIPHAREKDOVTUT2", mKabulOrani)
                        sHar.SIPHAREKORAN1 = rw("SIPHAREKORAN1").ToString.Trim
                        sHar.SIPHAREKORAN2 = rw("SIPHAREKORAN2").ToString.Trim
                        sHar.SIPHARDOVKUR = rw("SIPHARDOVKUR").ToString.Trim
                        sHar.SIPHAREFATFLAG = CInt(rw("SIPHAREFATFLAG"))
                        sHar.SIPHAROTVVERKOD = rw("SIPHAROTVVERKOD").ToString.Trim
                        sHar.SIPHAREKVERGI = rw("SIPHAREKVERGI").ToString.Trim
                        sHar.SIPHARDISTIP = CInt(rw("SIPHARDISTIP"))
                        sHar.SIPHARDISKOD = rw("SIPHARDISKOD").ToString.Trim
                        sHar.SIPHAROZDESKOD = rw("SIPHAROZDESKOD").ToString.Trim
                        sHar.SIPHARBENZERKOD = rw("SIPHARBENZERKOD").ToString.Trim
                        sHar.SIPHARKODTIP = 1
                        sHar.SIPHARDEPOKOD = mSiparisDepoKod
                        lstSiparisHar.Add(sHar)

                        ' The tracking-number parameter set here serves three queries in a row:
                        ' the delivered sum, the ordered sum and the request lookup. It is cleared
                        ' only after the request table has been filled.
                        mCom.Parameters.Clear()
                        mCom.Parameters.AddWithValue("@TakipNo", rw("SIPHARTAKIPNO").ToString)
                        mCom.CommandText =
                            "SELECT SUM(SIPHARMIKTAR) AS SIPHARMIKTAR " & "FROM " & Islemler.SirketName & "..SIPHAR " &
                            "WHERE SIPHARAKFLAG='2' AND SIPHARGCFLAG='1' " & "AND SIPHARTAKIPNO=@TakipNo " &
                            "GROUP BY SIPHARTAKIPNO"

                        ' Delivered quantity so far for this tracking number: the sum of earlier
                        ' delivery lines plus this grid row's quantity. When no rows match, GROUP
                        ' BY yields no row, ExecuteScalar returns Nothing, and the sum converts to
                        ' 0.
                        Dim MiktarTeslim As Decimal = mCom.ExecuteScalar
                        MiktarTeslim += CDec(GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARMIKTAR").ToString.Trim)

                        mCom.CommandText =
                            "SELECT SUM(SIPHARMIKTAR) AS SIPHARMIKTAR " & "FROM " & Islemler.SirketName & "..SIPHAR " &
                            "WHERE SIPHARAKFLAG='1' AND SIPHARGCFLAG='1' " & "AND SIPHARTAKIPNO=@TakipNo " &
                            "GROUP BY SIPHARTAKIPNO"

                        ' Ordered total for the same tracking number, read the same way, so a
                        ' missing order sum also becomes 0.
                        Dim MiktarSiparis As Decimal = mCom.ExecuteScalar
                        mCom.CommandText = "SELECT TALID,TALMIKTAR FROM " & Islemler.SirketName & "..SATTALEP " &
                                           "WHERE TALTAKIPNO=@TakipNo"
                        Dim TalepText As New DataTable
                        Dim TalepA As New SqlDataAdapter(mCom)
                        TalepA.Fill(TalepText)
                        mCom.Parameters.Clear()
                        ' A purchase-request activity of type Kabul is recorded only when the
                        ' delivered total exactly equals the ordered total and a request with this
                        ' tracking number exists. With 100 ordered and 60 delivered earlier, a row
                        ' of 40 gives 100 and records the activity, while 30 or 50 does not. Only
                        ' the first request row's TALID is passed.
                        If MiktarTeslim = MiktarSiparis And TalepText.Rows.Count > 0 Then
                            Dim mSatinAlma As New ObredexCommon.Obredex.Satinalma.ISatinAlma(Islemler.KulKod, Islemler.KulAdi)
                            Dim Manage As New ObredexCommon.Obredex.Data.PrileZo.Manage.ManegeSatinalma(mCom, Islemler.MasterName, Islemler.KulKod, mSatinAlma)
                            Manage.GetAktiviteKayit(mCom, Islemler.SirketName, 0, 0, TalepText(0)("TALID"), "", "", "", rw("SIPHARTAKIPNO").ToString, ObredexCommon.Obredex.Enums.SatinAlmaTalepleri.Kabul)
                        End If

                        Dim IsEmriTakipNo As String = rw("SIPHARTAKIPNO").ToString
                        Dim IsEmriKalanMiktar As Integer = 0
                        Dim KabulDurumu As String = GridViewTeslimAlinan.GetRowCellValue(i, "KABULDURUMU").ToString
                        ' Work-order closing applies only when the production work-order module is
                        ' enabled. CInt rounds the open quantity to the nearest whole number, with
                        ' halves going to even, so an open 0.4 becomes 0 and is not closed. A
                        ' closing line is built only when that number is positive and KABULDURUMU
                        ' contains "Kabul", a case-sensitive match.
                        If Islemler.Config(0).MdlUretimIsEmri Then
                            IsEmriKalanMiktar = CInt(mUretim.AcikIsEmriMiktari(rw("SIPHARTAKIPNO").ToString))
                            If IsEmriKalanMiktar > 0 And KabulDurumu.Contains("Kabul") Then
                                ' Finds the first work-order line whose operation tracking number
                                ' matches and whose slip type is among the production slip types
                                ' in the master database. If no such line exists, IsEmriText(0)
                                ' throws and the whole save rolls back.
                                mCom.CommandText =
                                    "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TURTISHAR T1 WITH(NOLOCK) " &
                                    "LEFT JOIN " & Islemler.SirketName & "..TURTISFIS T2 WITH(NOLOCK) ON(T1.URTISHARFISID=T2.URTISID) " &
                                    "WHERE URTISHAROPRTAKIPNO=@TakipNo AND  T2.URTISTIPNO IN (" & "SELECT URTGENFTNO FROM " &
                                    Islemler.MasterName & "..TURTGENFISTIP WITH(NOLOCK) " & "WHERE URTGENFTTIP = '" &
                                    FisTip.Uretim & "')"
                                mCom.Parameters.Clear()
                                mCom.Parameters.AddWithValue("@TakipNo", IsEmriTakipNo)
                                Dim IsEmriText As New DataTable
                                Dim IsEmriA As New SqlDataAdapter(mCom)
                                IsEmriA.Fill(IsEmriText)
                                mCom.Parameters.Clear()
                                ' The closing line takes its quantity from the grid, its start
                                ' date and its operation, recipe, depot and order identifiers from
                                ' the line just found, and its end time from the current moment.
                                ' Its slip id is left at 0.
                                lstUretimHar.Add(New ModelUretimGrup.TURTISHAR With
                                {
                                    .URTISHARFISID = 0,
                                    .URTISHARTAR = CDate(txtTarih.EditValue),
                                    .URTISHARMIKTAR = GridViewTeslimAlinan.GetRowCellValue(i, "SIPHARMIKTAR").ToString.Trim,
                                    .URTISHARISTASYON = "",
                                    .URTISHARACIKLAMA = txtIrsaliye.Text.Trim & " Evrak Numaralı İrsaliye Tarafından Kapatılmıştır.",
                                    .URTISHARBASTAR = CDate(IsEmriText(0)("URTISHARTAR")),
                                    .URTISHARBITTAR = Now,
                                    .URTISHARRECKOD = IsEmriText(0)("URTISHARRECKOD"),
                                    .URTISHAREKSURE = "",
                                    .URTISHARSURE = "",
                                    .URTISHAROPERASYON = IsEmriText(0)("URTISHAROPERASYON"),
                                    .URTISHARSONRAKIOPR = IsEmriText(0)("URTISHARSONRAKIOPR"),
                                    .URTISHARSTKKOD = mSiparisStkKod,
                                    .URTISHARSTKCINS = mSiparisStkCins,
                                    .URTISHARSTKBRM = StkBrm,
                                    .URTISHAROPRID = IsEmriText(0)("URTISHAROPRID"),
                                    .URTISHARURTEMRID = IsEmriText(0)("URTISHARURTEMRID"),
                                    .URTISHARDEPOKOD = IsEmriText(0)("URTISHARDEPOKOD"),
                                    .URTISHARUSTRECKOD = IsEmriText(0)("URTISHARUSTRECKOD"),
                                    .URTISHAROPRTAKIPNO = IsEmriText(0)("URTISHAROPRTAKIPNO"),
                                    .URTISHARISEMRNO = IsEmriText(0)("URTISHARISEMRNO"),
                                    .URTISHARBASFLAG = 0,
                                    .URTISHAROPERATORKOD = Islemler.KulKod
                                })
                                IsEmriTakipNo = IsEmriText(0)("URTISHAROPRTAKIPNO")
                                ' From here on, this grid row's depot is the work order's depot,
                                ' so the acceptance line built below uses it instead of the order
                                ' depot.
                                mSiparisDepoKod = IsEmriText(0)("URTISHARDEPOKOD")
                            End If
                        End If

                        Dim mTakipNo As String = rw("SIPHARTAKIPNO").ToString
                        ' Acceptance line. The lot number goes into MALHARSERINO, the quantities
                        ' are the possibly converted Miktar and Miktar2, and the inspection fields
                        ' come from the grid row. MALHARKALMIKTAR is 0 whenever the work order
                        ' still had an open quantity, whatever KABULDURUMU says, and otherwise
                        ' equals Miktar.
                        lstMalHar.Add(New ModelStokGrup.TMALHAR_KABUL With
                        {
                            .MALFISID = 0,
                            .MALHARTAR = CDate(txtTarih.EditValue),
                            .MALHARSERINO = mPartiNo,
                            .MALHARTAKIPNO = mTakipNo,
                            .MALHARSTKKOD = mSiparisStkKod,
                            .MALHARSTKCINS = mSiparisStkCins,
                            .MALHARDEPOKOD = mSiparisDepoKod,
                            .MALHARMIKTAR = Miktar,
                            .MALHARMIKTAR2 = Miktar2,
                            .MALHARMIKTAR3 = rw("SIPHARMIKTAR3").ToString.Trim(),
                            .MALHARMIKTAR4 = rw("SIPHARMIKTAR4").ToString.Trim(),
                            .MALHARMIKTAR5 = rw("SIPHARMIKTAR5").ToString.Trim(),
                            .MALHARKALMIKTAR = If(IsEmriKalanMiktar > 0, 0, Miktar),
                            .MALHARPASLANMA = drTeslim("MALHARPASLANMA").ToString(),
                            .MALHARMARULLANMA = drTeslim("MALHARMARULLANMA").ToString(),
                            .MALHARDALGALANMA = drTeslim("MALHARDALGALANMA").ToString(),
                            .MALHARKOROZYON = drTeslim("MALHARKOROZYON").ToString(),
                            .MALHARDEFORMASYON = drTeslim("MALHARDEFORMASYON").ToString(),
                            .MALHARAMBALAJDURUMU = drTeslim("MALHARAMBALAJDURUMU").ToString(),
                            .MALHARBOYAKAPLAMA = drTeslim("MALHARBOYAKAPLAMA").ToString()
                        })

                    Next

                Next

                ' Collects the distinct positive VAT rates of the waybill lines, and the header
                ' rate below is set only when exactly one rate remains. Lines at 20, 20 and 10
                ' give {20, 10} and a header rate of 0. Lines at 20 and 0 give {20} and a header
                ' rate of 20.
                Dim kdvOranlari As New HashSet(Of Decimal)
                For Each rw As ModelIrsaliyeGrup.IRSHAR In lstIrsHar
                    If rw.IRSHARKDVYUZ > 0 Then
                        kdvOranlari.Add(rw.IRSHARKDVYUZ)
                    End If
                Next
                ' Waybill header. Every date field uses the receipt date, and each reference
                ' number falls back to 0 when its box is blank. The delivery address and the
                ' invoice address are both filled from the same address fields. The totals list is
                ' attached empty.
                mIrsaliye.IRSFISTAR = CDate(txtTarih.EditValue)
                mIrsaliye.IRSFISREFNO = If(txtRefNo.Text.Trim = "" Or txtRefNo.EditValue Is Nothing, 0, txtRefNo.EditValue)
                mIrsaliye.IRSFISTIPI = CInt(txtIrsfisTip.EditValue)
                mIrsaliye.IRSFISKAYNAK = 17
                mIrsaliye.IRSFISSTKREFNO = If(txtStkRefNo.Text.Trim = "" Or txtStkRefNo.EditValue Is Nothing, 0, txtStkRefNo.EditValue)
                mIrsaliye.IRSFISVERDAIRE = txtVerDaire.Text.Trim
                mIrsaliye.IRSFISVERHESNO = txtVerNo.Text.Trim
                mIrsaliye.IRSFISCARKOD = CarKod
                mIrsaliye.IRSFISCARUNVAN = txtCarUnvan.Text.Trim
                mIrsaliye.IRSFISEVRAKNO1 = txtIrsaliye.Text.Trim
                mIrsaliye.IRSFISHAZTAR = CDate(txtTarih.EditValue)
                mIrsaliye.IRSFISHAZKOD = CStr(txtTeslimAlan.EditValue)
                mIrsaliye.IRSFISADRES1 = txtAdres1.Text
                mIrsaliye.IRSFISADRES2 = txtAdres2.Text
                mIrsaliye.IRSFISADRES3 = txtAdres3.Text
                mIrsaliye.IRSFISULKE = txtUlke.Text.Trim
                mIrsaliye.IRSFISIL = txtIl.Text.Trim
                mIrsaliye.IRSFISILCE = txtIlce.Text.Trim
                mIrsaliye.IRSFISPOSTAKOD = txtPostaKodu.Text.Trim
                ' The waybill time is stored as an HH:mm string taken from the time editor.
                mIrsaliye.IRSFISSAAT = CDate(txtIrsSaat.EditValue).ToString("HH:mm")
                mIrsaliye.IRSFISADRESNO = If(txtAdresTip.EditValue Is Nothing Or txtAdresTip.Text = "", 0, txtAdresTip.EditValue)
                mIrsaliye.IRSFISGCFLAG = 1
                mIrsaliye.IRSFISISYKOD = Islemler.Ozellikler.IsyeriKodu
                mIrsaliye.IRSFISSEVNO = Islemler.KulSevNo
                mIrsaliye.IRSFISFATADRNO = If(txtAdresTip.EditValue Is Nothing Or txtAdresTip.Text = "", 0, txtAdresTip.EditValue)
                mIrsaliye.IRSFISFATADR1 = txtAdres1.Text.Trim
                mIrsaliye.IRSFISFATADR2 = txtAdres2.Text.Trim
                mIrsaliye.IRSFISFATADR3 = txtAdres3.Text.Trim
                mIrsaliye.IRSFISFATADRIL = txtIl.Text.Trim
                mIrsaliye.IRSFISFATADRILCE = txtIlce.Text.Trim
                mIrsaliye.IRSFISFATADRULKE = txtUlke.Text.Trim
                mIrsaliye.IRSFISDOVTAR = CDate(txtTarih.EditValue)
                mIrsaliye.IRSFISFATADRPOSTA = txtPostaKodu.Text.Trim
                mIrsaliye.IRSFISFATADRTELEFON = txtTelefon.Text.Trim
                mIrsaliye.IRSFISTESLIMEDEN = txtTeslimEden.Text.Trim
                mIrsaliye.IRSFISADRTARIH = CDate(txtTarih.EditValue)
                mIrsaliye.IRSFISARACPLAKA = txtPlaka.Text.Trim
                mIrsaliye.IRSFISEPOSTA = txtEposta.Text.Trim
                mIrsaliye.IRSFISGONDERIMSEKLI = 0
                mIrsaliye.IRSFISVERKIMTIP = 0
                mIrsaliye.IRSFISFATKONT = 1
                mIrsaliye.IRSFISOZKOD1 = txtOzKod1.Text.Trim
                mIrsaliye.IRSFISOZKOD2 = txtOzKod2.Text.Trim
                mIrsaliye.IRSFISOZKOD3 = txtOzKod3.Text.Trim
                mIrsaliye.IRSFISKDVORANI = If(kdvOranlari.Count = 1, kdvOranlari.First, 0)
                mIrsaliye.IRSHAREKET = lstIrsHar
                mIrsaliye.IRSTOPLAM = lstIrsToplam
                lstIrsaliye.Add(mIrsaliye)

                Dim mRefNo As Integer

                ' Creating the waybill returns its reference number and stock reference number.
                ' Both are written into the text boxes at once, because the order header below
                ' reads the waybill reference back from txtRefNo.
                Dim lstResultIrsaliye = mIrsaliyeMng.CreateIrsaliye(Islemler.SirketName, lstIrsaliye)
                mRefNo = lstResultIrsaliye(0).RefNo
                txtStkRefNo.Text = lstResultIrsaliye(0).StkRefNo
                txtRefNo.Text = mRefNo

                ' Delivery order header: type 2 with the waybill flag set and its own document
                ' number left empty. It carries the same party, address and special codes as the
                ' waybill.
                Dim mSiparis As New ModelSiparisGrup.SIPFIS

                mSiparis.SIPHAREKET = lstSiparisHar

                mSiparis.SIPFISTAR = CDate(txtTarih.EditValue)
                mSiparis.SIPFISREFNO = If(txtSipRefNo.Text.Trim = "" Or txtSipRefNo.EditValue Is Nothing, 0, txtSipRefNo.EditValue)
                mSiparis.SIPFISTIPI = 2
                mSiparis.SIPFISIRSFLAG = 1
                mSiparis.SIPFISIRSTAR = CDate(txtTarih.EditValue)
                ' Links the order to the waybill created above, through the number just placed in
                ' txtRefNo.
                mSiparis.SIPFISIRSREFNO = CInt(txtRefNo.Text.Trim())
                mSiparis.SIPFISKAYNAK = 17
                mSiparis.SIPFISVERDAIRE = txtVerDaire.Text.Trim
                mSiparis.SIPFISVERHESNO = txtVerNo.Text.Trim
                mSiparis.SIPFISCARKOD = CarKod
                mSiparis.SIPFISCARUNVAN = txtCarUnvan.Text.Trim
                mSiparis.SIPFISEVRAKNO1 = ""
                mSiparis.SIPFISHAZTAR = CDate(txtTarih.EditValue)
                mSiparis.SIPFISHAZKOD = CStr(txtTeslimAlan.EditValue)
                mSiparis.SIPFISKESINFLAG = 1
                mSiparis.SIPFISADRES1 = txtAdres1.Text
                mSiparis.SIPFISADRES2 = txtAdres2.Text
                mSiparis.SIPFISADRES3 = txtAdres3.Text
                mSiparis.SIPFISULKE = txtUlke.Text.Trim
                mSiparis.SIPFISOZKOD1 = txtOzKod1.Text.Trim
                mSiparis.SIPFISOZKOD2 = txtOzKod2.Text.Trim
                mSiparis.SIPFISOZKOD3 = txtOzKod3.Text.Trim
                mSiparis.SIPFISIL = txtIl.Text.Trim
                mSiparis.SIPFISILCE = txtIlce.Text.Trim
                mSiparis.SIPFISPOSTAKOD = txtPostaKodu.Text.Trim
                mSiparis.SIPFISADRESNO = If(txtAdresTip.EditValue Is Nothing Or txtAdresTip.Text = "", 0, txtAdresTip.EditValue)
                mSiparis.SIPFISGCFLAG = 1
                mSiparis.SIPFISISYKOD = Islemler.Ozellikler.IsyeriKodu
                mSiparis.SIPFISSEVNO = Islemler.KulSevNo
                mSiparis.SIPFISADRSEVKTELEFON = txtTelefon.Text.Trim
                mSiparis.SIPFISTESLIMEDEN = txtTeslimEden.Text.Trim
                mSiparis.SIPFISARACPLAKA = txtPlaka.Text.Trim
                lstSiparis.Add(mSiparis)
                Dim mSiparisRef As Integer
                ' The new order reference is written to txtSipRefNo before commit. If a later step
                ' fails, the inner Catch restores the previous value.
                Dim mResultSiparis = mSiparisMng.CreateSiparis(lstSiparis)
                mSiparisRef = mResultSiparis(0).RefNo
                txtSipRefNo.Text = mSiparisRef

                ' A work-order closing slip is created only when at least one closing line was
                ' built. Its type number comes from the production part of the slip-type
                ' parameters for the configured work-order closing type. The waybill number goes
                ' into URTISNO2 and into the description.
                Dim UretimResult As New List(Of ManageUretim.IResultUretim)
                If lstUretimHar.Count > 0 Then
                    Dim mManageFisTip As New ManageFisTip(mCom, ParamList.Uretim.KIsEmriKapamaFisTipi, Moduller.Uretim, Islemler.MasterName, Islemler.SirketName)
                    Dim mFisTip As MdlFisTip.UretimGenel = mManageFisTip.ParamFisTip().UretimGenel
                    Dim mSeriFisTip As MdlFisTip.Uretim = mManageFisTip.ParamFisTip().Uretim
                    lstUretim.Add(New ModelUretimGrup.TURTISFIS With
                    {
                        .URTISID = 0,
                        .URTISTAR = CDate(txtTarih.EditValue),
                        .URTISNO = "",
                        .URTISNO2 = txtIrsaliye.Text.Trim,
                        .URTISACIKLAMA = txtIrsaliye.Text.Trim & " Evrak Numaralı İrsaliye Tarafından Kapatılmıştır ...",
                        .URTISOZKOD1 = "",
                        .URTISOZKOD2 = "",
                        .URTISOZKOD3 = "",
                        .URTISILKKULKOD = Islemler.KulKod,
                        .URTISSONKULKOD = Islemler.KulKod,
                        .URTISILKTAR = Now,
                        .URTISSONTAR = Now,
                        .URTISTIPNO = mSeriFisTip.URTFTNO,
                        .STOKTUKETIMIKAPALI = False,
                        .ISHAREKET = lstUretimHar
                    })
                    UretimResult = mUretim.IsEmriKapama(lstUretim)
                End If
                ' A numeric txtMalKabulFisNo means an existing acceptance slip is rewritten, and a
                ' blank box means a new slip is created. Non-blank text that is not a number makes
                ' CInt throw, which rolls back the save. MALFISIRSNO holds the new waybill
                ' reference as text.
                lstMalFis.Add(New ModelStokGrup.TMALFIS_KABUL With
                {
                    .MALFISID = If(String.IsNullOrWhiteSpace(txtMalKabulFisNo.Text), 0, CInt(txtMalKabulFisNo.Text)),
                    .MALFISTAR = CDate(txtTarih.EditValue),
                    .MALFISIRSTAR = CDate(txtTarih.EditValue),
                    .MALFISIRSNO = CStr(mRefNo),
                    .MALFISCARKOD = CarKod,
                    .MALFISCARUNVAN = txtCarUnvan.Text.Trim(),
                    .MALFISTSLMEDEN = txtTeslimEden.Text.Trim(),
                    .MALFISTSLMALAN = CStr(txtTeslimAlan.EditValue),
                    .MALFISACIKLAMA1 = "",
                    .MALFISACIKLAMA2 = "",
                    .MALFISACIKLAMA3 = "",
                    .MALFISOZKOD1 = "",
                    .MALFISOZKOD2 = "",
                    .MALFISOZKOD3 = "",
                    .MALFISILKTAR = Now,
                    .MALFISSONTAR = Now,
                    .MALFISILKKULKOD = Islemler.KulKod,
                    .MALFISSONKULKOD = Islemler.KulKod,
                    .MALHAREKET = lstMalHar
                })

                Dim mMalKabul As ModelStokGrup.TMALFIS_KABUL =
                    lstMalFis(0)

                Dim islemFisId As Integer =
                    mMalKabul.MALFISID

                ' New-slip path. CreateMalKabul receives the header with its lines, and a missing
                ' result or a non-positive reference number counts as a failure, so the
                ' transaction is not committed.
                If islemFisId = 0 Then

                    Dim lstResultMal =
                        MngStok.CreateMalKabul(lstMalFis)

                    If lstResultMal Is Nothing OrElse
                       lstResultMal.Count = 0 OrElse
                       lstResultMal(0).RefNo <= 0 Then

                        Throw New InvalidOperationException(
                            "Mal kabul fiş numarası alınamadı.")
                    End If

                    islemFisId =
                        lstResultMal(0).RefNo

                Else

                    ' Önce fiş başlığı güncelleniyor
                    Using komMalKabulGuncelle As New SqlCommand(
                        "UPDATE " & Islemler.SirketName & "..TMALFIS_KABUL " &
                        "SET MALFISTAR=@Tarih,MALFISIRSTAR=@Tarih,MALFISIRSNO=@IrsNo," &
                        "MALFISCARKOD=@CarKod,MALFISCARUNVAN=@CarUnvan," &
                        "MALFISTSLMEDEN=@TeslimEden,MALFISTSLMALAN=@TeslimAlan," &
                        "MALFISSONTAR=@SonTarih,MALFISSONKULKOD=@KulKod " &
                        "WHERE MALFISID=@FisId",
                        Baglan, tran)

                        ' The update command is created on Baglan with tran, because ADO.NET
                        ' refuses commands on a connection that has a pending local transaction
                        ' unless that transaction is supplied. One @Tarih parameter fills both the
                        ' slip date and the waybill date.
                        komMalKabulGuncelle.Parameters.AddWithValue("@Tarih",
                                                    mMalKabul.MALFISTAR)
                        komMalKabulGuncelle.Parameters.AddWithValue("@IrsNo",
                                                    mMalKabul.MALFISIRSNO)
                        komMalKabulGuncelle.Parameters.AddWithValue("@CarKod",
                                                    mMalKabul.MALFISCARKOD)
                        komMalKabulGuncelle.Parameters.AddWithValue("@CarUnvan",
                                                    mMalKabul.MALFISCARUNVAN)
                        komMalKabulGuncelle.Parameters.AddWithValue("@TeslimEden",
                                                    mMalKabul.MALFISTSLMEDEN)
                        komMalKabulGuncelle.Parameters.AddWithValue("@TeslimAlan",
                                                    mMalKabul.MALFISTSLMALAN)
                        komMalKabulGuncelle.Parameters.AddWithValue("@SonTarih",
                                                    mMalKabul.MALFISSONTAR)
                        komMalKabulGuncelle.Parameters.AddWithValue("@KulKod",
                                                    mMalKabul.MALFISSONKULKOD)
                        komMalKabulGuncelle.Parameters.Add(
                            "@FisId",
                            SqlDbType.Int).Value =
                            islemFisId

                        ' Exactly one row must be updated. Zero rows means the slip number on the
                        ' form no longer exists, so the save is aborted and rolled back.
                        If Not komMalKabulGuncelle.ExecuteNonQuery() = 1 Then
                            Throw New InvalidOperationException(
                                "Güncellenecek mal kabul fişi bulunamadı.")
                        End If

                        ' Eski hareketler siliniyor
                        komMalKabulGuncelle.CommandText =
                            "DELETE FROM " & Islemler.SirketName &
                            "..TMALHAR_KABUL WHERE MALFISID=@FisId"

                        ' The same command, with @FisId still attached, deletes every existing
                        ' line of the slip so the lines just built can replace them. The DELETE
                        ' does not use the other parameters.
                        komMalKabulGuncelle.ExecuteNonQuery()
                    End Using

                    ' Yeni hareketler ekleniyor
                    For Each mHar In lstMalHar
                        ' Each new line receives the existing slip id before CreateMalKabulHar
                        ' inserts it.
                        mHar.MALFISID = islemFisId
                        MngStok.CreateMalKabulHar(mHar)
                    Next

                End If

                ' Kayıt kontrolü
                Using komKontrol As New SqlCommand(
                    "SELECT COUNT(*) FROM " & Islemler.SirketName &
                    "..TMALHAR_KABUL WHERE MALFISID=@FisId",
                    Baglan, tran)

                    ' Both the new-slip and update paths end with this check: the number of stored
                    ' lines must equal the number built. Three grid rows that each matched an
                    ' order line must leave exactly three lines, or the transaction is not
                    ' committed.
                    komKontrol.Parameters.Add(
                        "@FisId",
                        SqlDbType.Int).Value =
                        islemFisId

                    Dim kayitSayisi As Integer =
                        CInt(komKontrol.ExecuteScalar())

                    If Not kayitSayisi = lstMalHar.Count Then
                        Throw New InvalidOperationException(
                            "Mal kabul hareketleri eksiksiz kaydedilemedi.")
                    End If
                End Using

                ' The commit happens only after every document has been created and the line count
                ' has been verified, so nothing written before this point is permanent until here.
                tran.Commit()

                ' The slip number is shown only after commit, so a failed save never leaves an
                ' uncommitted number in the box.
                txtMalKabulFisNo.Text =
                    islemFisId.ToString()

                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Getir()

                Msg.Mesaj(Msg.Saved, False)
                Bekle = False

            Catch ex As Exception
                Try
                    ' Rollback sits in its own empty Try because it can throw, for example when
                    ' the connection is already broken. The original exception is still the one
                    ' shown below.
                    tran.Rollback()
                Catch
                End Try
                txtRefNo.Text = mEskiRefNolar(0)
                txtStkRefNo.Text = mEskiRefNolar(1)
                txtSipRefNo.Text = mEskiRefNolar(2)

                ' The connection is closed before the error dialog, so the form does not hold an
                ' open connection while the user reads the message.
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If

                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            ' Reached for failures outside the transaction, such as opening the connection or
            ' running the duplicate waybill query.
            Msg.Hata(ex)
        Finally
            ' Runs on every exit, including the validation Return and Exit Sub paths, so a
            ' rejected or failed save never leaves the button locked.
            KayitSuruyor = False
        End Try

    End Sub
End Class
