' Receives goods against pending order lines. A row is chosen in the pending-order grid by
' double-click or by a barcode or QR scan, and TakipGetir loads that line's stock, units, next
' depot, accounting code, conversion ratios and dimensions into the entry tab. The three status
' buttons write StatusEdit, and its change handler colours the editor and picks the depot code.
' Yeni clears the entry, optionally keeping the plate-session fields. IsCalculatingMiktar is
' raised while quantity editors are filled in bulk, and the shared connection Baglan is opened and
' closed within each call.
Imports DevExpress.Utils
Imports ObredexCommon

Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Matches the trimmed text exactly against the three status captions and sets a fill colour
    ''' and depot code for each. Any other text, including the empty text Yeni writes, falls to the
    ''' white/black branch and clears txtDepo.
    ''' </summary>
    Private Sub StatusEdit_EditValueChanged(sender As Object, e As EventArgs) Handles StatusEdit.EditValueChanged
        Try
            If StatusEdit.Text.Trim = "Kabul" Then

                StatusEdit.Properties.Appearance.BackColor = Color.FromArgb(46, 125, 74)
                StatusEdit.Properties.Appearance.ForeColor = Color.White
                ' The Use* options must be on, otherwise the editor keeps its default colours and
                ' ignores BackColor and ForeColor.
                StatusEdit.Properties.Appearance.Options.UseBackColor = True
                StatusEdit.Properties.Appearance.Options.UseForeColor = True
                txtDepo.Text = Obredex.Params.ParamList.Depo.KKabulDepoKodu

            ElseIf StatusEdit.Text.Trim = "Ret" Then


                StatusEdit.Properties.Appearance.BackColor = Color.FromArgb(190, 38, 57)
                StatusEdit.Properties.Appearance.ForeColor = Color.White
                StatusEdit.Properties.Appearance.Options.UseBackColor = True
                StatusEdit.Properties.Appearance.Options.UseForeColor = True
                txtDepo.Text = Obredex.Params.ParamList.Depo.KRedDepoKodu

            ElseIf StatusEdit.Text.Trim = "Şartlı Kabul" Then


                StatusEdit.Properties.Appearance.BackColor = Color.FromArgb(194, 111, 0)
                StatusEdit.Properties.Appearance.ForeColor = Color.White
                StatusEdit.Properties.Appearance.Options.UseBackColor = True
                StatusEdit.Properties.Appearance.Options.UseForeColor = True
                txtDepo.Text = Obredex.Params.ParamList.Depo.KSartliKabulDepoKodu

            Else


                StatusEdit.Properties.Appearance.BackColor = Color.White
                StatusEdit.Properties.Appearance.ForeColor = Color.Black
                StatusEdit.Properties.Appearance.Options.UseBackColor = True
                StatusEdit.Properties.Appearance.Options.UseForeColor = True
                txtDepo.Text = ""

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only while Bekle is True is the user asked. Only an OK answer lets the form close; any other
    ''' answer cancels the close.
    ''' </summary>
    Private Sub FrmMalKabul_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then e.Cancel = False Else e.Cancel = True

            Else e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all three buttons, and sender tells which button was pressed.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click, SimpleButton5.Click, SimpleButton6.Click
        Try
            ' The status comes from the button caption, so the three captions must match the texts
            ' handled in StatusEdit_EditValueChanged.
            StatusEdit.Text = TryCast(sender, DevExpress.XtraEditors.SimpleButton).Text.Trim
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Close raises FormClosing, so the Bekle confirmation still applies here.
            Close()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The order line is read through the focused grid row's SIPHARTAKIPNO, so callers must focus
    ''' the wanted row before calling, as the barcode handler does.
    ''' </summary>
    Public Sub TakipGetir(TakipNo As String)
        Try
            ' Closing first lets every call start on a freshly opened connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Komut As New SqlClient.SqlCommand
            Komut.Connection = Baglan
            Dim ManageUrt As New Obredex.Data.Eta.Manage.ManageUretim(Komut, Islemler.MasterName, Islemler.KulKod, Islemler.SirketName)
            ' Cikislar totals the quantity already issued per tracking number and stock code.
            ' OUTER APPLY takes the newest request line (highest TALHARFISID) for the same stock
            ' that still has an open quantity, and its TALHARONDEPO becomes SONRAKIDEPO when the
            ' production line has no depot. For example, a request of 10 with 10 issued is
            ' skipped, while one with 4 issued (6 open) qualifies. The LEFT JOINs keep the order
            ' line even without a stock card or production row.
            Komut.CommandText = "
WITH Cikislar AS (
    SELECT 
        TALCIKISTAKIPNO,
        TALCIKISSTKKOD,
        SUM(TALCIKISMIKTAR) AS ToplamCikisMiktar
    FROM " & Islemler.SirketName & "..TDEPTALCIKIS WITH(NOLOCK)
    GROUP BY TALCIKISTAKIPNO, TALCIKISSTKKOD
)

SELECT 
    SIPHAR.*,
    STKKART.*,
    TURTISHAR.*,
    TURTROTA.*,
    ISNULL(TURTISHAR.URTISHARDEPOKOD, Talep.TALHARONDEPO) AS SONRAKIDEPO
FROM " & Islemler.SirketName & "..SIPHAR WITH(NOLOCK)
LEFT JOIN " & Islemler.SirketName & "..STKKART WITH(NOLOCK) 
    ON STKKART.STKKOD = SIPHAR.SIPHARSTKKOD
LEFT JOIN " & Islemler.SirketName & "..TURTISHAR WITH(NOLOCK) 
    ON TURTISHAR.URTISHAROPRTAKIPNO = SIPHAR.SIPHARTAKIPNO
LEFT JOIN " & Islemler.SirketName & "..TURTROTA WITH(NOLOCK) 
    ON TURTROTA.URTROTAKOD = TURTISHAR.URTISHAROPERASYON
OUTER APPLY (
    SELECT TOP 1 T.TALHARONDEPO
    FROM " & Islemler.SirketName & "..TDEPTALHAR T WITH(NOLOCK)
    LEFT JOIN Cikislar C 
        ON C.TALCIKISTAKIPNO = T.TALHARTAKIPNO 
       AND C.TALCIKISSTKKOD = T.TALHARSTKKOD
    WHERE 
         T.TALHARSTKKOD = SIPHAR.SIPHARSTKKOD
        AND (T.TALHARSTKMIKTAR - ISNULL(C.ToplamCikisMiktar, 0)) > 0
    ORDER BY T.TALHARFISID DESC -- en güncel depo gelsin
) Talep 
WHERE SIPHARTAKIPNO=@SiparisTakipNo"
            Komut.Parameters.AddWithValue("@SiparisTakipNo", GridViewBekleyenSiparis.GetFocusedRowCellValue("SIPHARTAKIPNO").ToString.Trim)
            Dim DrSiparis = Komut.ExecuteReader
            ' Only the first returned row is used. If nothing is found, the form is left unchanged
            ' and the connection is closed after the If.
            If DrSiparis.Read Then
                txtStkKod.Text = DrSiparis!SIPHARSTKKOD.ToString.Trim
                txtStkCinsi.Text = DrSiparis!SIPHARSTKCINS.ToString
                txtStkBirim.Text = DrSiparis!SIPHARSTKBRM.ToString
                txtTakipNo.Text = DrSiparis!SIPHARTAKIPNO.ToString
                txtRafKodu.Text = DrSiparis!STKRAFKODU.ToString.Trim
                txtSonrakiDepo.Text = DrSiparis!SONRAKIDEPO.ToString.Trim
                txtmuhasebekodu.Text = DrSiparis!URTROTAMUHKOD.ToString.Trim
                DonusumOranlariniYukle(DrSiparis)
                ' These two calls read txtBirim2, so they run after DonusumOranlariniYukle.
                ' Second-unit fields are enabled only when txtBirim2 is not blank.
                GelenMiktarBasliklariniGuncelle(txtStkBirim.Text, txtBirim2.Text)
                IkinciBirimAlanlariniGuncelle(txtBirim2.Text.Trim <> "")

                ' Stays raised while the quantity editors are written. It is lowered before
                ' KabulMiktarlariniHazirla, on the early exit, and in the Catch.
                IsCalculatingMiktar = True
                txtKalMiktar.EditValue = CDec(GridViewBekleyenSiparis.GetFocusedRowCellValue("SIPHARKALMIKTAR").ToString)
                SiparisMiktar2 = DegerDecimal(GridViewBekleyenSiparis.GetFocusedRowCellValue("SIPHARKALMIKTAR2"))
                ' Falls back to the full ordered SIPHARMIKTAR2 when the remaining second quantity
                ' is zero or negative.
                If SiparisMiktar2 <= 0 Then
                    SiparisMiktar2 = DegerDecimal(GridViewBekleyenSiparis.GetFocusedRowCellValue("SIPHARMIKTAR2"))
                End If

                ' Refuses the line when the plate/kg check holds, the order has a plate count,
                ' this order is not the active plate session, and the plates already received
                ' reach that count. For example, with an order of 5 plates, 5 received is refused
                ' and 4 continues. The reader and connection are closed first, and Yeni(True) also
                ' clears the plate session.
                If PlakaKgAdKontrolu() AndAlso SiparisMiktar2 > 0 AndAlso (Not PlakaOturumuAktif OrElse PlakaOturumTakipNo <> txtTakipNo.Text.Trim) AndAlso TeslimAlinanPlakaAdedi(txtTakipNo.Text) >= SiparisMiktar2 Then
                    DrSiparis.Close()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    IsCalculatingMiktar = False
                    Yeni(True)
                    Msg.Mesaj("Yetersiz miktar. Bu siparişin plaka adedi teslim alınan satırlarda tamamlanmış.", True)
                    Exit Sub
                End If

                ' Resumes an active session for the same order. The received kg is the remaining
                ' session kg, one plate is entered if any plates remain, and the kg quantity is
                ' the unit weight of one plate.
                If PlakaOturumuAktif AndAlso PlakaOturumTakipNo = txtTakipNo.Text.Trim Then
                    PlakaOturumuBirimKgHazirla()
                    txtGelenMiktar.EditValue = PlakaOturumKalanKg
                    txtKalMiktar2.EditValue = SiparisMiktar2
                    txtGelenMiktar2.EditValue = PlakaOturumKalanAdet
                    txtMiktar2.EditValue = If(PlakaOturumKalanAdet > 0, 1D, 0D)
                    txtmiktar.EditValue = GelenBirimKg
                Else
                    ' Without a matching session, the whole remaining quantity is proposed.
                    txtGelenMiktar.EditValue = CDec(txtKalMiktar.EditValue)

                    If SiparisAlternatifBirimde Then
                        ' A zero ratio is treated as 1 to avoid dividing by zero. For example, a
                        ' remaining 100 with Carpan 20 and Bolen 1 gives 100 * 1 / 20 = 5 in the
                        ' second unit.
                        Dim Carpan As Decimal = If(DonusumCarpan = 0, 1D, DonusumCarpan)
                        Dim Bolen As Decimal = If(DonusumBolen = 0, 1D, DonusumBolen)
                        SiparisMiktar2 = (DegerDecimal(txtKalMiktar.EditValue) * Bolen) / Carpan
                    End If
                    txtKalMiktar2.EditValue = SiparisMiktar2
                    txtGelenMiktar2.EditValue = SiparisMiktar2
                    txtmiktar.EditValue = CDec(txtGelenMiktar.EditValue)
                    txtMiktar2.EditValue = SiparisMiktar2
                    ' Any plate session left from another order is discarded here, so it cannot be
                    ' resumed for this line.
                    GelenBirimKg = 0D
                    PlakaOturumuAktif = False
                    PlakaOturumTakipNo = ""
                    PlakaOturumKalanKg = 0D
                    PlakaOturumKalanAdet = 0D
                    PlakaOturumBirimKg = 0D
                End If
                IsCalculatingMiktar = False
                KabulMiktarlariniHazirla()
                MiktarKilidiniGuncelle(False)


                ' The dimensions are read before DrSiparis is closed, because OkuyucuAlan needs
                ' the open reader.
                txtEnNormal.EditValue = BoyutsalEditDegeri(OkuyucuAlan(DrSiparis, "SIPHAREBTEN"))
                txtBoyNormal.EditValue = BoyutsalEditDegeri(OkuyucuAlan(DrSiparis, "SIPHAREBTBOY"))
                txtKalinlikNormal.EditValue = BoyutsalEditDegeri(OkuyucuAlan(DrSiparis, "SIPHAREBTYUK"))

                ' The reader must be closed before ManageUrt runs its query, because ManageUrt was
                ' built on the same command and connection, and a SqlConnection cannot run a
                ' second command while a reader is open on it.
                DrSiparis.Close()
                ' chkIsEmri is ticked only when the work-order module is enabled in the first
                ' Config entry and the order has an open work-order quantity above zero.
                If Islemler.Config(0).MdlUretimIsEmri = True Then
                    Dim AcikIsEmirMiktari As Integer = Convert.ToInt32(ManageUrt.AcikIsEmriMiktari(txtTakipNo.Text))
                    If AcikIsEmirMiktari > 0 Then chkIsEmri.Checked = True Else chkIsEmri.Checked = False

                Else
                    chkIsEmri.Checked = False
                End If


                PartiNoAlaniniGuncelle()

            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' Resets the flag as well, so a failed load does not leave later quantity edits
            ' suppressed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            IsCalculatingMiktar = False
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A handle below zero means no data row is focused, so nothing is loaded.
            If GridViewBekleyenSiparis.FocusedRowHandle >= 0 Then
                TakipGetir(GridViewBekleyenSiparis.GetFocusedRowCellValue("SIPHARTAKIPNO").ToString)
                XtraTabControl1.SelectedTabPage = pageGiris
                txtmiktar.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBarKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQrKod.KeyDown, txtBarKod.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The code is resolved through the STKBARKOD barcode table first, then STKDETAY,
                ' and finally the scanned text itself is used as the stock code.
                If txtBarKod.Text.Trim <> "" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Komut As New SqlClient.SqlCommand
                    Komut.Connection = Baglan
                    Komut.Parameters.AddWithValue("@BarKod", txtBarKod.Text.Trim)
                    Komut.CommandText = "select top 1 * from STKBARKOD WITH(NOLOCK) WHERE STKBARKOD=@BarKod"
                    Dim Dr = Komut.ExecuteReader
                    Dim Sonuc As String = ""
                    Dim StkBarKod As String = ""
                    If Dr.Read Then
                        StkBarKod = Dr!STKBARKOD.ToString.Trim
                        Sonuc = Dr!STKBARSTKKOD.ToString.Trim
                        Dr.Close()
                    Else
                        Dr.Close()
                        Komut.CommandText = "select top 1 * from STKDETAY WITH(NOLOCK) WHERE STKDETBKOD=@BarKod"
                        Dr = Komut.ExecuteReader
                        If Dr.Read Then
                            Sonuc = Dr!STKDETSKOD.ToString.Trim
                            Dr.Close()
                        Else
                            Dr.Close()
                            Sonuc = txtBarKod.Text.Trim
                        End If
                    End If

                    ' The connection is closed before TakipGetir, which opens it again itself.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()

                    If Sonuc <> "" Then
                        ' Picks the first grid row in view order whose stock code matches and
                        ' whose remaining quantity is positive, then focuses it, because
                        ' TakipGetir reads the focused row. When no row matches, nothing happens
                        ' and the scanned text stays in the box.
                        For i As Integer = 0 To GridViewBekleyenSiparis.DataRowCount - 1
                            Dim StkKod As String = GridViewBekleyenSiparis.GetRowCellValue(i, "SIPHARSTKKOD").ToString.Trim
                            Dim KalMiktar As Decimal = CDec(GridViewBekleyenSiparis.GetRowCellValue(i, "SIPHARKALMIKTAR").ToString.Trim)
                            If StkKod = Sonuc And KalMiktar > 0 Then
                                Dim SipTakipNo As String = GridViewBekleyenSiparis.GetRowCellValue(i, "SIPHARTAKIPNO").ToString.Trim
                                txtBarKod.Text = ""
                                GridViewBekleyenSiparis.FocusedRowHandle = i
                                TakipGetir(SipTakipNo)
                                Exit Sub
                            End If
                        Next
                    Else
                        ' Reached only when the resolved code is blank.
                        Msg.Mesaj("Stok Tabloda Bulunamadı ...", True)
                    End If
                End If

            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With plakaOturumunuTemizle False, GelenBirimKg, SiparisMiktar2 and the plate-session fields
    ''' survive, so a later TakipGetir for the same order can resume that session.
    ''' </summary>
    Public Sub Yeni(Optional plakaOturumunuTemizle As Boolean = True)
        ' The caller's flag value is saved and restored in Finally, so a call made while
        ' quantities are being calculated does not switch the flag off early.
        Dim eskiHesaplamaDurumu As Boolean = IsCalculatingMiktar
        Try
            IsCalculatingMiktar = True
            txtmiktar.EditValue = 0D
            txtGelenMiktar.EditValue = 0D
            txtGelenMiktar2.EditValue = 0D
            txtMiktar2.EditValue = 0D
            chkIsEmri.Checked = False
            txtpartino.Text = ""
            txtpartino.ReadOnly = False
            txtSertifikaNo.Text = ""
            txtaciklama.Text = ""
            txtTakipNo.Text = ""
            txtStkKod.Text = ""
            txtStkCinsi.Text = ""
            txtStkBirim.Text = ""
            txtBirim2.Text = ""
            txtKalMiktar.EditValue = 0D
            txtKalMiktar2.EditValue = 0D
            txtCarpan.EditValue = 0D
            ' Writing an empty status runs the default branch of the status handler, which resets
            ' the colours and clears txtDepo.
            StatusEdit.Text = ""
            GelenMiktarBasliklariniGuncelle("", "")
            DonusumCarpan = 0D
            DonusumBolen = 0D
            SiparisAlternatifBirimde = False
            If plakaOturumunuTemizle = True Then
                GelenBirimKg = 0D
                SiparisMiktar2 = 0D
                PlakaOturumuAktif = False
                PlakaOturumTakipNo = ""
                PlakaOturumKalanKg = 0D
                PlakaOturumKalanAdet = 0D
                PlakaOturumBirimKg = 0D
            End If
            txtmiktar.Properties.ReadOnly = False
            ' Second-unit editors start disabled and read-only until a loaded line enables them.
            txtKalMiktar2.Enabled = False
            txtKalMiktar2.Properties.ReadOnly = True
            txtGelenMiktar2.Enabled = False
            txtGelenMiktar2.Properties.ReadOnly = True
            chkpaslanma.EditValue = 0
            chkambalaj.EditValue = 0
            chkboya.EditValue = 0
            chkKorozyon.EditValue = 0
            chkDeformasyon.EditValue = 0
            chkAmbalajDurumu.SelectedIndex = 0
            chkBoyaKaplama.SelectedIndex = 0

            txtKalinlikNormal.EditValue = 0D
            txtKalinlikOlculen1.EditValue = 0D
            txtKalinlikOlculen2.EditValue = 0D
            txtEnNormal.EditValue = 0D
            txtEnOlculen1.EditValue = 0D
            txtEnOlculen2.EditValue = 0D
            txtBoyNormal.EditValue = 0D
            txtBoyOlculen1.EditValue = 0D
            txtBoyOlculen2.EditValue = 0D

            ' The receipt date restarts at the current time, and the first inspection tab is shown
            ' again.
            txtTarih.EditValue = Now
            XtraTabControl2.SelectedTabPage = XtraTabPage3
            SertifikaNoAlaniGuncelle()
            txtmiktar.Focus()


        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            IsCalculatingMiktar = eskiHesaplamaDurumu
        End Try
    End Sub

End Class
