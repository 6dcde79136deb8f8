Namespace Obredex.Data.Eta.Models
    ' Documents written by the Manage classes. Every field of a simple type is a column of the
    ' table that the class is named after; list fields hold the lines.
    Public Class ModelIrsaliyeGrup
        ''' <summary>
        ''' A waybill header. CreateIrsaliye writes every non-list field to the IRSFIS column of the
        ''' same name, so a field added here needs that column, and a column with no field here is
        ''' left to the database.
        ''' </summary>
        Public Class IRSFIS
            Public IRSFISTAR As Date
            ''' <summary>
            ''' 0 asks CreateIrsaliye for the next number; any other value replaces the waybill
            ''' saved under it. After the call it holds the number used.
            ''' </summary>
            Public IRSFISREFNO As Integer
            ''' <summary>
            ''' Integer, Decimal and Date fields can't be Nothing, so an unset one is written as its
            ''' type's default value, 0 for the numbers.
            ''' </summary>
            Public IRSFISTIPI As Integer
            Public IRSFISKAYNAK As Integer
            ''' <summary>
            ''' Drawn from the table's highest value when 0, kept as it is otherwise; returned as
            ''' StkRefNo.
            ''' </summary>
            Public IRSFISSTKREFNO As Integer
            ''' <summary>
            ''' String fields left Nothing are written as empty strings, not NULL.
            ''' </summary>
            Public IRSFISVERDAIRE As String
            Public IRSFISVERHESNO As String
            Public IRSFISCARKOD As String
            Public IRSFISCARUNVAN As String
            Public IRSFISEVRAKNO1 As String
            Public IRSFISHAZTAR As Date
            Public IRSFISHAZKOD As String
            Public IRSFISADRES1 As String
            Public IRSFISADRES2 As String
            Public IRSFISADRES3 As String
            Public IRSFISULKE As String
            Public IRSFISIL As String
            Public IRSFISILCE As String
            Public IRSFISPOSTAKOD As String
            Public IRSFISSAAT As String
            Public IRSFISADRESNO As Integer
            Public IRSFISGCFLAG As Integer
            Public IRSFISISYKOD As String
            Public IRSFISSEVNO As Integer
            Public IRSFISFATADRNO As Integer
            Public IRSFISFATADR1 As String
            Public IRSFISFATADR2 As String
            Public IRSFISFATADR3 As String
            Public IRSFISFATADRIL As String
            Public IRSFISFATADRILCE As String
            Public IRSFISFATADRULKE As String
            Public IRSFISDOVTAR As Date
            Public IRSFISFATADRPOSTA As String
            Public IRSFISFATADRTELEFON As String
            Public IRSFISTESLIMEDEN As String
            Public IRSFISADRTARIH As Date
            Public IRSFISARACPLAKA As String
            Public IRSFISEPOSTA As String
            Public IRSFISGONDERIMSEKLI As Integer
            Public IRSFISVERKIMTIP As Integer
            Public IRSFISFATKONT As Integer
            Public IRSFISOZKOD1 As String
            Public IRSFISOZKOD2 As String
            Public IRSFISOZKOD3 As String
            Public IRSFISKDVORANI As Decimal
            ''' <summary>
            ''' Being generic, this list is skipped by Ekle; each entry is written as its own IRSHAR
            ''' row.
            ''' </summary>
            Public IRSHAREKET As New List(Of IRSHAR)
            ''' <summary>
            ''' Also skipped by Ekle, and not written anywhere by CreateIrsaliye.
            ''' </summary>
            Public IRSTOPLAM As New List(Of IRSFISTOPLAM)
        End Class
        ''' <summary>
        ''' One waybill line, a row of IRSHAR.
        ''' </summary>
        Public Class IRSHAR
            ''' <summary>
            ''' Overwritten with the header's number before the line is written; it is how lines
            ''' find their header and how a replace deletes them.
            ''' </summary>
            Public IRSHARREFNO As Integer
            Public IRSHARCARKOD As String
            Public IRSHARSTKKOD As String
            Public IRSHARSTKCINS As String
            Public IRSHARMIKTAR As Decimal
            Public IRSHARMUHKOD As String
            Public IRSHARACIKLAMA As String
            Public IRSHARACIKLAMA1 As String
            Public IRSHARPARTINO As String
            Public IRSHARSTKBRM As String
            Public IRSHARMIKTAR2 As Decimal
            Public IRSHARMIKTAR3 As Decimal
            Public IRSHARMIKTAR4 As Decimal
            Public IRSHARMIKTAR5 As Decimal
            Public IRSHARFIYTIP As Integer
            Public IRSHARFIYAT As Decimal
            Public IRSHARTUTAR As Decimal
            Public IRSHARDOVKOD As String
            Public IRSHARDOVTUR As String
            Public IRSHARDOVTUTAR As Decimal
            Public IRSHAROZKOD As String
            Public IRSHARKDVYUZ As Decimal
            Public IRSHARISKYUZ1 As Decimal
            Public IRSHARISKYUZ2 As Decimal
            Public IRSHARISKYUZ3 As Decimal
            Public IRSHARISKYUZ4 As Decimal
            Public IRSHARISKYUZ5 As Decimal
            Public IRSHARISKYTUT1 As Decimal
            Public IRSHARISKYTUT2 As Decimal
            Public IRSHARISKYTUT3 As Decimal
            Public IRSHARISKYTUT4 As Decimal
            Public IRSHARISKYTUT5 As Decimal
            Public IRSHARISKGTUT1 As Decimal
            Public IRSHARISKGTUT2 As Decimal
            Public IRSHARISKGTUT3 As Decimal
            Public IRSHARISKGTUT4 As Decimal
            Public IRSHARISKGTUT5 As Decimal
            Public IRSHARDIGERIND As Decimal
            Public IRSHARTOPLAMIND As Decimal
            Public IRSHARKDVMATRAH As Decimal
            Public IRSHARKDVTUTAR As Decimal
            Public IRSHARTOPLAMTUT As Decimal
            Public IRSHARACIKLAMA2 As String
            Public IRSHARACIKLAMA3 As String
            Public IRSHARBARKOD As String
            Public IRSHARMASMER As String
            Public IRSHARSERINO1 As String
            Public IRSHARSERINO2 As String
            Public IRSHARRB1 As Integer
            Public IRSHARRB2 As Integer
            Public IRSHARRB3 As Integer
            Public IRSHARRB4 As Integer
            Public IRSHARRB5 As Integer
            Public IRSHARSATKOD As String
            Public IRSHARODEMEKOD As String
            Public IRSHARNETTUTAR As Decimal
            Public IRSHARNETFIYAT As Decimal
            Public IRSHAROTVMATRAH As Decimal
            Public IRSHAROTVORAN As Decimal
            Public IRSHAROTVFIYAT As Decimal
            Public IRSHARTOPOTV As Decimal
            Public IRSHAROTVTUTAR As Decimal
            Public IRSHARDOVFIYAT As Decimal
            Public IRSHAREBTEN As Decimal
            Public IRSHAREBTYUK As Decimal
            Public IRSHAREBTHCM As Decimal
            Public IRSHAREBTAGR As Decimal
            Public IRSHAREKCHAR1 As String
            Public IRSHAREKCHAR2 As String
            Public IRSHAREKINT1 As Integer
            Public IRSHAREKINT2 As Integer
            Public IRSHAREKTUT1 As Decimal
            Public IRSHAREKTUT2 As Decimal
            Public IRSHAREKMIK1 As Decimal
            Public IRSHAREKMIK2 As Decimal
            Public IRSHAREKDOVTUT1 As Decimal
            Public IRSHAREKDOVTUT2 As Decimal
            Public IRSHAREKORAN1 As Decimal
            Public IRSHAREKORAN2 As Decimal
            Public IRSHARDOVKUR As Decimal
            Public IRSHAREFATFLAG As Integer
            Public IRSHAROTVVERKOD As String
            Public IRSHAREKVERGI As String
            Public IRSHARDISTIP As Integer
            Public IRSHARDISKOD As String
            Public IRSHAROZDESKOD As String
            Public IRSHARBENZERKOD As String
            Public IRSHARKODTIP As Integer
            Public IRSHARDEPOKOD As String
        End Class
        ''' <summary>
        ''' Has no fields; its list on IRSFIS is never written.
        ''' </summary>
        Public Class IRSFISTOPLAM
        End Class
    End Class

    Public Class ModelSiparisGrup
        ''' <summary>
        ''' A delivery header. CreateSiparis always writes it with SIPFISAKFLAG 2, so through that
        ''' method it cannot write an order, which carries flag 1.
        ''' </summary>
        Public Class SIPFIS
            Public SIPFISTAR As Date
            ''' <summary>
            ''' 0 asks for the next number; any other value replaces the delivery saved under it,
            ''' and its old tracking numbers are recomputed too.
            ''' </summary>
            Public SIPFISREFNO As Integer
            Public SIPFISTIPI As Integer
            Public SIPFISIRSFLAG As Integer
            Public SIPFISIRSTAR As Date
            Public SIPFISIRSREFNO As Integer
            Public SIPFISKAYNAK As Integer
            Public SIPFISVERDAIRE As String
            Public SIPFISVERHESNO As String
            Public SIPFISCARKOD As String
            Public SIPFISCARUNVAN As String
            Public SIPFISEVRAKNO1 As String
            Public SIPFISHAZTAR As Date
            Public SIPFISHAZKOD As String
            Public SIPFISKESINFLAG As Integer
            Public SIPFISADRES1 As String
            Public SIPFISADRES2 As String
            Public SIPFISADRES3 As String
            Public SIPFISULKE As String
            Public SIPFISOZKOD1 As String
            Public SIPFISOZKOD2 As String
            Public SIPFISOZKOD3 As String
            Public SIPFISIL As String
            Public SIPFISILCE As String
            Public SIPFISPOSTAKOD As String
            Public SIPFISADRESNO As Integer
            ''' <summary>
            ''' Copied onto every line's SIPHARGCFLAG before the lines are written.
            ''' </summary>
            Public SIPFISGCFLAG As Integer
            Public SIPFISISYKOD As String
            Public SIPFISSEVNO As Integer
            Public SIPFISADRSEVKTELEFON As String
            Public SIPFISTESLIMEDEN As String
            Public SIPFISARACPLAKA As String
            ''' <summary>
            ''' Whatever the caller sets, CreateSiparis writes 2.
            ''' </summary>
            Public SIPFISAKFLAG As Integer
            ''' <summary>
            ''' Skipped by Ekle; each entry becomes a SIPHAR row.
            ''' </summary>
            Public SIPHAREKET As New List(Of SIPHAR)
        End Class
        ''' <summary>
        ''' A line of SIPHAR, the table holding both order lines (flag 1) and delivery lines (flag
        ''' 2). It has no fields for SIPHARTESMIKTAR or SIPHARKALMIKTAR, so inserting a delivery
        ''' never writes them; they are set only by CreateSiparis's update of the order lines.
        ''' </summary>
        Public Class SIPHAR
            ''' <summary>
            ''' Set to the header's number on write.
            ''' </summary>
            Public SIPHARREFNO As Integer
            Public SIPHARAKFLAG As Integer
            Public SIPHARGCFLAG As Integer
            Public SIPHARSTKKOD As String
            Public SIPHARCARKOD As String
            Public SIPHARSTKCINS As String
            Public SIPHARBARKOD As String
            Public SIPHARPARTINO As String
            ''' <summary>
            ''' On a delivery line, the quantity added into the received quantity of the order lines
            ''' with the same tracking number; on an order line, what remaining is counted down
            ''' from.
            ''' </summary>
            Public SIPHARMIKTAR As Decimal
            Public SIPHARACIKLAMA As String
            Public SIPHARACIKLAMA1 As String
            Public SIPHARSTKBRM As String
            Public SIPHARMIKTAR2 As Decimal
            Public SIPHARMIKTAR3 As Decimal
            Public SIPHARMIKTAR4 As Decimal
            Public SIPHARMIKTAR5 As Decimal
            Public SIPHARACIKLAMA3 As String
            ''' <summary>
            ''' Matched by plain equality against the order lines' tracking numbers; a delivery line
            ''' with no match updates nothing.
            ''' </summary>
            Public SIPHARTAKIPNO As String
            Public SIPHARFIYTIP As Integer
            Public SIPHARFIYAT As Decimal
            Public SIPHARTUTAR As Decimal
            Public SIPHARDOVKOD As String
            Public SIPHARDOVTUR As String
            Public SIPHARDOVTUTAR As Decimal
            Public SIPHAROZKOD As String
            Public SIPHARKDVYUZ As Decimal
            Public SIPHARISKYUZ1 As Decimal
            Public SIPHARISKYUZ2 As Decimal
            Public SIPHARISKYUZ3 As Decimal
            Public SIPHARISKYUZ4 As Decimal
            Public SIPHARISKYUZ5 As Decimal
            Public SIPHARISKYTUT1 As Decimal
            Public SIPHARISKYTUT2 As Decimal
            Public SIPHARISKYTUT3 As Decimal
            Public SIPHARISKYTUT4 As Decimal
            Public SIPHARISKYTUT5 As Decimal
            Public SIPHARISKGTUT1 As Decimal
            Public SIPHARISKGTUT2 As Decimal
            Public SIPHARISKGTUT3 As Decimal
            Public SIPHARISKGTUT4 As Decimal
            Public SIPHARISKGTUT5 As Decimal
            Public SIPHARDIGERIND As Decimal
            Public SIPHARTOPLAMIND As Decimal
            Public SIPHARKDVMATRAH As Decimal
            Public SIPHARKDVTUTAR As Decimal
            Public SIPHARTOPLAMTUT As Decimal
            Public SIPHARMASMER As String
            Public SIPHARSERINO1 As String
            Public SIPHARSERINO2 As String
            Public SIPHARRB1 As Integer
            Public SIPHARRB2 As Integer
            Public SIPHARRB3 As Integer
            Public SIPHARRB4 As Integer
            Public SIPHARRB5 As Integer
            Public SIPHARSATKOD As String
            Public SIPHARODEMEKOD As String
            Public SIPHARNETTUTAR As Decimal
            Public SIPHARNETFIYAT As Decimal
            Public SIPHAROTVMATRAH As Decimal
            Public SIPHAROTVORAN As Decimal
            Public SIPHAROTVFIYAT As Decimal
            Public SIPHARTOPOTV As Decimal
            Public SIPHAROTVTUTAR As Decimal
            Public SIPHARDOVFIYAT As Decimal
            Public SIPHAREBTEN As Decimal
            Public SIPHAREBTYUK As Decimal
            Public SIPHAREBTHCM As Decimal
            Public SIPHAREBTAGR As Decimal
            Public SIPHAREKCHAR1 As String
            Public SIPHAREKCHAR2 As String
            Public SIPHAREKINT1 As Integer
            Public SIPHAREKINT2 As Integer
            Public SIPHAREKTUT1 As Decimal
            Public SIPHAREKTUT2 As Decimal
            Public SIPHAREKMIK1 As Decimal
            Public SIPHAREKMIK2 As Decimal
            Public SIPHAREKDOVTUT1 As Decimal
            Public SIPHAREKDOVTUT2 As Decimal
            Public SIPHAREKORAN1 As Decimal
            Public SIPHAREKORAN2 As Decimal
            Public SIPHARDOVKUR As Decimal
            Public SIPHAREFATFLAG As Integer
            Public SIPHAROTVVERKOD As String
            Public SIPHAREKVERGI As String
            Public SIPHARDISTIP As Integer
            Public SIPHARDISKOD As String
            Public SIPHAROZDESKOD As String
            Public SIPHARBENZERKOD As String
            Public SIPHARKODTIP As Integer
            Public SIPHARDEPOKOD As String
        End Class
    End Class

    Public Class ModelUretimGrup
        ''' <summary>
        ''' A work-order slip header, written by IsEmriKapama as a closing slip under a new URTISID.
        ''' </summary>
        Public Class TURTISFIS
            ''' <summary>
            ''' Always replaced by the next number when written.
            ''' </summary>
            Public URTISID As Integer
            Public URTISTAR As Date
            Public URTISNO As String
            Public URTISNO2 As String
            Public URTISACIKLAMA As String
            Public URTISOZKOD1 As String
            Public URTISOZKOD2 As String
            Public URTISOZKOD3 As String
            Public URTISILKKULKOD As String
            Public URTISSONKULKOD As String
            Public URTISILKTAR As Date
            Public URTISSONTAR As Date
            ''' <summary>
            ''' Joined to TURTGENFISTIP's URTGENFTNO; that kind decides whether the slip's lines
            ''' count as produced or closed in AcikIsEmriMiktari.
            ''' </summary>
            Public URTISTIPNO As Integer
            ''' <summary>
            ''' Not a list, so Ekle writes it like any other field, as a column of TURTISFIS.
            ''' </summary>
            Public STOKTUKETIMIKAPALI As Boolean
            ''' <summary>
            ''' Skipped by Ekle; each entry becomes a TURTISHAR row.
            ''' </summary>
            Public ISHAREKET As New List(Of TURTISHAR)
        End Class
        Public Class TURTISHAR
            ''' <summary>
            ''' Set to the header's URTISID before the line is written.
            ''' </summary>
            Public URTISHARFISID As Integer
            Public URTISHARTAR As Date
            ''' <summary>
            ''' Summed with a sign by AcikIsEmriMiktari: plus on production slips, minus on closing
            ''' slips.
            ''' </summary>
            Public URTISHARMIKTAR As Decimal
            Public URTISHARISTASYON As String
            Public URTISHARACIKLAMA As String
            Public URTISHARBASTAR As Date
            Public URTISHARBITTAR As Date
            Public URTISHARRECKOD As String
            Public URTISHAREKSURE As String
            Public URTISHARSURE As String
            Public URTISHAROPERASYON As String
            Public URTISHARSONRAKIOPR As String
            Public URTISHARSTKKOD As String
            Public URTISHARSTKCINS As String
            Public URTISHARSTKBRM As String
            Public URTISHAROPRID As Integer
            Public URTISHARURTEMRID As Integer
            Public URTISHARDEPOKOD As String
            Public URTISHARUSTRECKOD As String
            ''' <summary>
            ''' Compared by AcikIsEmriMiktari with its trimmed argument.
            ''' </summary>
            Public URTISHAROPRTAKIPNO As String
            Public URTISHARISEMRNO As String
            Public URTISHARBASFLAG As Integer
            Public URTISHAROPERATORKOD As String
        End Class
    End Class

    Public Class ModelStokGrup
        ''' <summary>
        ''' A goods receipt header; CreateMalKabul only ever adds these, under a new MALFISID.
        ''' </summary>
        Public Class TMALFIS_KABUL
            ''' <summary>
            ''' Replaced by the next number whatever the caller set.
            ''' </summary>
            Public MALFISID As Integer
            Public MALFISTAR As Date
            Public MALFISIRSTAR As Date
            Public MALFISIRSNO As String
            Public MALFISCARKOD As String
            Public MALFISCARUNVAN As String
            Public MALFISTSLMEDEN As String
            Public MALFISTSLMALAN As String
            Public MALFISACIKLAMA1 As String
            Public MALFISACIKLAMA2 As String
            Public MALFISACIKLAMA3 As String
            Public MALFISOZKOD1 As String
            Public MALFISOZKOD2 As String
            Public MALFISOZKOD3 As String
            Public MALFISILKTAR As Date
            Public MALFISSONTAR As Date
            Public MALFISILKKULKOD As String
            Public MALFISSONKULKOD As String
            ''' <summary>
            ''' Skipped by Ekle; each entry goes through CreateMalKabulHar.
            ''' </summary>
            Public MALHAREKET As New List(Of TMALHAR_KABUL)
        End Class
        Public Class TMALHAR_KABUL
            ''' <summary>
            ''' Set to the header's number by CreateMalKabul; must be set by hand when
            ''' CreateMalKabulHar is called directly.
            ''' </summary>
            Public MALFISID As Integer
            Public MALHARTAR As Date
            Public MALHARSERINO As String
            Public MALHARTAKIPNO As String
            Public MALHARSTKKOD As String
            Public MALHARSTKCINS As String
            Public MALHARDEPOKOD As String
            Public MALHARMIKTAR As Decimal
            Public MALHARMIKTAR2 As Decimal
            Public MALHARMIKTAR3 As Decimal
            Public MALHARMIKTAR4 As Decimal
            Public MALHARMIKTAR5 As Decimal
            Public MALHARKALMIKTAR As Decimal
            Public MALHARPASLANMA As String
            Public MALHARMARULLANMA As String
            Public MALHARDALGALANMA As String
            Public MALHARKOROZYON As String
            Public MALHARDEFORMASYON As String
            Public MALHARAMBALAJDURUMU As String
            Public MALHARBOYAKAPLAMA As String
        End Class
    End Class

    ' Slip types: the company's type and its kind in the master database.
    Public Class MdlFisTip
        ''' <summary>
        ''' Filled by ParamFisTip with the company's slip type number.
        ''' </summary>
        Public Class Uretim
            Public URTFTNO As Integer
        End Class

        Public Class UretimGenel
            ''' <summary>
            ''' Holds the kind read from the master database, the same column AcikIsEmriMiktari
            ''' compares with Enums.FisTip values.
            ''' </summary>
            Public URTGENFTTIP As Integer
        End Class
    End Class
End Namespace
