' Lists the accounts that still have open orders awaiting delivery and opens a goods receipt
' screen for the one the user double-clicks. Liste rebuilds the grid. Under Netsis it binds a flat
' table of accounts. Otherwise it fills one DataSet with the accounts and their open order lines,
' linked by account code. Load, each change to the search box, the refresh button and the closing
' of a receipt screen all call Liste. Every call reopens the one shared connection, Baglan.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports ObredexCommon.Islemler
Imports ObredexCommon.Islemler.Command
Public Class FrmSiparisTedList
  ''' <summary>
  ''' Liste closes this first if it is still open, so a call that failed before its own Close does
  ''' not make the next Open fail.
  ''' </summary>
  Dim Baglan As New SqlClient.SqlConnection(Connection.ConnectionString)
  Public Msg As New ObredexCommon.Obredex.Editors.Messages(If(ApplicationName Is Nothing, Application.ProductName, ApplicationName))
  ''' <summary>
  ''' Layouts are stored per user under the layout folder, keyed by user code or, failing that, the
  ''' machine name.
  ''' </summary>
  Public Lay As New ObredexCommon.Obredex.Editors.SaveRestore(If(LayoutPath Is Nothing, Application.StartupPath & "\users", LayoutPath), If(KulKod Is Nothing, My.Computer.Name, KulKod))
  Private Sub FrmSiparisTedList_Load(sender As Object, e As EventArgs) Handles Me.Load
    Try
      Liste()
      Lay.EventObject(GridView1, Name)
      Dim tfgrid As New ObredexCommon.Obredex.Views.Grid(GridView1)
      Dim tfgridKalemler As New ObredexCommon.Obredex.Views.Grid(GridViewKalemler)
      tfgrid.ListeAyar(50, True)
      tfgridKalemler.ListeAyar(50, True)
      GridView1.ClearColumnsFilter()
    Catch ex As Exception
    End Try
  End Sub
  Sub Liste()
    Try
      If Baglan.State = ConnectionState.Open Then
        Baglan.Close()
      End If
      Baglan.Open()
      Dim Komut As New SqlClient.SqlCommand
      Komut.Connection = Baglan
      Select Case Uygulama
        Case ObredexCommon.Obredex.Enums.Uygulama.Netsis
          ' This branch never reads txtAra, so typing in the search box only re-runs the same
          ' query.
          Komut.CommandText = "select CARI_KOD AS CARKOD,CARI_ISIM AS CARUNVAN,
ISNULL(RAPOR_KODU1,'') AS CAROZKOD1,
ISNULL(RAPOR_KODU2,'') AS CAROZKOD2,
ISNULL(RAPOR_KODU3,'') AS CAROZKOD3,
ISNULL(RAPOR_KODU4,'') AS CAROZKOD4,
ISNULL(RAPOR_KODU5,'') AS CAROZKOD5 from TBLCASABIT where CARI_KOD IN (
SELECT DISTINCT CARI_KODU FROM TBLSIPAMAS FIS WHERE FIS.FATIRS_NO IN (SELECT DISTINCT FISNO FROM TBLSIPATRA WHERE (STHAR_GCMIK-FIRMA_DOVTUT)>0 AND STHAR_FTIRSIP=7))
ORDER BY CARUNVAN"
          Dim da As New SqlClient.SqlDataAdapter(Komut)
          Dim dtTedarikci As New DataTable
          da.Fill(dtTedarikci)
          GridControl1.DataSource = dtTedarikci
        Case Else
          ' Here '*' becomes the SQL wildcard and the text is uppercased with Turkish rules, so
          ' "i" turns into "İ". For example, "ab*c" becomes "AB%C" and is searched as "%AB%C%".
          Dim sSiparisIsaretArama As String = txtAra.Text.Trim.Replace("*", "%").ToUpper(New Globalization.CultureInfo("tr-TR"))
          Dim sSiparisAramaSQL As String = ""
          ' The parameter and the LIKE clause are added under the same condition, so @Ara exists
          ' exactly when the query uses it.
          If sSiparisIsaretArama <> "" Then
            sSiparisAramaSQL = "%" & sSiparisIsaretArama & "%"
            Komut.Parameters.AddWithValue("@Ara", sSiparisAramaSQL)
          End If

          ' An account appears only if it has an order of a delivery-matching type that is not yet
          ' delivered and has at least one line with remaining quantity. The search matches
          ' against the title, code, contact and five special codes joined by spaces.
          Komut.CommandText = "SELECT DISTINCT CARKART.*
