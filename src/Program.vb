Imports ObredexCommon

''' <summary>The start: opens the session from the settings and shows the list of suppliers with open orders.</summary>
Module Program
    Sub Main()
        Baslat()
        Application.EnableVisualStyles()
        Application.Run(New FrmSiparisTedList)
    End Sub

    Sub Baslat()
        With My.Settings
            Islemler.Baslat(.Baglan, .MasterName, .KulKod, CType([Enum].Parse(GetType(Obredex.Enums.Uygulama), .Uygulama), Obredex.Enums.Uygulama), .LayoutPath, .DizaynPath, .KaliteSertifikaPath)
        End With
    End Sub
End Module
