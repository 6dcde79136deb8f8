Imports System.Data.SqlClient

Namespace Obredex.Data.Eta
    ''' <summary>Captions of a module's special-code fields, from the company's OZKODBASLIK.</summary>
    Public Class Titles
        Public Enum Type
            GetBaslik
        End Enum

        ''' <summary>
        ''' Fields start empty, so a module with no caption row gives three empty strings.
        ''' </summary>
        Public Class IResult
            Public Saha1 As String = ""
            Public Saha2 As String = ""
            Public Saha3 As String = ""
        End Class

        Private ReadOnly Cm As SqlCommand
        Private ReadOnly Modul As Enums.Moduller

        Public Sub New(_Cm As SqlCommand, _Modul As Enums.Moduller)
            Cm = _Cm
            Modul = _Modul
        End Sub

        Public Function Islem(Tip As Type) As IResult
            Dim Sonuc As New IResult
            ' Opens the connection only when the caller left it closed and, in Finally, closes
            ' only what it opened here, so a caller's open connection and transaction stay as they
            ' were.
            Dim Acildi As Boolean = Cm.Connection.State <> ConnectionState.Open
            If Acildi Then Cm.Connection.Open()
            Try
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@Modul", CInt(Modul))
                ' No database prefix, so OZKODBASLIK is read from the connection's current
                ' database.
                Cm.CommandText = "SELECT SAHA1,SAHA2,SAHA3 FROM OZKODBASLIK WHERE MODUL=@Modul"
                Using dr = Cm.ExecuteReader
                    ' Only the first matching row is used.
                    If dr.Read Then
                        Sonuc.Saha1 = dr("SAHA1").ToString.Trim
                        Sonuc.Saha2 = dr("SAHA2").ToString.Trim
                        Sonuc.Saha3 = dr("SAHA3").ToString.Trim
                    End If
                End Using
            Finally
                Cm.Parameters.Clear()
                If Acildi Then Cm.Connection.Close()
            End Try
            Return Sonuc
        End Function
    End Class
End Namespace

Namespace Obredex
    ''' <summary>Declared by the receipt form; it calls no member of it.</summary>
    Public Class Convert
    End Class
End Namespace
