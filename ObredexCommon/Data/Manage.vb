Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data.Eta.Models

' The document writers. Each works on the command, and so on the transaction, that the form
' hands in; table names take the database prefix, values go as parameters.
Namespace Obredex.Data.Eta.Manage
    ''' <summary>
    ''' Shared by every Manage class below. Each helper clears the parameters before and after its
    ''' statement, so the command a form passes around carries no stale ones into the next call.
    ''' </summary>
    Friend Module Kayit
        ''' <summary>Inserts a model as a row of the table: every field of a simple type is written to the column of its name.</summary>
        Sub Ekle(Cm As SqlCommand, Tablo As String, Model As Object)
            ' Columns and parameters come from the same loop, so each column pairs with its own
            ' parameter whatever order GetFields gives: fields A and B make INSERT INTO T(A,B)
            ' VALUES(@A,@B).
            Dim Kolonlar As New List(Of String)
            Cm.Parameters.Clear()
            For Each Alan In Model.GetType.GetFields
                ' Line lists are written by the caller as rows of their own table; a Nullable(Of
                ' T) field, being generic, would be skipped here too.
                If Alan.FieldType.IsGenericType Then Continue For
                Kolonlar.Add(Alan.Name)
                ' Only reference-type fields can be Nothing, so an unset string goes in as an
                ' empty string, not NULL; numbers and dates always go as their value.
                Cm.Parameters.AddWithValue("@" & Alan.Name, If(Alan.GetValue(Model), ""))
            Next
            Cm.CommandText = "INSERT INTO " & Tablo & "(" & String.Join(",", Kolonlar) & ") VALUES(@" & String.Join(",@", Kolonlar) & ")"
            Cm.ExecuteNonQuery()
            Cm.Parameters.Clear()
        End Sub

        ''' <summary>The next number of a column, read under lock so that it holds until the transaction ends.</summary>
        Function YeniNo(Cm As SqlCommand, Tablo As String, Kolon As String) As Integer
            Cm.Parameters.Clear()
            ' ISNULL makes the first number 1 on an empty table; with a highest value of 41 the
            ' result is 42. The lock lasts to the end of the caller's transaction, so a second
            ' writer waits instead of reading the same maximum.
            Cm.CommandText = "SELECT ISNULL(MAX(" & Kolon & "),0)+1 FROM " & Tablo & " WITH(UPDLOCK,HOLDLOCK)"
            Return CInt(Cm.ExecuteScalar)
        End Function

        ''' <summary>
        ''' Removes every row with that number in the column; on a line table that is all lines of
        ''' one slip.
        ''' </summary>
        Sub Sil(Cm As SqlCommand, Tablo As String, Kolon As String, No As Integer)
            Cm.Parameters.Clear()
            Cm.Parameters.AddWithValue("@No", No)
            Cm.CommandText = "DELETE FROM " & Tablo & " WHERE " & Kolon & "=@No"
            Cm.ExecuteNonQuery()
            Cm.Parameters.Clear()
        End Sub
    End Module

    ''' <summary>
    ''' One per written slip, in input order. Only CreateIrsaliye fills StkRefNo; the other writers
    ''' leave it 0.
    ''' </summary>
    Public Class IResult
        Public RefNo As Integer
        Public StkRefNo As Integer
    End Class

    Public Class ManageIrsaliye
        Private ReadOnly Cm As SqlCommand

        Public Sub New(_Cm As SqlCommand, _Master As String, _KulKod As String, _KulSevNo As Integer)
            Cm = _Cm
        End Sub

        ''' <summary>Writes each waybill (IRSFIS) with its lines (IRSHAR); one with a reference number replaces the waybill saved under it.</summary>
        Public Function CreateIrsaliye(Sirket As String, Liste As List(Of ModelIrsaliyeGrup.IRSFIS)) As List(Of IResult)
            Dim Sonuc As New List(Of IResult)
            For Each Fis In Liste
                ' 0 marks a new waybill, which takes the next number; any other number replaces
                ' the waybill saved under it.
                If Fis.IRSFISREFNO = 0 Then
                    Fis.IRSFISREFNO = YeniNo(Cm, Sirket & "..IRSFIS", "IRSFISREFNO")
                Else
                    ' Lines are removed before the header, and the rewritten rows reuse the same
                    ' number, so the reference the caller holds keeps pointing at the waybill.
                    Sil(Cm, Sirket & "..IRSHAR", "IRSHARREFNO", Fis.IRSFISREFNO)
                    Sil(Cm, Sirket & "..IRSFIS", "IRSFISREFNO", Fis.IRSFISREFNO)
                End If
                ' A stock number already set is kept on replace; only 0 draws a new one.
                If Fis.IRSFISSTKREFNO = 0 Then Fis.IRSFISSTKREFNO = YeniNo(Cm, Sirket & "..IRSFIS", "IRSFISSTKREFNO")
                Ekle(Cm, Sirket & "..IRSFIS", Fis)
                For Each Har In Fis.IRSHAREKET
                    ' The header's number is what ties each IRSHAR row to its IRSFIS row; the
                    ' IRSTOPLAM list is not written.
                    Har.IRSHARREFNO = Fis.IRSFISREFNO
                    Ekle(Cm, Sirket & "..IRSHAR", Har)
                Next
                Sonuc.Add(New IResult With {.RefNo = Fis.IRSFISREFNO, .StkRefNo = Fis.IRSFISSTKREFNO})
            Next
            Return Sonuc
        End Function
    End Class

    Public Class ManageSiparis
        Private ReadOnly Cm As SqlCommand

        Public Sub New(_Cm As SqlCommand, _Master As String, _KulKod As String)
            Cm = _Cm
        End Sub

        ''' <summary>
        ''' Writes each delivery (SIPFIS with its SIPHAR lines, A/K flag 2) and brings the ordered lines
        ''' (A/K flag 1) with the same tracking numbers up to date: SIPHARTESMIKTAR is all that was
        ''' delivered for them, SIPHARKALMIKTAR what remains. One with a reference number replaces the
        ''' delivery saved under it.
        ''' </summary>
        Public Function CreateSiparis(Liste As List(Of ModelSiparisGrup.SIPFIS)) As List(Of IResult)
            Dim Sonuc As New List(Of IResult)
            For Each Fis In Liste
                Dim TakipNolar As New List(Of String)
                If Fis.SIPFISREFNO = 0 Then
                    Fis.SIPFISREFNO = YeniNo(Cm, "SIPFIS", "SIPFISREFNO")
                Else
                    ' Before the old delivery is removed, its lines' tracking numbers are kept, so
                    ' an order line that loses delivered quantity in this edit is recomputed below
                    ' as well.
                    Cm.Parameters.Clear()
                    Cm.Parameters.AddWithValue("@No", Fis.SIPFISREFNO)
                    Cm.CommandText = "SELECT SIPHARTAKIPNO FROM SIPHAR WHERE SIPHARREFNO=@No"
                    ' The Using closes the reader before Sil runs on the same command and
                    ' connection, which an open reader would block.
                    Using dr = Cm.ExecuteReader
                        While dr.Read
                            TakipNolar.Add(dr(0).ToString)
                        End While
                    End Using
                    Sil(Cm, "SIPHAR", "SIPHARREFNO", Fis.SIPFISREFNO)
                    Sil(Cm, "SIPFIS", "SIPFISREFNO", Fis.SIPFISREFNO)
                End If
                ' Flag 2 marks delivery rows; order lines carry flag 1 and are only updated below,
                ' never inserted here.
                Fis.SIPFISAKFLAG = 2
                Ekle(Cm, "SIPFIS", Fis)
                For Each Har In Fis.SIPHAREKET
                    ' Each line takes the header's number, flag 2 and the header's GC flag,
                    ' overriding what the caller set.
                    Har.SIPHARREFNO = Fis.SIPFISREFNO
                    Har.SIPHARAKFLAG = 2
                    Har.SIPHARGCFLAG = Fis.SIPFISGCFLAG
                    Ekle(Cm, "SIPHAR", Har)
                    TakipNolar.Add(Har.SIPHARTAKIPNO)
                Next
                ' Distinct makes a tracking number found in both the old and the new lines update
                ' only once.
                For Each TakipNo In TakipNolar.Distinct
                    Cm.Parameters.Clear()
                    Cm.Parameters.AddWithValue("@TakipNo", TakipNo)
                    ' Received is the sum over all delivery lines of the tracking number, in any
                    ' delivery; remaining is ordered less received. The second statement reads
                    ' what the first wrote, so their order matters. Example: ordered 100,
                    ' deliveries of 30 and 20 give 50 received and 50 remaining; editing the 20 to
                    ' 10 gives 40 and 60.
                    Cm.CommandText = "UPDATE SIPHAR SET SIPHARTESMIKTAR=(SELECT ISNULL(SUM(T.SIPHARMIKTAR),0) FROM SIPHAR T WHERE T.SIPHARAKFLAG=2 AND T.SIPHARTAKIPNO=@TakipNo) WHERE SIPHARAKFLAG=1 AND SIPHARTAKIPNO=@TakipNo " &
                        "UPDATE SIPHAR SET SIPHARKALMIKTAR=SIPHARMIKTAR-SIPHARTESMIKTAR WHERE SIPHARAKFLAG=1 AND SIPHARTAKIPNO=@TakipNo"
                    Cm.ExecuteNonQuery()
                Next
                Cm.Parameters.Clear()
                Sonuc.Add(New IResult With {.RefNo = Fis.SIPFISREFNO})
            Next
            Return Sonuc
        End Function
    End Class

    Public Class ManageStok
        Private ReadOnly Cm As SqlCommand
        Private ReadOnly Sirket As String

        Public Sub New(_Cm As SqlCommand, _Master As String, _KulKod As String, _Sirket As String)
            Cm = _Cm
            Sirket = _Sirket
        End Sub

        ''' <summary>Writes each receipt slip (TMALFIS_KABUL) under a new number, with its lines.</summary>
        Public Function CreateMalKabul(Liste As List(Of ModelStokGrup.TMALFIS_KABUL)) As List(Of IResult)
            Dim Sonuc As New List(Of IResult)
            For Each Fis In Liste
                ' Any MALFISID the caller set is replaced; receipts are only ever added here,
                ' never replaced.
                Fis.MALFISID = YeniNo(Cm, Sirket & "..TMALFIS_KABUL", "MALFISID")
                Ekle(Cm, Sirket & "..TMALFIS_KABUL", Fis)
                For Each Har In Fis.MALHAREKET
                    Har.MALFISID = Fis.MALFISID
                    CreateMalKabulHar(Har)
                Next
                Sonuc.Add(New IResult With {.RefNo = Fis.MALFISID})
            Next
            Return Sonuc
        End Function

        ''' <summary>
        ''' Writes one line as given; called on its own, the caller must first set MALFISID to the
        ''' slip's number.
        ''' </summary>
        Public Sub CreateMalKabulHar(Har As ModelStokGrup.TMALHAR_KABUL)
            Ekle(Cm, Sirket & "..TMALHAR_KABUL", Har)
        End Sub
    End Class

    Public Class ManageFisTip
        ''' <summary>
        ''' Inside this class, this IResult hides the module-level one of the same name.
        ''' </summary>
        Public Class IResult
            Public Uretim As New MdlFisTip.Uretim
            Public UretimGenel As New MdlFisTip.UretimGenel
        End Class

        Private ReadOnly Cm As SqlCommand
        Private ReadOnly FisTipi As Integer
        Private ReadOnly Master, Sirket As String

        Public Sub New(_Cm As SqlCommand, _FisTipi As Integer, _Modul As Enums.Moduller, _Master As String, _Sirket As String)
            Cm = _Cm
            FisTipi = _FisTipi
            Master = _Master
            Sirket = _Sirket
        End Sub

        ''' <summary>The production slip type of that number (TURTFISTIP) with its kind (TURTGENFISTIP).</summary>
        Public Function ParamFisTip() As IResult
            Cm.Parameters.Clear()
            Cm.Parameters.AddWithValue("@No", FisTipi)
            ' The company's slip type is joined with the master database's kind of the same
            ' number; only the first row is read.
            Cm.CommandText = "SELECT URTFTNO,URTGENFTTIP FROM " & Sirket & "..TURTFISTIP JOIN " & Master & "..TURTGENFISTIP ON URTGENFTNO=URTFTNO WHERE URTFTNO=@No"
            Dim Sonuc As New IResult
            Using dr = Cm.ExecuteReader
                ' No matching row in either database ends the call with an exception.
                If Not dr.Read Then Throw New InvalidOperationException("Üretim fiş tipi bulunamadı: " & FisTipi)
                Sonuc.Uretim.URTFTNO = CInt(dr("URTFTNO"))
                Sonuc.UretimGenel.URTGENFTTIP = CInt(dr("URTGENFTTIP"))
            End Using
            Cm.Parameters.Clear()
            Return Sonuc
        End Function
    End Class

    Public Class ManageUretim
        Public Class IResultUretim
            Public RefNo As Integer
        End Class

        Private ReadOnly Cm As SqlCommand
        Private ReadOnly Master, Sirket As String

        Public Sub New(_Cm As SqlCommand, _Master As String, _KulKod As String, _Sirket As String)
            Cm = _Cm
            Master = _Master
            Sirket = _Sirket
        End Sub

        ''' <summary>What is still open on work orders for an operation tracking number: production lines less closing lines.</summary>
        Public Function AcikIsEmriMiktari(TakipNo As String) As Decimal
            Cm.Parameters.Clear()
            ' TakipNo must not be Nothing, as it is trimmed.
            Cm.Parameters.AddWithValue("@TakipNo", TakipNo.Trim)
            Cm.Parameters.AddWithValue("@Uretim", CInt(Enums.FisTip.Uretim))
            Cm.Parameters.AddWithValue("@Kapama", CInt(Enums.FisTip.IsEmriKapama))
            ' Production lines count plus and closing lines minus; other kinds are filtered out by
            ' the IN. Example: 100 produced and 30 closed give 70 open; no lines at all give 0
            ' through ISNULL.
            Cm.CommandText = "SELECT ISNULL(SUM(CASE WHEN URTGENFTTIP=@Uretim THEN URTISHARMIKTAR ELSE -URTISHARMIKTAR END),0) FROM " & Sirket & "..TURTISHAR " &
                "JOIN " & Sirket & "..TURTISFIS ON URTISID=URTISHARFISID JOIN " & Master & "..TURTGENFISTIP ON URTGENFTNO=URTISTIPNO " &
                "WHERE URTISHAROPRTAKIPNO=@TakipNo AND URTGENFTTIP IN (@Uretim,@Kapama)"
            Dim Sonuc As Decimal = CDec(Cm.ExecuteScalar)
            Cm.Parameters.Clear()
            Return Sonuc
        End Function

        ''' <summary>Writes each closing slip (TURTISFIS) under a new number, with its lines (TURTISHAR).</summary>
        Public Function IsEmriKapama(Liste As List(Of ModelUretimGrup.TURTISFIS)) As List(Of IResultUretim)
            Dim Sonuc As New List(Of IResultUretim)
            For Each Fis In Liste
                ' Each closing slip takes a new number; this writer does not check the open
                ' quantity.
                Fis.URTISID = YeniNo(Cm, Sirket & "..TURTISFIS", "URTISID")
                Ekle(Cm, Sirket & "..TURTISFIS", Fis)
                For Each Har In Fis.ISHAREKET
                    Har.URTISHARFISID = Fis.URTISID
                    Ekle(Cm, Sirket & "..TURTISHAR", Har)
                Next
                Sonuc.Add(New IResultUretim With {.RefNo = Fis.URTISID})
            Next
            Return Sonuc
        End Function
    End Class
End Namespace
