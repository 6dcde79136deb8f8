' Keeps the receipt form's two quantity fields in step through a conversion ratio read from the
' order record. When the stock unit is a kilogram spelling, the second unit is a piece spelling
' and a remaining piece count is shown, it switches to a weight-per-piece mode.
' DonusumOranlariniYukle sets DonusumCarpan, DonusumBolen and SiparisAlternatifBirimde, and
' Miktar1Hesapla and Miktar2Hesapla use that ratio in opposite directions. In the piece mode, a
' session tied to the tracking number remembers the per-piece weight and the weight and pieces
' still to accept, and each accepted count is subtracted from it. Lot numbers are trimmed and
' upper-cased with Turkish casing before they select a certificate folder or are written to the
' PARTI and TLF_STOKSERINO tables through a command the caller supplies.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.UI
Imports ObredexForms
Imports DevExpress.XtraEditors

Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Blank or Nothing arguments fall back to the units shown in the two unit text boxes, so a
    ''' call with no arguments refreshes the captions from the current form state. The second-unit
    ''' fields are shown only when the resolved second unit is not empty.
    ''' </summary>
    Private Sub GelenMiktarBasliklariniGuncelle(Optional ByVal birim1 As String = "", Optional ByVal birim2 As String = "")
        birim1 = If(birim1, "").Trim()
        birim2 = If(birim2, "").Trim()
        If birim1 = "" Then birim1 = txtStkBirim.Text
        If birim2 = "" Then birim2 = txtBirim2.Text

        LabelControl1.Text = BirimBasligi("Miktar", birim1, False)
        LabelControl4.Text = BirimBasligi("Miktar 2", birim2, False)
        LabelControl6.Text = BirimBasligi("Gelen Miktar", birim1, True)
        LabelControl30.Text = BirimBasligi("Gelen Miktar 2", birim2, True)
        IkinciBirimAlanlariniGuncelle(birim2 <> "")
    End Sub

    Private Sub IkinciBirimAlanlariniGuncelle(ByVal gorunsun As Boolean)
        ' Layout is suspended so the visibility and row-style changes are applied in one pass, and
        ' the Finally resumes it even if a row style access throws.
        tblGirisUst.SuspendLayout()
        Try
            LabelControl4.Visible = gorunsun
            txtMiktar2.Visible = gorunsun
            LabelControl5.Visible = gorunsun
            txtBirim2.Visible = gorunsun
            LabelControl30.Visible = gorunsun
            txtGelenMiktar2.Visible = gorunsun

            ' With a second unit, the four rows share the height equally. Without it, row 2
            ' collapses to zero and rows 0, 1 and 3 split the space: the first unit's incoming
            ' quantity in row 3 stays in view, as it is read for the accepted quantity.
            If gorunsun Then
                For i As Integer = 0 To 3
                    tblGirisUst.RowStyles(i).SizeType = SizeType.Percent
                    tblGirisUst.RowStyles(i).Height = 25.0F
                Next
            Else
                tblGirisUst.RowStyles(0).SizeType = SizeType.Percent
                tblGirisUst.RowStyles(0).Height = 50.0F
                tblGirisUst.RowStyles(1).SizeType = SizeType.Percent
                tblGirisUst.RowStyles(1).Height = 50.0F
                tblGirisUst.RowStyles(2).SizeType = SizeType.Absolute
                tblGirisUst.RowStyles(2).Height = 0.0F
                tblGirisUst.RowStyles(3).SizeType = SizeType.Percent
                tblGirisUst.RowStyles(3).Height = 50.0F
            End If
        Finally
            tblGirisUst.ResumeLayout(True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads up to four alternate units (suffixes 2 to 5) and stops at the first usable one,
    ''' meaning a non-empty name with at least one non-zero factor. If the form's stock unit equals
    ''' the order's stock unit, the alternate becomes the second unit with its factors as read. If
    ''' the form's unit matches the alternate instead, the factors are swapped, the order's unit
    ''' becomes the second unit and SiparisAlternatifBirimde is set.
    ''' </summary>
    Private Sub DonusumOranlariniYukle(ByVal dr As SqlDataReader)
        ' Resetting first keeps a previous line's ratio from surviving when this record has no
        ' usable alternate unit. With no match, the conversion helpers then do nothing.
        DonusumCarpan = 0D
        DonusumBolen = 0D
        SiparisAlternatifBirimde = False
        txtBirim2.Text = ""

        Try
            Dim stokBirim As String = txtStkBirim.Text.Trim()
            Dim siparisStokBirimi As String = OkuyucuAlan(dr, "STKBIRIM")
            For Each siraNo As Integer In {2, 3, 4, 5}
                Dim alternatifBirim As String = OkuyucuAlan(dr, "STKBIRIM" & siraNo)
                Dim alternatifCarpan As Decimal = DegerDecimal(OkuyucuAlan(dr, "STKBRM" & siraNo & "CAR"))
                Dim alternatifBolen As Decimal = DegerDecimal(OkuyucuAlan(dr, "STKBRM" & siraNo & "BOL"))

                If alternatifBirim = "" OrElse (alternatifCarpan = 0D AndAlso alternatifBolen = 0D) Then Continue For

                If String.Equals(stokBirim, siparisStokBirimi, StringComparison.OrdinalIgnoreCase) Then
                    DonusumCarpan = alternatifCarpan
                    DonusumBolen = alternatifBolen
                    txtBirim2.Text = alternatifBirim
                    Exit For
                ElseIf String.Equals(stokBirim, alternatifBirim, StringComparison.OrdinalIgnoreCase) Then
                    DonusumCarpan = alternatifBolen
                    DonusumBolen = alternatifCarpan
                    SiparisAlternatifBirimde = True
                    txtBirim2.Text = siparisStokBirimi
                    Exit For
                End If
            Next
        Catch ex As Exception
            DonusumCarpan = 0D
            DonusumBolen = 0D
            SiparisAlternatifBirimde = False
            txtBirim2.Text = ""
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Computes second = first × bolen / carpan, treating a single zero factor as 1. For example,
    ''' carpan 2 and bolen 5 turn a first quantity of 10 into 25. In the KG/piece case the result
    ''' goes through TamAdetDegeri; otherwise it is stored as computed.
    ''' </summary>
    Private Sub Miktar2Hesapla()
        ' Both factors zero means no ratio was loaded, so the field is left untouched instead of
        ' dividing by zero.
        If DonusumCarpan = 0D AndAlso DonusumBolen = 0D Then Exit Sub

        Dim carpan As Decimal = If(DonusumCarpan = 0D, 1D, DonusumCarpan)
        Dim bolen As Decimal = If(DonusumBolen = 0D, 1D, DonusumBolen)

        Dim ikinciMiktar As Decimal = DegerDecimal(txtmiktar.EditValue) * bolen / carpan
        txtMiktar2.EditValue = If(PlakaKgAdKontrolu(), TamAdetDegeri(ikinciMiktar), ikinciMiktar)
    End Sub


    ''' <summary>
    ''' Inverse of Miktar2Hesapla: first = second × carpan / bolen, so carpan 2 and bolen 5 turn 25
    ''' back into 10. No TamAdetDegeri step is applied in this direction.
    ''' </summary>
    Private Sub Miktar1Hesapla()
        If DonusumCarpan = 0D AndAlso DonusumBolen = 0D Then Exit Sub

        Dim carpan As Decimal = If(DonusumCarpan = 0D, 1D, DonusumCarpan)
        Dim bolen As Decimal = If(DonusumBolen = 0D, 1D, DonusumBolen)

        Dim ilkMiktar As Decimal = DegerDecimal(txtMiktar2.EditValue) * carpan / bolen
        txtmiktar.EditValue = ilkMiktar
    End Sub

    ''' <summary>
    ''' Runs only in plate acceptance mode and sets the accepted weight to per-piece weight times
    ''' pieces to accept. The per-piece weight comes from an active session for the same tracking
    ''' number, or else from incoming weight ÷ incoming pieces, using the remaining pieces when none
    ''' were entered. Example: 500 incoming, 20 incoming pieces and 4 to accept give 25 per piece
    ''' and 100 accepted.
    ''' </summary>
    Private Sub Miktar1GelenMiktaraGoreHesapla()
        If Not PlakaKabulModu() Then Exit Sub

        Dim gelenKg As Decimal = DegerDecimal(txtGelenMiktar.EditValue)
        Dim bekleyenAdet As Decimal = TamAdetDegeri(DegerDecimal(txtMiktar2.EditValue))
        Dim kalanAdet As Decimal = DegerDecimal(txtKalMiktar2.EditValue)
        Dim gelenAdet As Decimal = DegerDecimal(txtGelenMiktar2.EditValue)
        If gelenAdet <= 0D Then gelenAdet = kalanAdet

        ' The second quantity is written back in its TamAdetDegeri form, only when it differs, so
        ' the weight below uses the same count the field shows.
        If DegerDecimal(txtMiktar2.EditValue) <> bekleyenAdet Then txtMiktar2.EditValue = bekleyenAdet

        ' With still no piece count, the per-piece weight is cleared and the whole incoming weight
        ' becomes the accepted quantity.
        If gelenAdet <= 0D Then
            GelenBirimKg = 0D
            txtmiktar.EditValue = gelenKg
            Exit Sub
        End If

        If PlakaOturumuAktif AndAlso PlakaOturumTakipNo = txtTakipNo.Text.Trim() AndAlso PlakaOturumBirimKg > 0D Then
            GelenBirimKg = PlakaOturumBirimKg
        Else
            GelenBirimKg = gelenKg / gelenAdet
        End If

        ' A pending count of zero or less counts as one piece, so the field still shows a single
        ' piece's weight.
        txtmiktar.EditValue = GelenBirimKg * If(bekleyenAdet <= 0D, 1D, bekleyenAdet)
    End Sub

    Private Function KabulMiktariDegeri() As Decimal
        Return DegerDecimal(txtmiktar.EditValue)
    End Function

    ''' <summary>
    ''' An empty first quantity takes the incoming quantity. The second quantity is recomputed when
    ''' it is empty, or whenever the order was in the alternate unit, which overwrites a typed
    ''' value. IsCalculatingMiktar is restored to its earlier value rather than reset to False, so
    ''' an enclosing caller's setting stays intact.
    ''' </summary>
    Private Sub KabulMiktarlariniHazirla()
        Dim eskiDurum As Boolean = IsCalculatingMiktar
        IsCalculatingMiktar = True
        Try
            If DegerDecimal(txtmiktar.EditValue) <= 0D AndAlso DegerDecimal(txtGelenMiktar.EditValue) > 0D Then
                txtmiktar.EditValue = DegerDecimal(txtGelenMiktar.EditValue)
            End If

            If DegerDecimal(txtmiktar.EditValue) > 0D AndAlso (SiparisAlternatifBirimde OrElse DegerDecimal(txtMiktar2.EditValue) <= 0D) Then
                Miktar2Hesapla()
            End If
        Finally
            IsCalculatingMiktar = eskiDurum
        End Try
    End Sub

    ''' <summary>
    ''' Normalises units for comparison: Nothing becomes empty, the value is trimmed and upper-cased
    ''' invariantly, and dots and spaces are removed, so "kg." and "K G" both become "KG".
    ''' </summary>
    Private Function BirimDegeri(ByVal deger As String) As String
        Return If(deger, "").Trim().ToUpperInvariant().Replace(".", "").Replace(" ", "")
    End Function

    Private Function KgBirimiMi(ByVal deger As String) As Boolean
        Dim birim As String = BirimDegeri(deger)
        ' Both the plain-I and dotted-İ spellings are listed because invariant upper-casing does
        ' not turn İ into I.
        Return birim = "KG" OrElse birim = "KILOGRAM" OrElse birim = "KİLOGRAM"
    End Function

    Private Function AdetBirimiMi(ByVal deger As String) As Boolean
        Dim birim As String = BirimDegeri(deger)
        Return birim = "AD" OrElse birim = "ADET"
    End Function

    ''' <summary>
    ''' Needs only the two unit spellings, and this alone triggers TamAdetDegeri in Miktar2Hesapla;
    ''' PlakaKabulModu also requires a positive remaining piece count.
    ''' </summary>
    Private Function PlakaKgAdKontrolu() As Boolean
        Return KgBirimiMi(txtStkBirim.Text) AndAlso AdetBirimiMi(txtBirim2.Text)
    End Function

    Private Function PlakaKabulModu() As Boolean
        Return PlakaKgAdKontrolu() AndAlso DegerDecimal(txtKalMiktar2.EditValue) > 0D
    End Function

    ''' <summary>
    ''' Sums the second quantities of delivered rows for one tracking number, counting only rows
    ''' that carry a positive per-piece weight. Both sides are trimmed, and the comparison is
    ''' case-sensitive.
    ''' </summary>
    Private Function TeslimAlinanPlakaAdedi(ByVal takipNo As String) As Decimal
        Dim toplamAdet As Decimal = 0D

        For Each dataRow As DataRow In DtTeslim.Rows
            ' Deleted rows are skipped before any column is read, because reading the current
            ' version of a deleted DataRow throws.
            If dataRow.RowState = DataRowState.Deleted Then Continue For
            If dataRow("SIPHARTAKIPNO").ToString().Trim() <> takipNo.Trim() Then Continue For
            If DegerDecimal(dataRow("BIRIMKG")) <= 0D Then Continue For

            toplamAdet += DegerDecimal(dataRow("SIPHARMIKTAR2"))
        Next

        Return toplamAdet
    End Function

    Private Function GelenMiktarSiparistenFarkli() As Boolean
        Return DegerDecimal(txtGelenMiktar.EditValue) <> DegerDecimal(txtKalMiktar.EditValue)
    End Function

    ''' <summary>
    ''' Plate mode makes the first quantity read-only, since it is computed there, and opens the
    ''' incoming piece count for editing; the remaining second quantity stays locked in every case.
    ''' Pass hesapla False to change only the locks without recomputing.
    ''' </summary>
    Private Sub MiktarKilidiniGuncelle(Optional ByVal hesapla As Boolean = True)
        Dim plakaModu As Boolean = PlakaKabulModu()
        txtmiktar.Properties.ReadOnly = plakaModu
        txtKalMiktar2.Enabled = False
        txtKalMiktar2.Properties.ReadOnly = True
        txtGelenMiktar2.Enabled = plakaModu
        txtGelenMiktar2.Properties.ReadOnly = Not plakaModu
        LayoutControlItem37.Text = "Kalan Miktar 2"

        If plakaModu AndAlso hesapla Then
            Miktar1GelenMiktaraGoreHesapla()
        End If
    End Sub

    ''' <summary>
    ''' Starts a session when plate mode applies and no session exists for the current tracking
    ''' number, taking incoming weight and pieces as the amounts still to accept. A session for the
    ''' same tracking number is kept as is, so later refreshes do not reset its remaining amounts,
    ''' and leaving plate mode clears it. The per-piece weight keeps a positive GelenBirimKg and is
    ''' derived as weight ÷ pieces only when that is not positive.
    ''' </summary>
    Private Sub PlakaOturumunuBaslatVeyaGuncelle()
        If Not PlakaKabulModu() Then
            PlakaOturumuAktif = False
            PlakaOturumTakipNo = ""
            PlakaOturumKalanKg = 0D
            PlakaOturumKalanAdet = 0D
            PlakaOturumBirimKg = 0D
            Exit Sub
        End If

        If PlakaOturumuAktif AndAlso PlakaOturumTakipNo = txtTakipNo.Text.Trim() Then
            Exit Sub
        End If

        PlakaOturumuAktif = True
        PlakaOturumTakipNo = txtTakipNo.Text.Trim()
        PlakaOturumKalanKg = DegerDecimal(txtGelenMiktar.EditValue)
        PlakaOturumKalanAdet = DegerDecimal(txtGelenMiktar2.EditValue)
        If GelenBirimKg <= 0D AndAlso PlakaOturumKalanAdet > 0D Then
            GelenBirimKg = PlakaOturumKalanKg / PlakaOturumKalanAdet
        End If
        PlakaOturumBirimKg = GelenBirimKg
    End Sub

    ''' <summary>
    ''' Ensures the session has a per-piece weight, deriving remaining weight ÷ remaining pieces
    ''' when it has none, and copies it to GelenBirimKg for the calculations that read that field.
    ''' </summary>
    Private Sub PlakaOturumuBirimKgHazirla()
        If Not PlakaOturumuAktif Then Exit Sub

        If PlakaOturumBirimKg <= 0D AndAlso PlakaOturumKalanAdet > 0D AndAlso PlakaOturumKalanKg > 0D Then
            PlakaOturumBirimKg = PlakaOturumKalanKg / PlakaOturumKalanAdet
        End If

        GelenBirimKg = PlakaOturumBirimKg
    End Sub

    ''' <summary>
    ''' Books an accepted piece count against the session, lowering the remaining pieces (not below
    ''' zero) and refilling the form for one more piece. Example: 25 per piece, 20 pieces left and 4
    ''' accepted leave 16 pieces and 400, and the fields then show 1 piece and 25.
    ''' </summary>
    Private Sub PlakaOturumuKabulSonrasiGuncelle(ByVal kabulAdet As Decimal)
        If Not PlakaOturumuAktif Then Exit Sub

        ' Without a stored per-piece weight, the weight ÷ pieces just accepted is used before the
        ' fallback in PlakaOturumuBirimKgHazirla.
        If PlakaOturumBirimKg <= 0D AndAlso kabulAdet > 0D AndAlso DegerDecimal(txtmiktar.EditValue) > 0D Then
            PlakaOturumBirimKg = DegerDecimal(txtmiktar.EditValue) / kabulAdet
        End If
        PlakaOturumuBirimKgHazirla()

        PlakaOturumKalanAdet -= kabulAdet
        If PlakaOturumKalanAdet < 0D Then PlakaOturumKalanAdet = 0D
        ' The remaining weight is recomputed rather than subtracted, so it matches the remaining
        ' piece count.
        PlakaOturumKalanKg = PlakaOturumBirimKg * PlakaOturumKalanAdet

        Dim eskiDurum As Boolean = IsCalculatingMiktar
        IsCalculatingMiktar = True
        Try
            txtGelenMiktar.EditValue = PlakaOturumKalanKg
            txtGelenMiktar2.EditValue = PlakaOturumKalanAdet
            txtMiktar2.EditValue = If(PlakaOturumKalanAdet > 0D, 1D, 0D)
            txtmiktar.EditValue = If(PlakaOturumKalanAdet > 0D, PlakaOturumBirimKg, 0D)
        Finally
            IsCalculatingMiktar = eskiDurum
        End Try

        ' When no pieces remain, the session ends and both per-piece weights are cleared, so the
        ' next session derives a fresh value.
        If PlakaOturumKalanAdet <= 0D Then
            PlakaOturumuAktif = False
            PlakaOturumTakipNo = ""
            PlakaOturumKalanKg = 0D
            GelenBirimKg = 0D
            PlakaOturumBirimKg = 0D
        End If
    End Sub

    Private Sub BekleyenGridKalanMiktar2KolonuGuncelle()
        GridColumn30.Visible = True
    End Sub

    ''' <summary>
    ''' Turkish upper-casing turns a lowercase i into İ. Blank or Nothing input gives an empty
    ''' string, which callers treat as no lot.
    ''' </summary>
    Private Function PartiNoDegeri(ByVal metin As String) As String
        If String.IsNullOrWhiteSpace(metin) Then Return ""
        Return metin.Trim().ToUpper(New CultureInfo("tr-TR"))
    End Function

    Private Sub PartiNoAlaniniGuncelle()
        If chkIsEmri.Checked Then
            txtpartino.Text = ""
            txtpartino.ReadOnly = True
        Else
            txtpartino.ReadOnly = False
        End If
    End Sub

    Private Sub chkIsEmri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsEmri.CheckedChanged
        PartiNoAlaniniGuncelle()
    End Sub

    ''' <summary>
    ''' Picks the certificate lot in order: the argument, then the lot text box, then
    ''' AktifSertifikaPartiNo. The first two are normalised, and the stored value is returned
    ''' unchanged.
    ''' </summary>
    Private Function SertifikaPartiNoDegeri(Optional ByVal partiNo As String = "") As String
        Dim deger As String = PartiNoDegeri(partiNo)
        If deger <> "" Then Return deger

        deger = PartiNoDegeri(txtpartino.Text)
        If deger <> "" Then Return deger

        Return AktifSertifikaPartiNo
    End Function

    ''' <summary>
    ''' Builds the certificate folder from the configured base path plus the lot, with a trailing
    ''' separator, and passes dizinOlustur through to the document control. A blank base path or lot
    ''' does nothing, and errors are reported rather than thrown.
    ''' </summary>
    Private Sub SertifikaDokumanlariniYukle(Optional ByVal dizinOlustur As Boolean = False, Optional ByVal partiNo As String = "")
        Try
            Dim sertifikaKlasoru As String = Islemler.Path.KaliteSertifikaPath
            If String.IsNullOrWhiteSpace(sertifikaKlasoru) Then Exit Sub

            Dim sertifikaPartiNo As String = SertifikaPartiNoDegeri(partiNo)
            If sertifikaPartiNo = "" Then Exit Sub

            Dim sertifikaDosyaYolu As String = IO.Path.Combine(sertifikaKlasoru.Trim(), sertifikaPartiNo)
            ' The separator is appended because Path.Combine does not add one at the end.
            If Not sertifikaDosyaYolu.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then
                sertifikaDosyaYolu = sertifikaDosyaYolu & IO.Path.DirectorySeparatorChar
            End If
            userDocumentSertifika.Getir(sertifikaDosyaYolu, dizinOlustur)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing AktifSertifikaPartiNo stops SertifikaPartiNoDegeri from falling back to the
    ''' previous lot in the next flow.
    ''' </summary>
    Private Sub SertifikaAkisiniTamamla()
        AktifSertifikaPartiNo = ""
        rgSertifika.EditValue = 0
        SertifikaNoAlaniGuncelle()
        XtraTabControl1.SelectedTabPage = pageBekleyen
    End Sub

    ''' <summary>
    ''' Inserts a lot row only if its code is not present yet, so later receipts of the same lot
    ''' keep the first row's description and dimensions. It runs on the caller's command, and so on
    ''' its connection and any transaction; parameters are cleared before and after so the command
    ''' can be reused.
    ''' </summary>
    Private Sub PartiKaydet(ByVal komut As SqlClient.SqlCommand, ByVal partiNo As String, ByVal partiAciklama As String, ByVal stokKodu As String, ByVal en As Decimal, ByVal boy As Decimal, ByVal kalinlik As Decimal)
        partiNo = PartiNoDegeri(partiNo)
        If partiNo = "" Then Exit Sub

        komut.Parameters.Clear()
        komut.CommandText = "IF NOT EXISTS (SELECT 1 FROM " & SirketName & "..PARTI WHERE PARTIKOD=@PARTIKOD) " &
            "INSERT INTO " & SirketName & "..PARTI(PARTIKOD,PARTIACIKLAMA,PARTIKAYPROG,PARTIKAYKOD,PARTICALFLAG,PARTIEBTEN,PARTIEBTBOY,PARTIEBTYUK) " &
            "VALUES(@PARTIKOD,@PARTIACIKLAMA,'1',@PARTIKAYKOD,'1',@PARTIEBTEN,@PARTIEBTBOY,@PARTIEBTYUK)"
        komut.Parameters.AddWithValue("@PARTIKOD", partiNo)
        komut.Parameters.AddWithValue("@PARTIACIKLAMA", partiAciklama.Trim())
        komut.Parameters.AddWithValue("@PARTIKAYKOD", stokKodu.Trim())
        komut.Parameters.AddWithValue("@PARTIEBTEN", en)
        komut.Parameters.AddWithValue("@PARTIEBTBOY", boy)
        komut.Parameters.AddWithValue("@PARTIEBTYUK", kalinlik)
        komut.ExecuteNonQuery()
        komut.Parameters.Clear()
    End Sub

    ''' <summary>
    ''' Checks for a user table of that name in the company database. Any failure counts as the
    ''' table being absent, so callers can skip the serial insert instead of failing.
    ''' </summary>
    Private Function TlfStokSeriNoTablosuVarMi(ByVal komut As SqlClient.SqlCommand) As Boolean
        Try
            komut.Parameters.Clear()
            komut.CommandText = "SELECT CASE WHEN OBJECT_ID(N'" & SirketName & "..TLF_STOKSERINO', N'U') IS NULL THEN 0 ELSE 1 END"
            Return CInt(komut.ExecuteScalar()) = 1
        Catch ex As Exception
            Return False
        Finally
            komut.Parameters.Clear()
        End Try
    End Function

    ''' <summary>
    ''' Writes one serial row per lot. The entered and remaining quantities start equal, the lot
    ''' goes to SERINO1, the tracking number goes to ACIKLAMA2 and the date is stored as a yyyyMMdd
    ''' string. A blank lot writes nothing.
    ''' </summary>
    Private Sub TlfStokSeriNoKaydet(ByVal komut As SqlClient.SqlCommand, ByVal tarih As DateTime, ByVal belgeNo As String, ByVal cariKod As String, ByVal cariUnvan As String, ByVal takipNo As String, ByVal partiNo As String, ByVal stokKodu As String, ByVal stokCinsi As String, ByVal miktar As Decimal, ByVal miktar2 As Decimal, ByVal kalinlik As Decimal, ByVal en As Decimal, ByVal boy As Decimal, ByVal sertifikaVar As Boolean, ByVal sertifikaNo As String)
        partiNo = PartiNoDegeri(partiNo)
        If partiNo = "" Then Exit Sub

        komut.Parameters.Clear()
        ' The new ID is the current maximum plus one. UPDLOCK with HOLDLOCK keeps the read range
        ' locked until the transaction ends, so when the command runs inside a transaction, a
        ' concurrent caller waits instead of reading the same maximum.
        komut.CommandText = "DECLARE @ID INT " &
            "SELECT @ID=ISNULL(MAX(ID),0)+1 FROM " & SirketName & "..TLF_STOKSERINO WITH(UPDLOCK,HOLDLOCK) " &
            "INSERT INTO " & SirketName & "..TLF_STOKSERINO(ID,TARIH,BELGETIP,BELGENO,KOD,KODCINS,KODGRUP,DEPO,GIRISMIKTAR,GIRISMIKTAR2,KALANMIKTAR,KALANMIKTAR2,SERTIFIKADURUM,SERTIFIKANO,SERTIFIKANOSIRA,CARIKOD,CARIUNVAN,MARKA,KALITE,SERINO1,SERINO2,SERINO3,KALINLIK,EN,BOY,SERTLIK,ACIKLAMA1,ACIKLAMA2,ACIKLAMA3,ACIKLAMA4,ACIKLAMA5) " &
            "VALUES(@ID,@TARIH,@BELGETIP,@BELGENO,@KOD,@KODCINS,@KODGRUP,@DEPO,@GIRISMIKTAR,@GIRISMIKTAR2,@KALANMIKTAR,@KALANMIKTAR2,@SERTIFIKADURUM,@SERTIFIKANO,@SERTIFIKANOSIRA,@CARIKOD,@CARIUNVAN,@MARKA,@KALITE,@SERINO1,@SERINO2,@SERINO3,@KALINLIK,@EN,@BOY,@SERTLIK,@ACIKLAMA1,@ACIKLAMA2,@ACIKLAMA3,@ACIKLAMA4,@ACIKLAMA5)"
        komut.Parameters.AddWithValue("@TARIH", tarih.ToString("yyyyMMdd"))
        komut.Parameters.AddWithValue("@BELGETIP", "İrsaliye")
        komut.Parameters.AddWithValue("@BELGENO", belgeNo.Trim())
        komut.Parameters.AddWithValue("@KOD", stokKodu.Trim())
        komut.Parameters.AddWithValue("@KODCINS", stokCinsi.Trim())
        komut.Parameters.AddWithValue("@KODGRUP", "")
        komut.Parameters.AddWithValue("@DEPO", "D-01")
        komut.Parameters.AddWithValue("@GIRISMIKTAR", miktar)
        komut.Parameters.AddWithValue("@GIRISMIKTAR2", miktar2)
        komut.Parameters.AddWithValue("@KALANMIKTAR", miktar)
        komut.Parameters.AddWithValue("@KALANMIKTAR2", miktar2)
        komut.Parameters.AddWithValue("@SERTIFIKADURUM", If(sertifikaVar, "Sertifika Var", "Sertifika Yok"))
        ' A blank certificate number is stored as "0" rather than as an empty string.
        komut.Parameters.AddWithValue("@SERTIFIKANO", If(sertifikaNo.Trim() = "", "0", sertifikaNo.Trim()))
        komut.Parameters.AddWithValue("@SERTIFIKANOSIRA", 1)
        komut.Parameters.AddWithValue("@CARIKOD", cariKod.Trim())
        komut.Parameters.AddWithValue("@CARIUNVAN", cariUnvan.Trim())
        komut.Parameters.AddWithValue("@MARKA", "")
        komut.Parameters.AddWithValue("@KALITE", "")
        komut.Parameters.AddWithValue("@SERINO1", partiNo)
        komut.Parameters.AddWithValue("@SERINO2", "")
        komut.Parameters.AddWithValue("@SERINO3", "")
        komut.Parameters.AddWithValue("@KALINLIK", kalinlik)
        komut.Parameters.AddWithValue("@EN", en)
        komut.Parameters.AddWithValue("@BOY", boy)
        komut.Parameters.AddWithValue("@SERTLIK", "")
        komut.Parameters.AddWithValue("@ACIKLAMA1", "")
        komut.Parameters.AddWithValue("@ACIKLAMA2", takipNo.Trim())
        komut.Parameters.AddWithValue("@ACIKLAMA3", "")
        komut.Parameters.AddWithValue("@ACIKLAMA4", "")
        komut.Parameters.AddWithValue("@ACIKLAMA5", "")
        komut.ExecuteNonQuery()
        komut.Parameters.Clear()
    End Sub
End Class
