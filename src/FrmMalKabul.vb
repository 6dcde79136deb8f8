' Loads the open purchase order lines of one current account into GridControl1 and keeps a second
' in-memory table, DtTeslim, of accepted-goods rows for GridControl2. The constructor shrinks the
' bar icons, stores the account code and calls Getir, and only then defines DtTeslim's columns.
' Getir fills the order grid, the slip-type and address-type lookups and the header fields, then
' calls GetirSorumlu and BaslikGetir, which share and reopen the same connection. Teslim appends a
' row built from its arguments and from the inspection editors on the form. The remaining helpers
' turn editor and database values into decimals and compute acceptance ratios, proportional
' amounts and how much of an order line to close.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports System.Drawing.Drawing2D

Partial Public Class FrmMalKabul
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Accepted-goods table. Teslim fills its rows by position, so its column order must match the
    ''' order of the values that Teslim passes.
    ''' </summary>
    Dim DtTeslim As New DataTable
    ''' <summary>
    ''' Connection shared by Getir and GetirSorumlu. Each method closes it if it is open, reopens
    ''' it, and closes it again when done.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim AdrBekle As Boolean = False
    Dim Bekle As Boolean = True
    Dim KayitSuruyor As Boolean = False
    Dim IsCalculatingMiktar As Boolean = False
    Dim DonusumCarpan As Decimal = 0D
    Dim DonusumBolen As Decimal = 0D
    Dim SiparisAlternatifBirimde As Boolean = False
    Dim GelenBirimKg As Decimal = 0D
    Dim SiparisMiktar2 As Decimal = 0D
    Dim PlakaOturumuAktif As Boolean = False
    Dim PlakaOturumTakipNo As String = ""
    Dim PlakaOturumKalanKg As Decimal = 0D
    Dim PlakaOturumKalanAdet As Decimal = 0D
    Dim PlakaOturumBirimKg As Decimal = 0D
    Dim AktifSertifikaPartiNo As String = ""

    ''' <summary>
    ''' Getir runs before DtTeslim has any columns, so GridControl2 is bound to DtTeslim while the
    ''' table is still empty of columns.
    ''' </summary>
    Public Sub New(_CarKod As String)
        InitializeComponent()
        Bar2ButonlariniKucult()
        CarKod = _CarKod
        Getir()
        DtTeslim.Columns.Add("SIPFISCARUNVAN", GetType(String))
        DtTeslim.Columns.Add("SIPHARTAKIPNO", GetType(String))
        DtTeslim.Columns.Add("SIPHARPARTINO", GetType(String))
        DtTeslim.Columns.Add("SIPHARSTKKOD", GetType(String))
        DtTeslim.Columns.Add("SIPHARSTKCINS", GetType(String))
        DtTeslim.Columns.Add("SIPHARSTKBRM", GetType(String))
        DtTeslim.Columns.Add("SIPHARSTKBRM2", GetType(String))
        DtTeslim.Columns.Add("SIPHARMIKTAR", GetType(Decimal))
        DtTeslim.Columns.Add("SIPHARMIKTAR2", GetType(Decimal))
        DtTeslim.Columns.Add("SIPHARACIKLAMA", GetType(String))
        DtTeslim.Columns.Add("SIPHARACIKLAMA1", GetType(String))
        DtTeslim.Columns.Add("KABULDURUMU", GetType(String))
        DtTeslim.Columns.Add("SIPHARBARKOD", GetType(String))
        DtTeslim.Columns.Add("SIPHARDEPOKOD", GetType(String))
        DtTeslim.Columns.Add("STKRAFKODU", GetType(String))
        DtTeslim.Columns.Add("SONRAKIDEPO", GetType(String))
        DtTeslim.Columns.Add("URTROTAMUHKOD", GetType(String))
        DtTeslim.Columns.Add("SERTIFIKAVAR", GetType(Boolean))
        DtTeslim.Columns.Add("SERTIFIKANO", GetType(String))
        DtTeslim.Columns.Add("PARTIEBTEN", GetType(Decimal))
        DtTeslim.Columns.Add("PARTIEBTBOY", GetType(Decimal))
        DtTeslim.Columns.Add("PARTIEBTYUK", GetType(Decimal))
        DtTeslim.Columns.Add("MALHARPASLANMA", GetType(String))
        DtTeslim.Columns.Add("MALHARMARULLANMA", GetType(String))
        DtTeslim.Columns.Add("MALHARDALGALANMA", GetType(String))
        DtTeslim.Columns.Add("MALHARKOROZYON", GetType(String))
        DtTeslim.Columns.Add("MALHARDEFORMASYON", GetType(String))
        DtTeslim.Columns.Add("MALHARAMBALAJDURUMU", GetType(String))
        DtTeslim.Columns.Add("MALHARBOYAKAPLAMA", GetType(String))
        DtTeslim.Columns.Add("BIRIMKG", GetType(Decimal))
        DtTeslim.Columns.Add("ISEMRI", GetType(Boolean))
        ' Applies the Islemler.HaneBoy.Miktar digit setting to the four quantity grid columns,
        ' with no editor button.
        Obredex.Editors.HaneBoy.Column(colSIPHARMIKTAR, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colSIPHARMIKTAR2, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colTSIPHARMIKTAR, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
        Obredex.Editors.HaneBoy.Column(colTSIPHARMIKTAR2, Islemler.HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
    End Sub

    ''' <summary>
    ''' Replaces the save, export and print icons with 16x16 versions and sets the cancel icon from
    ''' resources. Any error is ignored, so the designer images stay in place.
    ''' </summary>
    Private Sub Bar2ButonlariniKucult()
        Try
            btnBarKaydet.ImageOptions.Image = KucukBarGorseli(btnBarKaydet.ImageOptions.Image)
            btnBarDisaVer.ImageOptions.Image = KucukBarGorseli(btnBarDisaVer.ImageOptions.Image)
            btnBarYazdir.ImageOptions.Image = KucukBarGorseli(btnBarYazdir.ImageOptions.Image)
            btnBarIptal.ImageOptions.Image = My.Resources.cancel_16x16
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing for no image and the original image when both sides are at most 16 pixels.
    ''' Otherwise it draws the image into a new 16x16 bitmap without keeping the aspect ratio, so a
    ''' 32x24 icon is squeezed to a square.
    ''' </summary>
    Private Function KucukBarGorseli(source As Image) As Image

        If source Is Nothing Then Return Nothing

        If source.Width <= 16 AndAlso source.Height <= 16 Then Return source

        Dim bmp As New System.Drawing.Bitmap(16, 16)
        Using g As Graphics = System.Drawing.Graphics.FromImage(bmp)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.SmoothingMode = SmoothingMode.HighQuality
            g.PixelOffsetMode = PixelOffsetMode.HighQuality
            g.DrawImage(source, New Rectangle(0, 0, 16, 16))
        End Using

        Return bmp
    End Function

    Public Sub Getir()
        ' Every step runs inside one Try. The first failure closes the connection, reports the
        ' error, and skips the rest of the load.
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cm As New SqlCommand
            cm.Connection = Baglan
            cm.Parameters.AddWithValue("@CarKod", If(CarKod, ""))
            ' The Cikislar CTE totals the quantity issued per tracking number and stock code.
            ' OUTER APPLY takes the request line with the highest TALHARFISID for the same stock
            ' code that still has a positive quantity left after issues; its TALHARONDEPO is used
            ' as SONRAKIDEPO when no work-order line matches the tracking number. SIPHARKALMIKTAR2
            ' scales the secondary quantity by the primary remainder. For example, 1000 ordered,
            ' 40 secondary and 260 remaining gives 260*40/1000 = 10.4, which is rounded to 10 when
            ' the units, with dots and spaces removed, are KG/KILOGRAM and AD/ADET.
            cm.CommandText = $"WITH Cikislar AS (
                SELECT 
                    C.TALCIKISTAKIPNO,
                    C.TALCIKISSTKKOD,
                    SUM(C.TALCIKISMIKTAR) AS ToplamCikisMiktar
                FROM {Islemler.SirketName}..TDEPTALCIKIS C
                GROUP BY C.TALCIKISTAKIPNO, C.TALCIKISSTKKOD
            )

            SELECT 
                   ISNULL((SELECT TOP 1 URTISHARDEPOKOD FROM {Islemler.SirketName}..TURTISHAR WHERE URTISHAROPRTAKIPNO=SIPHARTAKIPNO), Talep.TALHARONDEPO) AS SONRAKIDEPO,
	            ISNULL((SELECT TOP 1 URTROTAMUHKOD FROM {Islemler.SirketName}..TURTROTA WHERE URTROTAKOD=(SELECT TOP 1 URTISHAROPERASYON FROM {Islemler.SirketName}..TURTISHAR WHERE URTISHAROPRTAKIPNO=SIPHARTAKIPNO)),'') AS URTROTAMUHKOD,
                SIPHARTESMIKTAR AS SIPHARKALANMIKTAR2,
                CASE
                    WHEN UPPER(REPLACE(REPLACE(ISNULL(STKBIRIM, ''), '.', ''), ' ', '')) IN ('KG', 'KILOGRAM')
                         AND UPPER(REPLACE(REPLACE(ISNULL(STKBIRIM2, ''), '.', ''), ' ', '')) IN ('AD', 'ADET') THEN
                        ROUND(CASE
                            WHEN ISNULL(SIPHARMIKTAR, 0) = 0 THEN SIPHARMIKTAR2
                            ELSE (SIPHARKALMIKTAR * SIPHARMIKTAR2) / SIPHARMIKTAR
                        END, 0)
                    WHEN ISNULL(SIPHARMIKTAR, 0) = 0 THEN SIPHARMIKTAR2
                    ELSE (SIPHARKALMIKTAR * SIPHARMIKTAR2) / SIPHARMIKTAR
                END AS SIPHARKALMIKTAR2,
                *
            FROM {Islemler.SirketName}..SIPFIS WITH(NOLOCK)
            INNER JOIN {Islemler.SirketName}..SIPHAR WITH(NOLOCK) ON (SIPHARREFNO = SIPFISREFNO)
            INNER JOIN {Islemler.SirketName}..STKKART WITH(NOLOCK) ON (SIPHARSTKKOD = STKKOD)
            OUTER APPLY (
                SELECT TOP 1 T.TALHARONDEPO
                FROM {Islemler.SirketName}..TDEPTALHAR T
                LEFT JOIN Cikislar C 
                    ON T.TALHARTAKIPNO = C.TALCIKISTAKIPNO 
                   AND T.TALHARSTKKOD = C.TALCIKISSTKKOD
                WHERE  T.TALHARSTKKOD = SIPHARSTKKOD
                    AND (T.TALHARSTKMIKTAR - ISNULL(C.ToplamCikisMiktar, 0)) > 0
                ORDER BY T.TALHARFISID DESC -- veya tarih
            ) Talep

            WHERE SIPFISAKFLAG = '1' 
            AND SIPFISGCFLAG = '1'
            AND SIPHARKALMIKTAR > 0 
            AND SIPHARTESFLAG=0
            AND SIPHARCARKOD = @CarKod
            AND SIPHARSTKKOD = STKKOD
            AND SIPHARREFNO = SIPFISREFNO
            ORDER BY SIPFISTAR"

            Dim Dt As New DataTable
            ' The adapter keeps cm as its select command, so each later change to cm.CommandText
            ' followed by Fill runs the new query on the open connection.
            Dim Da As New SqlClient.SqlDataAdapter(cm)
            Da.Fill(Dt)
            GridControl1.DataSource = Dt

            GridControl2.DataSource = DtTeslim

            cm.CommandText = "select  * from IRSFISTIP," & Islemler.MasterName & "..IRSGENFISTIP where IRSFTONAY=1 AND IRSGENFISTIP.IRSGENFTNO=IRSFTNO
