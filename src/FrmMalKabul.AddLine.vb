' Handles the button that records one goods-acceptance line from the form. It validates the
' quantity, stock, status, lot and certificate inputs, then uses two lookups on the shared Baglan
' connection to choose the target warehouse code in txtDepo. The order header lookup runs by
' tracking number and the stock's group codes are read from STKKART. The gathered values go to
' Teslim. After that, plate-session bookkeeping runs, the form is reset through Yeni, and the flow
' either moves to the certificate tab or finishes through SertifikaAkisiniTamamla.
Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        Try
            ' The quantities are prepared before KabulMiktariDegeri is checked, so the zero test
            ' sees the prepared value.
            KabulMiktarlariniHazirla()

            If KabulMiktariDegeri() <= 0 Then
                Msg.Mesaj("Kabul miktarı sıfır olamaz.", True)
                Exit Sub
            End If

            If txtStkKod.Text = "" Then
                Msg.Mesaj("Lütfen Önce Stok Seçiniz ...", True)
                Exit Sub
            End If

            If StatusEdit.Text = "" Then
                Msg.Mesaj("Lütfen Durum Belirtiniz ...", True)
                Exit Sub
            End If
            ' When chkIsEmri is checked, no lot number is used.
            Dim _partino As String = If(chkIsEmri.Checked, "", PartiNoDegeri(txtpartino.Text))
            ' Otherwise an empty lot falls back to the tracking-number field, but only when the
            ' GDepoPartiKoduTakipNoOlsun parameter is nonzero.
            If Not chkIsEmri.Checked AndAlso _partino = "" AndAlso ObredexCommon.Obredex.Params.ParamList.Depo.GDepoPartiKoduTakipNoOlsun <> 0 Then _partino = PartiNoDegeri(txtTakipNo.Text)

            If Not chkIsEmri.Checked AndAlso SertifikaVarMi() AndAlso _partino = "" Then
                Msg.Mesaj("Sertifika için Parti No giriniz ...", True)
                txtpartino.Focus()
                Exit Sub
            End If

            ' Unlike the lot check, this check also applies when chkIsEmri is checked.
            If SertifikaVarMi() AndAlso txtSertifikaNo.Text.Trim = "" Then
                Msg.Mesaj("Sertifika No giriniz ...", True)
                txtSertifikaNo.Focus()
                Exit Sub
            End If

            Dim rdr As System.Data.SqlClient.SqlDataReader = Nothing
            Dim _cariunvan, _depokod, _aciklama, _grupkodlari As String
            _cariunvan = "" : _depokod = "" : _aciklama = "" : _grupkodlari = ""

            ' Any connection left open is closed, so Open never runs on an already open
            ' connection.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            ' Both parameters stay on Cmd for every later query, so each query can reuse @TakipNo
            ' and @StkKod.
            Cmd.Parameters.AddWithValue("@TakipNo", txtTakipNo.Text.Trim)
            Cmd.Parameters.AddWithValue("@StkKod", txtStkKod.Text.Trim)
            Cmd.CommandText = "select top 1 SIPFISCARUNVAN,SIPHARDEPOKOD from SIPFIS,SIPHAR WHERE SIPFISREFNO=SIPHARREFNO AND SIPHARTAKIPNO=@TakipNo"
            rdr = Cmd.ExecuteReader
            If rdr.Read Then
                _cariunvan = rdr.Item("SIPFISCARUNVAN").ToString.Trim
                _depokod = rdr.Item("SIPHARDEPOKOD").ToString.Trim
                ' Each reader is closed before the next ExecuteReader, since the connection can
                ' hold only one open reader here.
                rdr.Close()
            Else
                rdr.Close()
            End If

            Cmd.CommandText = "SELECT TOP 1 STKKALKONTKOD FROM STKKART WITH(NOLOCK) WHERE STKKOD=@StkKod"
            rdr = Cmd.ExecuteReader
            If rdr.Read Then
                _grupkodlari = rdr.Item("STKKALKONTKOD").ToString.Trim
                rdr.Close()
            Else
                rdr.Close()
            End If

            ' The warehouse depends on the mode and on the status. With chkIsEmri checked, Ret
            ' goes to the quality reject warehouse and the other two statuses keep the order
            ' line's warehouse.
            If chkIsEmri.Checked Then
                If StatusEdit.Text = "Kabul" Then
                    txtDepo.Text = _depokod
                ElseIf StatusEdit.Text = "Ret" Then
                    txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKaliteRedDepoKodu
                ElseIf StatusEdit.Text = "Şartlı Kabul" Then
                    txtDepo.Text = _depokod
                End If
                Cmd.CommandText = "SELECT TOP 1 SIPHARACIKLAMA1 FROM SIPHAR " & vbCrLf &
                "WHERE SIPHARTAKIPNO=@TakipNo AND SIPHARGCFLAG='1' AND SIPHARAKFLAG='1'"
                ' The description is set only on this path. It is the order line text plus "-" and
                ' the status, giving for example "TEXT-Ret".
                _aciklama = CStr(Cmd.ExecuteScalar())
                _aciklama += "-" & StatusEdit.Text
            ElseIf _grupkodlari <> "" Then
                Dim _grupParametreleri As New System.Collections.Generic.List(Of String)
                ' Each comma-separated code is trimmed of spaces and quotes and bound as @Grp0,
                ' @Grp1 and so on. For example, "'A', 'B'" gives IN (@Grp0,@Grp1) with the values
                ' A and B. Blank entries add no parameter.
                For Each _grup As String In _grupkodlari.Split(","c)
                    Dim _grupDegeri As String = _grup.Trim().Trim("'"c)
                    If _grupDegeri = "" Then Continue For
                    Dim _parametreAdi As String = "@Grp" & _grupParametreleri.Count.ToString()
                    Cmd.Parameters.AddWithValue(_parametreAdi, _grupDegeri)
                    _grupParametreleri.Add(_parametreAdi)
                Next
                ' Sorting GRUPZORUNLU descending means that if any matching group has the value 1,
                ' that row is returned.
                Cmd.CommandText = "SELECT TOP 1 GRUPZORUNLU FROM TKALTANKONT WITH(NOLOCK) WHERE GRPID IN (" & String.Join(",", _grupParametreleri) & ") ORDER BY GRUPZORUNLU DESC"
                Dim _grupzorunlu As Integer = CInt(Cmd.ExecuteScalar())
                ' When no group is mandatory, txtDepo keeps whatever value it already had.
                If _grupzorunlu = 1 Then
                    If StatusEdit.Text = "Kabul" Then
                        txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKaliteKabulDepoKodu
                    ElseIf StatusEdit.Text = "Ret" Then
                        txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKaliteRedDepoKodu
                    ElseIf StatusEdit.Text = "Şartlı Kabul" Then
                        txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKaliteSartliKabulDepoKodu
                    End If
                End If
            Else
                If StatusEdit.Text = "Kabul" Then
                    txtDepo.Text = _depokod
                ElseIf StatusEdit.Text = "Ret" Then
                    txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KKaliteRedDepoKodu
                ElseIf StatusEdit.Text = "Şartlı Kabul" Then
                    txtDepo.Text = _depokod
                End If
            End If
            ' The connection is closed before Teslim and the later calls run.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' The certificate and plate state are read now, before Teslim and Yeni run.
            Dim _sertifikaVar As Boolean = SertifikaVarMi()
            Dim _sertifikaNo As String = txtSertifikaNo.Text.Trim
            Dim _plakaKabul As Boolean = PlakaKabulModu()
            Dim _plakaKabulMiktari As Decimal = DegerDecimal(txtMiktar2.EditValue)

            If _plakaKabul Then
                ' In plate mode the second quantity is rounded to a whole count and written back.
                ' This way the CDec(txtMiktar2.EditValue) passed to Teslim is the rounded value.
                _plakaKabulMiktari = TamAdetDegeri(_plakaKabulMiktari)
                txtMiktar2.EditValue = _plakaKabulMiktari
            End If

            If _plakaKabul Then
                PlakaOturumunuBaslatVeyaGuncelle()
            End If

            ' The certificate lot is kept only when a certificate is required, and is otherwise
            ' cleared.
            AktifSertifikaPartiNo = If(_sertifikaVar, _partino, "")
            ' GelenBirimKg is passed only in plate mode, and otherwise the argument is 0.
            Teslim(_cariunvan, txtTakipNo.Text, _partino, txtStkKod.Text, txtStkCinsi.Text, txtStkBirim.Text, txtBirim2.Text, KabulMiktariDegeri(), CDec(txtMiktar2.EditValue), txtaciklama.Text, StatusEdit.Text, GorselKontrolMetni(), txtBarKod.Text.Trim, txtDepo.Text.Trim, txtRafKodu.Text.Trim, txtSonrakiDepo.Text.Trim, txtmuhasebekodu.Text.Trim, _sertifikaNo, chkIsEmri.Checked, _aciklama, If(_plakaKabul, GelenBirimKg, 0D))

            If _plakaKabul Then
                PlakaOturumuKabulSonrasiGuncelle(_plakaKabulMiktari)
            End If

            ' The reset argument is False while a plate session is active, and TakipGetir then
            ' reloads that session's tracking number.
            Yeni(Not PlakaOturumuAktif)

            If PlakaOturumuAktif Then
                TakipGetir(PlakaOturumTakipNo)
            End If

            If _sertifikaVar Then
                XtraTabControl1.SelectedTabPage = pageSertifika
            Else
                SertifikaAkisiniTamamla()
            End If

        Catch Ex As Exception
            ' A failure partway through can leave the connection open, so it is closed before the
            ' error is shown.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(Ex)
        End Try
    End Sub
End Class
