Imports System.Data.SqlClient

''' <summary>
''' The session of the program: connection, company and master databases, user, paths and the
''' company's settings. A class with Shared members, not a Module, so that its Path does not
''' clash with System.IO.Path where both namespaces are imported.
''' </summary>
Public NotInheritable Class Islemler
    Public Shared Connection As SqlConnection
    Public Shared Command As SqlCommand
    Public Shared ApplicationName As String
    Public Shared SirketName As String
    Public Shared MasterName As String
    Public Shared KulKod As String
    Public Shared KulAdi As String
    Public Shared KulSevNo As Integer
    Public Shared Uygulama As Obredex.Enums.Uygulama
    Public Shared LayoutPath As String
    Public Shared Config As New List(Of Obredex.Params.SirketConfig)

    Public NotInheritable Class Path
        Public Shared DizaynPath As String
        Public Shared KaliteSertifikaPath As String
    End Class

    Public NotInheritable Class Ozellikler
        Public Shared IsyeriKodu As String = ""
    End Class

    ''' <summary>Decimal places of quantity columns.</summary>
    Public NotInheritable Class HaneBoy
        Public Shared Miktar As Integer = 2
    End Class

    ''' <summary>
    ''' Opens the session: the company is the connection's Initial Catalog; the user's name and
    ''' person number come from the master database (TKULDETAY), the company's modules and
    ''' features from TSIRKET, and the parameters from the company's TPARAMETRE.
    ''' </summary>
    Public Shared Sub Baslat(baglanti As String, master As String, kullanici As String, _uygulama As Obredex.Enums.Uygulama, layout As String, dizayn As String, sertifika As String)
        Connection = New SqlConnection(baglanti)
        Command = New SqlCommand With {.Connection = Connection}
        SirketName = New SqlConnectionStringBuilder(baglanti).InitialCatalog
        MasterName = master
        KulKod = kullanici
        Uygulama = _uygulama
        LayoutPath = layout
        Path.DizaynPath = dizayn
        Path.KaliteSertifikaPath = sertifika
        Connection.Open()
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@KulKod", kullanici)
            Command.CommandText = "SELECT KULADI,KULSEVNO FROM " & master & "..TKULDETAY WHERE KULKOD=@KulKod"
            Using dr = Command.ExecuteReader
                If Not dr.Read Then Throw New InvalidOperationException("Kullanıcı bulunamadı: " & kullanici)
                KulAdi = dr("KULADI").ToString.Trim
                KulSevNo = CInt(dr("KULSEVNO"))
            End Using
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@Sirket", SirketName)
            Command.CommandText = "SELECT * FROM " & master & "..TSIRKET WHERE SRKDB=@Sirket"
            Config.Clear()
            Using dr = Command.ExecuteReader
                While dr.Read
                    Config.Add(New Obredex.Params.SirketConfig With {.MdlDepo = CBool(dr("SRKMDLDEPO")), .MdlUretimIsEmri = CBool(dr("SRKMDLURETIMISEMRI"))})
                    Ozellikler.IsyeriKodu = dr("SRKISYERIKODU").ToString.Trim
                    HaneBoy.Miktar = CInt(dr("SRKHANEMIKTAR"))
                End While
            End Using
            If Config.Count = 0 Then Throw New InvalidOperationException("Şirket tanımı bulunamadı: " & SirketName)
            Command.Parameters.Clear()
            Obredex.Params.ParamList.Yukle(Command)
        Finally
            Command.Parameters.Clear()
            Connection.Close()
        End Try
    End Sub
End Class