AND IRSGENFTTIP=1
ORDER BY IRSFTNO"
            Dim DtFisTip As New DataTable
            Da.Fill(DtFisTip)
            Me.txtIrsfisTip.Properties.DataSource = DtFisTip
            Me.txtIrsfisTip.Properties.ValueMember = "IRSFTNO"
            Me.txtIrsfisTip.Properties.DisplayMember = "IRSFTKOD"

            cm.CommandText = "select BASITEMNO,cast(BASITEMNO as varchar) + '-' + BASKOD as BASKOD from BASLIKTAN WITH(NOLOCK) 
WHERE BASMODUL=2 AND BASKONU=41 ORDER BY BASITEMNO"
            Dim DtAdresTip As New DataTable
            Da.Fill(DtAdresTip)
            Me.txtAdresTip.Properties.DataSource = DtAdresTip
            Me.txtAdresTip.Properties.ValueMember = "BASITEMNO"
            Me.txtAdresTip.Properties.DisplayMember = "BASKOD"

            ' With no approved slip type the form cannot work. The connection is closed, a message
            ' is shown and the form closes; otherwise the first slip type becomes the default.
            If DtFisTip.Rows.Count = 0 Then
                Baglan.Close()
                Msg.Mesaj("İrsaliye Fiş Tipi Bulunamadı ...", True)
                Me.Close()
                Exit Sub
            End If
            txtIrsfisTip.EditValue = DtFisTip.Rows(0).Item("IRSFTNO")
            Dim CarAdresNo As Integer = 0
            ' The account lookup uses the trimmed code. The address query below still uses the
            ' untrimmed @CarKod for ADRKOD1.
            cm.Parameters.AddWithValue("@CarKodTrim", CarKod.Trim)
            cm.CommandText = "select top 1 * FROM CARKART WHERE CARKOD=@CarKodTrim"
            Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
            If dr.Read Then
                txtCarKod.Text = CarKod
                txtCarUnvan.Text = dr.Item("CARUNVAN").ToString.Trim
                txtCarYetkili.Text = dr.Item("CARYETKILI").ToString.Trim
                txtVerDaire.Text = dr.Item("CARVERDAIRE").ToString.Trim
                txtVerNo.Text = dr.Item("CARVERHESNO").ToString.Trim
                ' A null or non-numeric address number throws here. The outer catch then closes the
                ' connection and skips the rest of the load.
                CarAdresNo = CInt(dr.Item("CARIRSADRNO").ToString)
                dr.Close()
                ' The address type is taken from the account's CARIRSADRNO. If the account is not
                ' found, CarAdresNo stays 0 and the address fields are left as they are.
                cm.CommandText = "SELECT TOP 1 * FROM ADRESLER WHERE ADRKOD1=@CarKod AND ADRTIP='" & CarAdresNo & "'
