Imports System.Data.SqlClient

Namespace Obredex.Satinalma
    ''' <summary>The user on whose behalf purchase-request activities are recorded.</summary>
    Public Class ISatinAlma
        ''' <summary>
        ''' Read-only after construction; written into every activity row as AKTKULKOD and
        ''' AKTKULADI.
        ''' </summary>
        Public ReadOnly KulKod, KulAdi As String

        Public Sub New(_KulKod As String, _KulAdi As String)
            KulKod = _KulKod
            KulAdi = _KulAdi
        End Sub
    End Class
End Namespace

Namespace Obredex.Data.PrileZo.Manage
    Public Class ManegeSatinalma
        Private ReadOnly SatinAlma As Satinalma.ISatinAlma

        Public Sub New(_Cm As SqlCommand, _Master As String, _KulKod As String, _SatinAlma As Satinalma.ISatinAlma)
            SatinAlma = _SatinAlma
        End Sub

        ''' <summary>Records an activity of a purchase request (SATTALEP) in SATTALEPAKTIVITE.</summary>
        Public Sub GetAktiviteKayit(Cm As SqlCommand, Sirket As String, SiparisRefNo As Integer, TeklifId As Integer, TalepId As Integer, Aciklama1 As String, Aciklama2 As String, Aciklama3 As String, TakipNo As String, Aktivite As Enums.SatinAlmaTalepleri)
            Cm.Parameters.Clear()
            Cm.Parameters.AddWithValue("@TalId", TalepId)
            Cm.Parameters.AddWithValue("@Tip", CInt(Aktivite))
            Cm.Parameters.AddWithValue("@TakipNo", TakipNo)
            Cm.Parameters.AddWithValue("@KulKod", SatinAlma.KulKod)
            Cm.Parameters.AddWithValue("@KulAdi", SatinAlma.KulAdi)
            ' The time stamp is the client's local clock at the call, not the server's.
            Cm.Parameters.AddWithValue("@Tar", Now)
            ' Writes one row per call; the company prefix picks the database, and nothing is
            ' checked against SATTALEP first.
            Cm.CommandText = "INSERT INTO " & Sirket & "..SATTALEPAKTIVITE(AKTTALID,AKTTIP,AKTTAKIPNO,AKTKULKOD,AKTKULADI,AKTTAR) VALUES(@TalId,@Tip,@TakipNo,@KulKod,@KulAdi,@Tar)"
            Cm.ExecuteNonQuery()
            Cm.Parameters.Clear()
        End Sub
    End Class
End Namespace
