Imports System.Reflection

''' <summary>
''' What the tests share: data loaded through the SQL Server stand-in, the program's own start, and
''' the user's hand (clicks, keys and answers to message boxes).
''' </summary>
Public Module Ortam
    ''' <summary>The SQL Server stand-in that stubs/start.sh starts (the runner's AppDomain does not read the test's config file under Mono).</summary>
    Public Const Baglanti As String = "Data Source=127.0.0.1,14330;Initial Catalog=ETA_OBREDEX_2023;User ID=sa;Password=x"
    Public ReadOnly Kok As String = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Ortam).Assembly.Location), "..", "..", "..", "..", ".."))

    ''' <summary>Loads the schema, the example data and the test's own T-SQL (on the company database), then starts the session as the program does.</summary>
    Sub Hazirla(Optional Ek As String = "")
        For Each Dosya In {"src/Schema.sql", "tests/GarriNia.Tests/Veri.sql"}
            Calistir(IO.File.ReadAllText(IO.Path.Combine(Kok, Dosya)))
        Next
        If Ek <> "" Then Calistir("USE ETA_OBREDEX_2023" & vbLf & "GO" & vbLf & Ek)
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "garrinia-tests")).FullName
        Global.GarriNia.My.MySettings.Default("Baglan") = Baglanti
        Global.GarriNia.My.MySettings.Default("Uygulama") = "Eta"
        Program.Baslat()
        For Each Klasor In {Islemler.LayoutPath, Islemler.Path.DizaynPath, Islemler.Path.KaliteSertifikaPath}
            If IO.Directory.Exists(Klasor) Then IO.Directory.Delete(Klasor, True)
        Next
    End Sub

    ''' <summary>Runs GO-separated batches on one connection.</summary>
    Sub Calistir(Betik As String)
        Using Cn As New SqlConnection(Baglanti)
            Cn.Open()
            For Each Parca In Text.RegularExpressions.Regex.Split(Betik, "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If Parca.Trim <> "" Then
                    Using Cm As New SqlCommand(Parca, Cn)
                        Cm.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
    End Sub

    Function Deger(Sql As String) As Object
        Using Cn As New SqlConnection(Baglanti), Cm As New SqlCommand(Sql, Cn)
            Cn.Open()
            Return Cm.ExecuteScalar
        End Using
    End Function

    Function Tablo(Sql As String) As DataTable
        Dim Dt As New DataTable
        Using Da As New SqlDataAdapter(Sql, Baglanti)
            Da.Fill(Dt)
        End Using
        Return Dt
    End Function

    ''' <summary>
    ''' Runs the action and answers the message boxes that it raises, in order (OK when no answer is
    ''' left); gives back their texts.
    ''' </summary>
    Function Cevapla(Eylem As Action, ParamArray Cevaplar As DialogResult()) As List(Of String)
        Dim Metinler As New List(Of String)
        Using Zamanlayici As New Timer With {.Interval = 30}
            AddHandler Zamanlayici.Tick, Sub()
                                             For Each Kutu In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name = "XtraMessageBoxForm" AndAlso f.Visible).ToList
                                                 Metinler.Add(Kutu.Controls("lblMessage").Text)
                                                 Kutu.DialogResult = If(Metinler.Count <= Cevaplar.Length, Cevaplar(Metinler.Count - 1), DialogResult.OK)
                                             Next
                                         End Sub
            Zamanlayici.Start()
            Eylem()
            Application.DoEvents()
        End Using
        Return Metinler
    End Function

    ''' <summary>Calls a control's protected On... method, as the user's mouse or keyboard does.</summary>
    Sub Tetikle(Kontrol As Control, Olay As String, e As EventArgs)
        GetType(Control).GetMethod("On" & Olay, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(Kontrol, {e})
        Application.DoEvents()
    End Sub

    Function Goster(Of T As Form)(Frm As T) As T
        Frm.Show()
        Application.DoEvents()
        Return Frm
    End Function

    Function AcikForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault
    End Function

    ''' <summary>The row of the receipt screen's pending line with that tracking number.</summary>
    Function Satir(Frm As FrmMalKabul, TakipNo As String) As Integer
        Dim View = Frm.GridViewBekleyenSiparis
        Return Enumerable.Range(0, View.DataRowCount).First(Function(i) View.GetRowCellValue(i, "SIPHARTAKIPNO").ToString = TakipNo)
    End Function

    ''' <summary>Double-clicks the pending line with that tracking number.</summary>
    Sub Sec(Frm As FrmMalKabul, TakipNo As String)
        Frm.GridViewBekleyenSiparis.FocusedRowHandle = Satir(Frm, TakipNo)
        Tetikle(Frm.GridControl1, "DoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks the remove button of the focused received row.</summary>
    Sub Kaldir(Frm As FrmMalKabul)
        Frm.btnKaldir.GetType.GetMethod("RaiseButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm.btnKaldir, {Frm.GridViewTeslimAlinan, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(Frm.btnKaldir.Buttons(0))})
    End Sub
End Module

''' <summary>A test class whose forms are closed after each test.</summary>
Public MustInherit Class FormTesti
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Frm In Application.OpenForms.Cast(Of Form).ToList
            Frm.Dispose()
        Next
    End Sub
End Class
