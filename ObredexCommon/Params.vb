Imports System.Data.SqlClient
Imports System.Reflection

Namespace Obredex.Params
    ''' <summary>The company's modules (TSIRKET in the master database); Islemler.Config(0) is the current company.</summary>
    Public Class SirketConfig
        Public MdlDepo As Boolean
        Public MdlUretimIsEmri As Boolean
    End Class

    ''' <summary>
    ''' The program's parameters by group. Each Shared field of a group is read from the company's
    ''' TPARAMETRE row whose PARGRUP is the group's name and PARAD the field's name; a field with no
    ''' row is empty or zero.
    ''' </summary>
    Public NotInheritable Class ParamList
        Public NotInheritable Class Irsaliye
            Public Shared KFisOzelKodOnDegerOzelKod1 As String
            Public Shared KFisOzelKodOnDegerOzelKod2 As String
            Public Shared KFisOzelKodOnDegerOzelKod3 As String
            Public Shared GFisOzelKodZorunlu1 As Integer
            Public Shared GFisOzelKodZorunlu2 As Integer
            Public Shared GFisOzelKodZorunlu3 As Integer
        End Class

        Public NotInheritable Class Depo
            Public Shared KAnaDepoKodu As String
            Public Shared KKabulDepoKodu As String
            Public Shared KRedDepoKodu As String
            Public Shared KSartliKabulDepoKodu As String
            Public Shared KKaliteKabulDepoKodu As String
            Public Shared KKaliteRedDepoKodu As String
            Public Shared KKaliteSartliKabulDepoKodu As String
            Public Shared GDepoPartiKoduTakipNoOlsun As Integer
            Public Shared GOtomatikBirimDonusum As Integer
        End Class

        Public NotInheritable Class Uretim
            Public Shared KIsEmriKapamaFisTipi As Integer
        End Class

        Public Shared Sub Yukle(cm As SqlCommand)
            cm.CommandText = "SELECT PARGRUP,PARAD,PARDEGER FROM TPARAMETRE"
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(cm)
                da.Fill(dt)
            End Using
            For Each grup In GetType(ParamList).GetNestedTypes()
                For Each alan In grup.GetFields(BindingFlags.Public Or BindingFlags.Static)
                    Dim deger As Object = If(alan.FieldType Is GetType(String), "", Activator.CreateInstance(alan.FieldType))
                    For Each dr As DataRow In dt.Rows
                        If dr("PARGRUP").ToString.Trim = grup.Name AndAlso dr("PARAD").ToString.Trim = alan.Name Then
                            deger = System.Convert.ChangeType(dr("PARDEGER").ToString.Trim, alan.FieldType)
                        End If
                    Next
                    alan.SetValue(Nothing, deger)
                Next
            Next
        End Sub
    End Class
End Namespace
