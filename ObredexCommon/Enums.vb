Namespace Obredex.Enums
    Public Enum Uygulama
        Eta
        Netsis
    End Enum

    Public Enum Moduller
        Eta
        Depo
        Uretim
    End Enum

    ''' <summary>Kinds of production slip types (URTGENFTTIP in the master database's TURTGENFISTIP).</summary>
    Public Enum FisTip
        Uretim = 1
        IsEmriKapama = 2
    End Enum

    ''' <summary>Activities recorded on a purchase request (SATTALEPAKTIVITE.AKTTIP).</summary>
    Public Enum SatinAlmaTalepleri
        Kabul = 5
    End Enum
End Namespace

Namespace Obredex.Enums.Eta
    ''' <summary>Subjects of special codes (OZELKOD.OZKONU).</summary>
    Public Enum OzKodKonu
        Irsaliye = 41
        Irsaliye2 = 42
        Irsaliye3 = 43
    End Enum
End Namespace

Namespace Obredex.Enums.Design
    ''' <summary>Modules of print designs; each has its folder under Islemler.Path.DizaynPath.</summary>
    Public Enum Moduller
        MalKabulIrsaliyesi = 1
    End Enum
End Namespace
