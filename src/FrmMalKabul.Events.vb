' Event handlers for the form's two order grids, its address fields, its quantity editors and its
' certificate tab. A shipping address is read from the ADRESLER table into the address editors.
' Received rows are totalled per SIPHARTAKIPNO into the pending grid's delivered and remaining
' columns. Both grids are coloured and can be exported. Toolbar items forward to the matching
' button handlers. Shared flags (AdrBekle, Bekle, IsCalculatingMiktar) and the plate-session
' fields coordinate handlers that would otherwise re-trigger each other when one editor writes
' another.
Imports ObredexCommon.Obredex.Enums.Contacts
Imports ObredexCommon.Obredex.Enums.Design
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Params
Imports ObredexComponents.Edits
Imports ObredexForms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports Tfon = ObredexCommon.Obredex
Imports System.Drawing.Text
Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns at once while SevkAdresGetir is writing txtAdresTip itself. If EditValue is Nothing
    ''' or not numeric, CInt throws and the error is shown.
    ''' </summary>
    Private Sub txtAdresTip_EditValueChanged(sender As Object, e As EventArgs) Handles txtAdresTip.EditValueChanged
        Try
            If AdrBekle = True Then Exit Sub
            SevkAdresGetir(txtCarKod.Text.Trim(), CInt(txtAdresTip.EditValue))
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reopens the shared connection Baglan and reads the first ADRESLER row matching the account
    ''' code (a parameter; Nothing becomes an empty string) and the address item number. It fills
    ''' the nine address editors from that row, or clears all nine when there is no match. The
    ''' connection is closed on both the success and the error path.
    ''' </summary>
    Public Sub SevkAdresGetir(_Carkod As String, _AdrNo As Integer)
        Try
            ' Open throws on an already open connection, so one left open earlier is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Cmd As New SqlClient.SqlCommand
            Cmd.Connection = Baglan
            Cmd.CommandText = "SELECT TOP 1 * FROM ADRESLER WHERE ADRMODUL='2' AND ADRKONU=1 AND ADRTIP=1 AND ADRKOD1=@CarKod AND ADRITEMNO='" + CStr(_AdrNo) + "'"
            Cmd.Parameters.AddWithValue("@CarKod", If(_Carkod, ""))
            Dim rdr As SqlDataReader = Cmd.ExecuteReader
            If rdr.Read Then
                ' Writing txtAdresTip raises its EditValueChanged; AdrBekle makes that handler
                ' return, so the same query does not run again recursively.
                AdrBekle = True
                txtAdresTip.EditValue = _AdrNo
                AdrBekle = False
                txtAdres1.Text = rdr("ADRADRES1").ToString.Trim()
                txtAdres2.Text = rdr("ADRADRES2").ToString.Trim()
                txtAdres3.Text = rdr("ADRADRES3").ToString.Trim()
                txtUlke.Text = rdr("ADRULKE").ToString.Trim()
                txtIl.Text = rdr("ADRIL").ToString.Trim()
                txtIlce.Text = rdr("ADRILCE").ToString.Trim()
                txtTelefon.Text = rdr("ADRTEL1").ToString.Trim()
                txtEposta.Text = rdr("ADREMAIL1").ToString.Trim()
                txtPostaKodu.Text = rdr("ADRPOSTAKOD").ToString.Trim()
                rdr.Close()
            Else
                txtAdres1.Text = ""
                txtAdres2.Text = ""
                txtAdres3.Text = ""
                txtUlke.Text = ""
                txtIl.Text = ""
                txtIlce.Text = ""
                txtTelefon.Text = ""
                txtEposta.Text = ""
                txtPostaKodu.Text = ""
                rdr.Close()
            End If
            Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both print commands are enabled only while the reference number is non-blank after trimming;
    ''' errors are ignored.
    ''' </summary>
    Private Sub txtRefNo_TextChanged(sender As Object, e As EventArgs) Handles txtRefNo.TextChanged
        Try
            PrintButton.Enabled = txtRefNo.Text.Trim() <> ""
            btnBarYazdir.Enabled = PrintButton.Enabled
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' First sums SIPHARMIKTAR of the received rows per SIPHARTAKIPNO. Then it writes, for every
    ''' pending row, the delivered total and remaining = SIPHARMIKTAR - (delivered +
    ''' SIPHARKALANMIKTAR2). Example: ordered 100, two received rows of 30 and 20 with the same
    ''' tracking number, alternate remaining 10 gives SIPHARTESMIKTAR 50 and SIPHARKALMIKTAR 40. A
    ''' pending row with no received rows gets 0 delivered, and remaining can go negative when
    ''' delivered exceeds the order.
    ''' </summary>
    Public Sub Hesapla()
        Try
            ' The ordinal comparer makes tracking numbers match exactly, case-sensitively.
            Dim toplamlar As New Dictionary(Of String, Decimal)(StringComparer.Ordinal)

            For idx As Integer = 0 To GridViewTeslimAlinan.DataRowCount - 1
                Dim row = GridViewTeslimAlinan.GetDataRow(idx)

                ' Received rows with a positive BIRIMKG are left out of the totals. A row for
                ' which GetDataRow returns Nothing is still counted.
                If row IsNot Nothing AndAlso DegerDecimal(row("BIRIMKG")) > 0 Then Continue For

                Dim sipTakipNo = GridViewTeslimAlinan.GetRowCellValue(idx, "SIPHARTAKIPNO").ToString()
                Dim toplam As Decimal = 0D
                ' For the first row of a tracking number TryGetValue leaves toplam at 0, so the
                ' sum starts from zero.
                toplamlar.TryGetValue(sipTakipNo, toplam)
                ' An empty or DBNull quantity makes CDec throw; the whole calculation stops and
                ' the error is shown, before the pending grid is touched.
                toplamlar(sipTakipNo) = toplam + CDec(GridViewTeslimAlinan.GetRowCellValue(idx, "SIPHARMIKTAR").ToString())
            Next

            ' Cell writes are batched between BeginDataUpdate and EndDataUpdate. EndDataUpdate
            ' sits in Finally, so the view is released even if a conversion below throws partway.
            GridViewBekleyenSiparis.BeginDataUpdate()
            Try
                For idx As Integer = 0 To GridViewBekleyenSiparis.DataRowCount - 1
                    Dim sipTakipNo = GridViewBekleyenSiparis.GetRowCellValue(idx, "SIPHARTAKIPNO").ToString()
                    Dim alternatifMiktar = CDec(GridViewBekleyenSiparis.GetRowCellValue(idx, "SIPHARKALANMIKTAR2").ToString().Trim())
                    Dim siparisMiktar = CDec(GridViewBekleyenSiparis.GetRowCellValue(idx, "SIPHARMIKTAR").ToString().Trim())
                    Dim teslimMiktar As Decimal = 0D
                    toplamlar.TryGetValue(sipTakipNo, teslimMiktar)

                    GridViewBekleyenSiparis.SetRowCellValue(idx, "SIPHARTESMIKTAR", teslimMiktar)
                    GridViewBekleyenSiparis.SetRowCellValue(idx, "SIPHARKALMIKTAR", siparisMiktar - (teslimMiktar + alternatifMiktar))
                Next
            Finally
                GridViewBekleyenSiparis.EndDataUpdate()
            End Try
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit in these six input fields sets Bekle to True; no handler in this class clears it.
    ''' </summary>
    Private Sub txtBarKod_TextChanged(sender As Object, e As EventArgs) Handles txtBarKod.TextChanged, txtmiktar.TextChanged, txtpartino.TextChanged, txtQrKod.TextChanged, txtGelenMiktar.TextChanged, txtGelenMiktar2.TextChanged
        Try
            Bekle = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Try
            ' Opens the design list for the current reference number as a modeless window; errors
            ' are ignored.
            Dim Frm As New FrmListDizaynTip(Tfon.Enums.Design.Moduller.MalKabulIrsaliyesi, txtRefNo.Text.Trim(), "", "")
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours each received row by its SIPHARDEPOKOD: the reject-warehouse parameter gets Danger,
    ''' the accept-warehouse parameter gets Primary, any other code gets Success. Negative handles
    ''' are not data rows and are skipped.
    ''' </summary>
    Private Sub GridViewTeslimAlinan_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridViewTeslimAlinan.RowStyle
        Try
            If e.RowHandle < 0 Then Exit Sub
            Dim DepoKodu As String = GridViewTeslimAlinan.GetRowCellValue(e.RowHandle, "SIPHARDEPOKOD").ToString()
            If DepoKodu = Tfon.Params.ParamList.Depo.KRedDepoKodu Then
                e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger

            ElseIf DepoKodu = Tfon.Params.ParamList.Depo.KKabulDepoKodu Then
                e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary

            Else
                e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes the lot number of the focused received row through PartiNoDegeri and stops with a
    ''' message if it is blank. Otherwise it stores the lot in AktifSertifikaPartiNo and loads the
    ''' certificate documents for it.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            If GridViewTeslimAlinan.FocusedRowHandle < 0 Then Exit Sub
            Dim Partino As String = PartiNoDegeri(GridViewTeslimAlinan.GetFocusedRowCellValue("SIPHARPARTINO").ToString())
            If Partino = "" Then
                Msg.Mesaj("Seçili kalemde Parti No yok ...", True)
                Exit Sub
            End If
            AktifSertifikaPartiNo = Partino
            If XtraTabControl1.SelectedTabPage Is pageSertifika Then
                SertifikaDokumanlariniYukle(True, Partino)
            Else
                ' Selecting the tab raises XtraTabControl1_SelectedPageChanged, which loads with
                ' an empty lot argument. In this path the lot reaches the loader only through
                ' AktifSertifikaPartiNo.
                XtraTabControl1.SelectedTabPage = pageSertifika
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the clicked one of the three editors to its OzKodKonu value and opens the picker for
    ''' it. On OK it writes the first chosen OzKod into that same editor.
    ''' </summary>
    Private Sub txtOzKod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzKod1.ButtonClick, txtOzKod2.ButtonClick, txtOzKod3.ButtonClick
        Try
            ' If the sender's name matches none of the three cases, Numara keeps the enum's zero
            ' value.
            Dim Numara As OzKodKonu = Nothing
            Select Case TryCast(sender, ButtonEdit).Name
                Case txtOzKod1.Name
                    Numara = OzKodKonu.Irsaliye
                Case txtOzKod2.Name
                    Numara = OzKodKonu.Irsaliye2
                Case txtOzKod3.Name
                    Numara = OzKodKonu.Irsaliye3
            End Select
            Dim Frm As New FrmListOzkod(CInt(Numara), Tfon.Enums.Moduller.Eta)
            If Frm.ShowDialog() = DialogResult.OK Then
                TryCast(sender, ButtonEdit).Text = Frm.Result(0).OzKod
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' After confirmation the focused received row is deleted and Hesapla reruns, so the pending
    ''' grid's delivered and remaining columns no longer include it. Errors are ignored.
    ''' </summary>
    Private Sub btnKaldir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnKaldir.ButtonClick
        Try
            If Msg.Sor("Ekrandaki Bilgiyi Kaldırmak İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                GridViewTeslimAlinan.DeleteRow(GridViewTeslimAlinan.FocusedRowHandle)
                Hesapla()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives three columns the memo editor and registers both grid views for layout save/restore,
    ''' keyed by the form name and the layout path/user. It then applies the list settings to each
    ''' grid with its own bar. Errors are ignored so the form still opens.
    ''' </summary>
    Private Sub FrmMalKabul_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.GridColumn16.ColumnEdit = Me.RepositoryItemMemoEdit1
            Me.GridColumn20.ColumnEdit = Me.RepositoryItemMemoEdit1
            Me.GridColumn13.ColumnEdit = Me.RepositoryItemMemoEdit1
            Dim SaveRestoreView2 As New Tfon.Editors.SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
            SaveRestoreView2.EventObject(Me.GridViewBekleyenSiparis, Me.Name)

            SaveRestoreView2.EventObject(Me.GridViewTeslimAlinan, Me.Name)

            Dim gr As New Tfon.Views.Grid(GridViewBekleyenSiparis, Bar2)
            gr.ListeAyar(50, True)
            ' Runs after the pending grid's list settings are applied.
            BekleyenGridKalanMiktar2KolonuGuncelle()

            Dim gr1 As New Tfon.Views.Grid(GridViewTeslimAlinan, BarTeslim)
            gr1.ListeAyar(50, True)

            GridViewTeslimAlinan.OptionsBehavior.Editable = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The certificate-number field is refreshed on every change of the radio group; errors are
    ''' ignored.
    ''' </summary>
    Private Sub rgSertifika_EditValueChanged(sender As Object, e As EventArgs) Handles rgSertifika.EditValueChanged
        Try
            SertifikaNoAlaniGuncelle()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            ' Every switch to the certificate tab reloads its documents with an empty lot
            ' argument.
            If XtraTabControl1.SelectedTabPage Is pageSertifika Then
                SertifikaDokumanlariniYukle(True, "")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Posts the reload to the message queue, so it runs only after the current DragDrop event has
    ''' finished.
    ''' </summary>
    Private Sub userDocumentSertifika_DragDrop(sender As Object, e As DragEventArgs) Handles userDocumentSertifika.DragDrop
        Try
            BeginInvoke(New MethodInvoker(Sub() SertifikaDokumanlariniYukle(True, "")))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSertifikaDevam_Click(sender As Object, e As EventArgs) Handles btnSertifikaDevam.Click
        Try
            SertifikaAkisiniTamamla()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires at least one received row before opening the label form.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If GridViewTeslimAlinan.DataRowCount = 0 Then
                Msg.Hata("Lütfen Sipariş Teslim Alma İşlemi Yapınız ...")
                Exit Sub
            End If
            Dim Frm As New FrmEtiket
            ' The label form gets its own copy of the received rows still in the list (removed rows
            ' are left out), so edits there do not change this grid. TryCast yields Nothing when
            ' the source is not a DataTable, and the resulting error is swallowed.
            Frm.GridControl2.DataSource = New DataView(TryCast(GridControl2.DataSource, DataTable)).ToTable()
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours only the SIPHARKALMIKTAR cell: Danger when the remaining quantity is positive,
    ''' Primary when it is zero or negative, with white text in both cases. A value CDec cannot
    ''' convert leaves the default style.
    ''' </summary>
    Private Sub GridViewBekleyenSiparis_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridViewBekleyenSiparis.RowCellStyle
        Try
            If e.RowHandle < 0 Then Exit Sub
            If e.Column.FieldName = "SIPHARKALMIKTAR" Then
                Dim Miktar As Decimal = CDec(GridViewBekleyenSiparis.GetRowCellValue(e.RowHandle, "SIPHARKALMIKTAR").ToString())
                If Miktar > 0 Then
                    e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
                    e.Appearance.ForeColor = Color.White
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports whichever of the two grid tabs is selected, compared by page Name. On any other tab
    ''' nothing happens.
    ''' </summary>
    Private Sub btnDisaVer_Click(sender As Object, e As EventArgs) Handles btnDisaVer.Click
        Try
            If XtraTabControl1.SelectedTabPage.Name = pageBekleyen.Name Then
                Dim frm As New FrmExport(GridViewBekleyenSiparis, "Bekleyen Sipariş Listesi")
                frm.Show()
            ElseIf XtraTabControl1.SelectedTabPage.Name = pageTeslimAlinan.Name Then
                Dim frm As New FrmExport(GridViewTeslimAlinan, "Teslim Edilen Sipariş Listesi")
                frm.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar item calls its button's Click handler and passes that button as sender, so both
    ''' entry points share one code path.
    ''' </summary>
    Private Sub btnBarEtiket_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarEtiket.ItemClick
        SimpleButton2_Click(SimpleButton2, EventArgs.Empty)
    End Sub

    Private Sub btnBarDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarDisaVer.ItemClick
        btnDisaVer_Click(btnDisaVer, EventArgs.Empty)
    End Sub

    Private Sub btnBarKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarKaydet.ItemClick
        SimpleButton3_Click(SimpleButton3, EventArgs.Empty)
    End Sub

    Private Sub btnBarYazdir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarYazdir.ItemClick
        PrintButton_Click(PrintButton, EventArgs.Empty)
    End Sub

    Private Sub btnBarIptal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBarIptal.ItemClick
        SimpleButton1_Click(SimpleButton1, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' IsCalculatingMiktar blocks re-entry: the calculation writes other quantity editors, whose
    ''' change handlers would otherwise run back into this one. The flag is cleared in Finally, so
    ''' an exception cannot leave every quantity handler disabled.
    ''' </summary>
    Private Sub txtmiktar_EditValueChanged(sender As Object, e As EventArgs) Handles txtmiktar.EditValueChanged
        If Me.IsCalculatingMiktar Then Exit Sub
        Try
            Me.IsCalculatingMiktar = True
            Miktar2Hesapla()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Me.IsCalculatingMiktar = False
        End Try
    End Sub

    Private Sub txtMiktar2_EditValueChanged(sender As Object, e As EventArgs) Handles txtMiktar2.EditValueChanged
        If Me.IsCalculatingMiktar Then Exit Sub
        Try
            Me.IsCalculatingMiktar = True
            ' In plate-acceptance mode quantity 1 is derived from the received quantity; otherwise
            ' it is derived from quantity 2.
            If PlakaKabulModu() Then
                Miktar1GelenMiktaraGoreHesapla()
            Else
                Miktar1Hesapla()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Me.IsCalculatingMiktar = False
        End Try
    End Sub

    Private Sub txtGelenMiktar_EditValueChanged(sender As Object, e As EventArgs) Handles txtGelenMiktar.EditValueChanged
        If Me.IsCalculatingMiktar Then Exit Sub
        Try
            Me.IsCalculatingMiktar = True
            ' Any manual change of the received quantity discards the stored unit kg.
            Me.GelenBirimKg = 0D

            ' When the order is in the alternate unit, the received quantity becomes quantity 1
            ' and quantity 2 is recalculated and mirrored into txtGelenMiktar2. The guard flag
            ' stops these writes from re-entering their own handlers.
            If Me.SiparisAlternatifBirimde Then
                txtmiktar.EditValue = DegerDecimal(txtGelenMiktar.EditValue)
                Miktar2Hesapla()
                txtGelenMiktar2.EditValue = DegerDecimal(txtMiktar2.EditValue)
            End If

            MiktarKilidiniGuncelle(True)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Me.IsCalculatingMiktar = False
        End Try
    End Sub

    Private Sub txtGelenMiktar2_EditValueChanged(sender As Object, e As EventArgs) Handles txtGelenMiktar2.EditValueChanged
        If Me.IsCalculatingMiktar Then Exit Sub
        Try
            Me.IsCalculatingMiktar = True
            ' Unit kg values are kept only while a plate session is active for the same tracking
            ' number as txtTakipNo; otherwise both are reset to 0 before the lock state is
            ' updated.
            If Not Me.PlakaOturumuAktif OrElse Me.PlakaOturumTakipNo <> txtTakipNo.Text.Trim() Then
                Me.GelenBirimKg = 0D
                Me.PlakaOturumBirimKg = 0D
            End If
            MiktarKilidiniGuncelle(True)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Me.IsCalculatingMiktar = False
        End Try
    End Sub

    Private Sub txtKalMiktar2_EditValueChanged(sender As Object, e As EventArgs) Handles txtKalMiktar2.EditValueChanged
        If Me.IsCalculatingMiktar Then Exit Sub
        Try
            Me.IsCalculatingMiktar = True
            ' Same reset rule as for txtGelenMiktar2, applied when the remaining alternate
            ' quantity changes.
            If Not Me.PlakaOturumuAktif OrElse Me.PlakaOturumTakipNo <> txtTakipNo.Text.Trim() Then
                Me.GelenBirimKg = 0D
                Me.PlakaOturumBirimKg = 0D
            End If
            MiktarKilidiniGuncelle(True)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Me.IsCalculatingMiktar = False
        End Try
    End Sub
    ''' <summary>
    ''' Moves the focused received row one position up through the Grid helper; errors are ignored.
    ''' </summary>
    Private Sub btnSatirYukari_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirYukari.ItemClick
        Try
            Dim GridOp As New Tfon.Views.Grid(GridViewTeslimAlinan)
            GridOp.UpRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves the focused received row one position down through the Grid helper; errors are
    ''' ignored.
    ''' </summary>
    Private Sub btnSatirAsagi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatirAsagi.ItemClick
        Try
            Dim GridOp As New Tfon.Views.Grid(GridViewTeslimAlinan)
            GridOp.DownRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disposes the components container only on an explicit dispose. The base Dispose is in
    ''' Finally, so it runs even if disposing the components throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