FROM SIPFIS WITH(NOLOCK)
JOIN CARKART WITH(NOLOCK) ON CARKOD = SIPFISCARKOD
JOIN SIPFISTIP WITH(NOLOCK) ON SIPFISTIP.SIPFTNO = SIPFIS.SIPFISTIPI
WHERE SIPFISAKFLAG=1 and CARKOD=SIPFISCARKOD AND  SIPFISGCFLAG=1 AND
(SELECT COUNT(*) FROM SIPHAR WITH(NOLOCK) WHERE SIPHARREFNO=SIPFISREFNO   AND SIPHARKALMIKTAR>0)>0
AND SIPFISAKFLAG=1 
    AND SIPFISTIP.SIPFTTESLIMKARSILA = 1
AND  SIPFISTESLIMFLAG=0
" & If(sSiparisAramaSQL = "", "", "AND UPPER(ISNULL(SIPFISCARUNVAN,'') + ' ' + ISNULL(CARKOD,'') + ' ' + ISNULL(CARYETKILI,'') + ' ' + ISNULL(CAROZKOD1,'') + ' ' + ISNULL(CAROZKOD2,'') + ' ' + ISNULL(CAROZKOD3,'') + ' ' + ISNULL(CAROZKOD4,'') + ' ' + ISNULL(CAROZKOD5,'')) LIKE @Ara") & "
order by CARUNVAN"

          Dim dsSiparis As New DataSet
          Dim daTedarikci As New SqlClient.SqlDataAdapter(Komut)
          daTedarikci.Fill(dsSiparis, "Tedarikci")

          ' Komut is reused. The line query ignores the search, so it also loads lines for
          ' accounts that the search has hidden.
          Komut.CommandText = "SELECT 
SIPFISCARKOD,
SIPFISEVRAKNO1,
SIPFISTAR,
SIPHARTAKIPNO,
SIPHARSTKKOD,
SIPHARSTKCINS,
SIPHARSTKBRM,
SIPHARKALMIKTAR,
SIPHARACIKLAMA
FROM SIPFIS WITH(NOLOCK)
JOIN SIPHAR WITH(NOLOCK) ON SIPHARREFNO=SIPFISREFNO
JOIN SIPFISTIP WITH(NOLOCK) ON SIPFISTIP.SIPFTNO=SIPFIS.SIPFISTIPI
WHERE SIPFISAKFLAG=1
AND SIPFISGCFLAG=1
AND SIPHARKALMIKTAR>0
AND SIPHARTESFLAG=0
AND SIPFISTIP.SIPFTTESLIMKARSILA=1"
          Dim daKalemler As New SqlClient.SqlDataAdapter(Komut)
          daKalemler.Fill(dsSiparis, "Kalem")

          ' The final False creates no constraint, so lines whose account was filtered out of
          ' Tedarikci do not raise an error.
          dsSiparis.Relations.Add(
            "BekleyenKalemler",
            dsSiparis.Tables("Tedarikci").Columns("CARKOD"),
            dsSiparis.Tables("Kalem").Columns("SIPFISCARKOD"), False)

          GridControl1.DataSource = dsSiparis.Tables("Tedarikci")
      End Select
      If Baglan.State = ConnectionState.Open Then
        Baglan.Close()
      End If
    Catch ex As Exception
      Msg.Hata(ex)
    End Try
  End Sub
  Private Sub txtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
    Try
      ' Clearing the text raises TextChanged, which reloads the unfiltered list.
      txtAra.Text = ""
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Each keystroke re-runs every query in Liste.
  ''' </summary>
  Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
    Try
      Liste()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
    Try
      ' Both branches expose the account code as CARKOD, so this works under either application.
      Dim frm As New FrmMalKabul(GridView1.GetFocusedRowCellValue("CARKOD").ToString.Trim)
      ' Without an approved waybill type the receipt screen closes itself while it is built.
      If frm.IsDisposed Then Exit Sub
      frm.Yeni(True)
      frm.Show()
      ' Show does not wait, so this refresh runs before the receipt is entered; the list is
      ' refreshed again when the receipt screen closes.
      Liste()
      AddHandler frm.FormClosed, Sub() Liste()

    Catch ex As Exception
      Msg.Hata(ex)
    End Try
  End Sub

  Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
    Try
      Liste()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
    Try
      Dim frm As New ObredexForms.FrmExport(GridView1, Name)
      frm.Show()
    Catch ex As Exception
      Msg.Hata(ex)
    End Try
  End Sub

  Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
    Try
      Me.Close()
    Catch ex As Exception
    End Try
  End Sub
End Class