AND ADRMODUL=2"
                dr = cm.ExecuteReader
                If dr.Read Then
                    txtAdres1.Text = dr.Item("ADRADRES1").ToString.Trim
                    txtAdres2.Text = dr.Item("ADRADRES2").ToString.Trim
                    txtAdres3.Text = dr.Item("ADRADRES3").ToString.Trim
                    txtUlke.Text = dr.Item("ADRULKE").ToString.Trim
                    txtIl.Text = dr.Item("ADRIL").ToString.Trim
                    txtIlce.Text = dr.Item("ADRILCE").ToString.Trim
                    txtTelefon.Text = dr.Item("ADRTEL1").ToString.Trim
                    txtEposta.Text = dr.Item("ADREMAIL1").ToString.Trim
                    txtPostaKodu.Text = dr.Item("ADRPOSTAKOD").ToString.Trim
                    dr.Close()
                Else
                    dr.Close()

                End If
            Else
                dr.Close()
            End If
            SevkAdresGetir(txtCarKod.Text.Trim, CarAdresNo)
            ' GetirSorumlu closes and reopens Baglan and closes it at its end, so the connection
            ' may already be closed when the final check below runs.
            GetirSorumlu()
            BaslikGetir()

            txtOzKod1.Text = ObredexCommon.Obredex.Params.ParamList.Irsaliye.KFisOzelKodOnDegerOzelKod1
            txtOzKod2.Text = ObredexCommon.Obredex.Params.ParamList.Irsaliye.KFisOzelKodOnDegerOzelKod2
            txtOzKod3.Text = ObredexCommon.Obredex.Params.ParamList.Irsaliye.KFisOzelKodOnDegerOzelKod3
            ' The default depot code is applied only when the depot module is enabled and no depot
            ' has been entered yet.
            If Islemler.Config(0).MdlDepo Then
                If txtDepo.Text = "" Then txtDepo.Text = ObredexCommon.Obredex.Params.ParamList.Depo.KAnaDepoKodu
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the captions of the three special-code labels from the depot module's title settings.
    ''' On error the designer captions stay.
    ''' </summary>
    Public Sub BaslikGetir()
        Try
            Dim Title As New Obredex.Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.Depo)
            Dim t As Obredex.Data.Eta.Titles.IResult = Title.Islem(Obredex.Data.Eta.Titles.Type.GetBaslik)
            Me.lblOzKod1.Text = t.Saha1
            Me.lblOzKod2.Text = t.Saha2
            Me.lblOzKod3.Text = t.Saha3
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the user list from the master database into the receiver lookup, showing KULADI and
    ''' storing KULKOD.
    ''' </summary>
    Public Sub GetirSorumlu()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cm As New SqlCommand
            cm.Connection = Baglan
            cm.CommandText = "SELECT KULKOD,KULADI FROM " & Islemler.MasterName & "..TKULDETAY WITH(NOLOCK)"
            Dim DtSrm As New DataTable
            Dim Da As New SqlClient.SqlDataAdapter(cm)
            Da.Fill(DtSrm)
            Me.txtTeslimAlan.Properties.DataSource = DtSrm
            Me.txtTeslimAlan.Properties.ValueMember = "KULKOD"
            Me.txtTeslimAlan.Properties.DisplayMember = "KULADI"
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    ''' <summary>
    ''' The dimension and visual-check values come from the form's editors at call time, not from
    ''' the arguments. The work-order number goes into SIPHARACIKLAMA1 only when IsEmri is True. If
    ''' SertifikaNo is Nothing, the Trim call fails before the row is added, and the catch reports
    ''' the error.
    ''' </summary>
    Public Sub Teslim(Unvan As String, TakipNo As String, PartiNo As String, StkKod As String, StkCinsi As String, Birim As String, Birim2 As String, Miktar As Decimal, Miktar2 As Decimal, Aciklama As String, Kabul As String, GorselKontrol As String, barkod As String, Depo As String, RafKodu As String, SonrakiDepo As String, muhkod As String, SertifikaNo As String, IsEmri As Boolean, IsEmriNo As String, Optional BirimKg As Decimal = 0D)
        Try
            DtTeslim.Rows.Add(Unvan, TakipNo, PartiNo, StkKod, StkCinsi, Birim, Birim2, Miktar, Miktar2, Aciklama, If(IsEmri, IsEmriNo, ""), Kabul, barkod, Depo, RafKodu, SonrakiDepo, muhkod, SertifikaVarMi(), SertifikaNo.Trim, BoyutsalPartiDegeri(txtEnNormal, txtEnOlculen1, txtEnOlculen2), BoyutsalPartiDegeri(txtBoyNormal, txtBoyOlculen1, txtBoyOlculen2), BoyutsalPartiDegeri(txtKalinlikNormal, txtKalinlikOlculen1, txtKalinlikOlculen2), RadioDurumMetni(chkpaslanma), RadioDurumMetni(chkambalaj), RadioDurumMetni(chkboya), RadioDurumMetni(chkKorozyon), RadioDurumMetni(chkDeformasyon), RadioKaliteMetni(chkAmbalajDurumu), RadioKaliteMetni(chkBoyaKaplama), BirimKg, IsEmri)
            ' Marks the new row as unchanged before Hesapla runs.
            DtTeslim.AcceptChanges()
            Hesapla()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a "Name=value;" string with the same pairing of radio groups to defect names that
    ''' Teslim uses for the MALHAR columns.
    ''' </summary>
    Private Function GorselKontrolMetni() As String
        Try
            Return "Paslanma=" & RadioDurumMetni(chkpaslanma) & ";" &
                   "Marullanma=" & RadioDurumMetni(chkambalaj) & ";" &
                   "Dalgalanma=" & RadioDurumMetni(chkboya) & ";" &
                   "Korozyon=" & RadioDurumMetni(chkKorozyon) & ";" &
                   "Deformasyon=" & RadioDurumMetni(chkDeformasyon) & ";" &
                   "AmbalajDurumu=" & RadioKaliteMetni(chkAmbalajDurumu) & ";" &
                   "BoyaKaplama=" & RadioKaliteMetni(chkBoyaKaplama)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns "Var" only when the value converts to 1. Nothing, any other number, or a value that
    ''' fails CInt gives "Yok".
    ''' </summary>
    Private Function RadioDurumMetni(kontrol As DevExpress.XtraEditors.RadioGroup) As String
        Try
            If kontrol.EditValue Is Nothing Then Return "Yok"
            Return If(CInt(kontrol.EditValue) = 1, "Var", "Yok")
        Catch ex As Exception
            Return "Yok"
        End Try
    End Function
    ''' <summary>
    ''' Same rule as RadioDurumMetni with quality words: 1 gives "İyi", and anything else, including
    ''' errors, gives "Kötü".
    ''' </summary>
    Private Function RadioKaliteMetni(kontrol As DevExpress.XtraEditors.RadioGroup) As String
        Try
            If kontrol.EditValue Is Nothing Then Return "Kötü"
            Return If(CInt(kontrol.EditValue) = 1, "İyi", "Kötü")
        Catch ex As Exception
            Return "Kötü"
        End Try
    End Function
    ''' <summary>
    ''' First accepts an edit value of "1" or "Var", ignoring case. If that fails, it checks the
    ''' selected item's value for "1" and its description for "Var". Any error counts as no
    ''' certificate.
    ''' </summary>
    Private Function SertifikaVarMi() As Boolean
        Try
            If rgSertifika.EditValue IsNot Nothing Then
                Dim deger As String = rgSertifika.EditValue.ToString.Trim

                If deger = "1" OrElse deger.Equals("Var", StringComparison.OrdinalIgnoreCase) Then Return True
            End If
            If rgSertifika.SelectedIndex >= 0 AndAlso rgSertifika.SelectedIndex < rgSertifika.Properties.Items.Count Then
                Dim secilenItem = rgSertifika.Properties.Items(rgSertifika.SelectedIndex)

                If secilenItem.Value IsNot Nothing AndAlso secilenItem.Value.ToString.Trim = "1" Then Return True

                If secilenItem.Description IsNot Nothing AndAlso secilenItem.Description.ToString.Trim.Equals("Var", StringComparison.OrdinalIgnoreCase) Then Return True

            End If
            Return False
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the certificate-number editor only when a certificate is present. It clears the editor
    ''' when hidden, so a number typed earlier does not remain.
    ''' </summary>
    Private Sub SertifikaNoAlaniGuncelle()
        Dim varMi As Boolean = SertifikaVarMi()

        lblSertifikaNo.Visible = varMi
        txtSertifikaNo.Visible = varMi
        If Not varMi Then txtSertifikaNo.Text = ""

    End Sub
    ''' <summary>
    ''' DBNull turns into an empty string through ToString, so it returns 0 here, as do blank text
    ''' and any value that CDec cannot convert.
    ''' </summary>
    Private Function DegerDecimal(deger As Object) As Decimal
        Try
            If deger Is Nothing OrElse deger.ToString.Trim = "" Then Return 0D
            Return CDec(deger)
        Catch ex As Exception
            Return 0D
        End Try
    End Function
    ''' <summary>
    ''' Uses the primary ordered quantity first and falls back to the secondary one. For example,
    ''' 250 accepted of 1000 ordered gives 0.25; with 0 primary and 40 secondary, accepting 10 also
    ''' gives 0.25. When both are 0 it returns 0.
    ''' </summary>
    Private Function KabulOrani(siparisSatiri As DataRow, kabulMiktar As Decimal, kabulMiktar2 As Decimal) As Decimal
        Dim sipMiktar As Decimal = DegerDecimal(siparisSatiri("SIPHARMIKTAR"))
        If sipMiktar <> 0 Then Return kabulMiktar / sipMiktar

        Dim sipMiktar2 As Decimal = DegerDecimal(siparisSatiri("SIPHARMIKTAR2"))
        If sipMiktar2 <> 0 Then Return kabulMiktar2 / sipMiktar2

        Return 0D
    End Function
    ''' <summary>
    ''' Scales a field of the order line by the ratio, rounded to 6 decimals away from zero. For
    ''' example, 1234.56 * 0.25 = 308.64.
    ''' </summary>
    Private Function KabulTutari(siparisSatiri As DataRow, alanAdi As String, kabulOrani As Decimal) As Decimal
        Return Math.Round(DegerDecimal(siparisSatiri(alanAdi)) * kabulOrani, 6, MidpointRounding.AwayFromZero)
    End Function


    ''' <summary>
    ''' Math.Round on a Decimal without a mode rounds midpoints to even, so 2.345 becomes 2.34.
    ''' </summary>
    Private Function BoyutsalEditDegeri(deger As Object) As Decimal
        Return Math.Round(DegerDecimal(deger), 2)
    End Function

    ''' <summary>
    ''' Overwrites the given command's text, so the caller's previous query is lost. A NULL or empty
    ''' scalar yields 0.
    ''' </summary>
    Private Function SqlDecimalDegeri(komut As SqlCommand, sql As String) As Decimal
        komut.CommandText = sql
        Return DegerDecimal(komut.ExecuteScalar)
    End Function

    ''' <summary>
    ''' Decides the primary quantity to post against the order. Without a secondary acceptance or a
    ''' secondary ordered amount, it returns the accepted quantity. Otherwise it adds the secondary
    ''' already recorded for the tracking number, this session's earlier secondary and the current
    ''' one. When that total reaches the ordered secondary, for example 30+0+10 against 40, it
    ''' returns the remaining primary quantity (e.g. 252.3 instead of a weighed 250) so the line is
    ''' fully closed.
    ''' </summary>
    Private Function SiparisKapamaMiktari(komut As SqlCommand, siparisSatiri As DataRow, kabulMiktar As Decimal, kabulMiktar2 As Decimal, oturumKabulMiktar2 As Decimal) As Decimal
        If kabulMiktar2 <= 0D Then Return kabulMiktar

        Dim sipMiktar2 As Decimal = DegerDecimal(siparisSatiri("SIPHARMIKTAR2"))
        If sipMiktar2 <= 0D Then Return kabulMiktar

        ' Single quotes are doubled because the tracking number is placed inside a SQL string
        ' literal.
        Dim takipNo As String = siparisSatiri("SIPHARTAKIPNO").ToString.Replace("'", "''")
        Dim kayitliMiktar2 As Decimal = SqlDecimalDegeri(komut, $"SELECT ISNULL(SUM(SIPHARMIKTAR2),0) FROM {Islemler.SirketName}..SIPHAR WHERE SIPHARAKFLAG='2' AND SIPHARGCFLAG='1' AND SIPHARTAKIPNO='{takipNo}'")

        If kayitliMiktar2 + oturumKabulMiktar2 + kabulMiktar2 < sipMiktar2 Then Return kabulMiktar
        Dim kalanMiktar As Decimal = DegerDecimal(siparisSatiri("SIPHARKALMIKTAR"))
        Return If(kalanMiktar > 0D, kalanMiktar, kabulMiktar)
    End Function
    ''' <summary>
    ''' Negative and zero give 0; other values round to whole units away from zero, so 2.5 becomes
    ''' 3.
    ''' </summary>
    Private Function TamAdetDegeri(deger As Decimal) As Decimal
        If deger <= 0D Then Return 0D
        Return Math.Round(deger, 0, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Prefers the first nonzero measurement, then the second, then the nominal value. For example,
    ''' an empty first measurement, 1502 as the second and 1500 nominal give 1502.
    ''' </summary>
    Private Function BoyutsalPartiDegeri(normalDeger As DevExpress.XtraEditors.TextEdit,
                                         olculen1 As DevExpress.XtraEditors.TextEdit,
                                         olculen2 As DevExpress.XtraEditors.TextEdit) As Decimal
        Dim deger As Decimal = DegerDecimal(olculen1.EditValue)
        If deger <> 0D Then Return deger

        deger = DegerDecimal(olculen2.EditValue)
        If deger <> 0D Then Return deger

        Return DegerDecimal(normalDeger.EditValue)
    End Function

    ''' <summary>
    ''' Returns an empty string both for DBNull and for a column the reader does not have, since the
    ''' lookup error is caught.
    ''' </summary>
    Private Function OkuyucuAlan(dr As SqlDataReader, alanAdi As String) As String
        Try
            If dr(alanAdi) Is DBNull.Value Then Return ""
            Return dr(alanAdi).ToString.Trim
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' A Nothing or blank unit falls back to the default caption. For example, ("Miktar", "KG",
    ''' True) gives "Gelen KG".
    ''' </summary>
    Private Function BirimBasligi(varsayilanBaslik As String, birim As String, Optional gelen As Boolean = False) As String
        birim = If(birim, "").Trim
        If birim = "" Then Return varsayilanBaslik
        Return If(gelen, "Gelen " & birim, birim)
    End Function

End Class
