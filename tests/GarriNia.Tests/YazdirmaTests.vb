''' <summary>Printing the waybill, labels and the label design.</summary>
Public Class YazdirmaTests
    Inherits FormTesti

    ''' <summary>The receipt screen of T001 with 2.3 kg of paint and 4 plates received.</summary>
    Private Function Kabul() As FrmMalKabul
        ' The constructor is given the supplier code, and Yeni(True) is called before the form is
        ' shown.
        Hazirla()
        Dim Frm As New FrmMalKabul("T001")
        Frm.Yeni(True)
        Goster(Frm)
        ' 2.3 of TK-002 comes first. The label tests later expect 3 labels for it, so fractional
        ' quantities are rounded up.
        Al(Frm, "TK-002", 2.3D)
        Al(Frm, "TK-001", 100D)
        Return Frm
    End Function

    ''' <summary>Receives that quantity of the pending line (Kabul) and adds it to the received list.</summary>
    Private Sub Al(Frm As FrmMalKabul, TakipNo As String, Miktar As Decimal)
        ' Sec focuses the line and double-clicks it. The quantity is then set, and the two button
        ' clicks, in this order, finish receiving that line.
        Sec(Frm, TakipNo)
        Frm.txtmiktar.EditValue = Miktar
        Frm.SimpleButton4.PerformClick()
        Frm.SimpleButton7.PerformClick()
    End Sub

    ''' <summary>Answers the report designer: ticks those fields and saves.</summary>
    Private Function Tasarla(Eylem As Action, ParamArray Alanlar As String()) As List(Of String)
        Dim Onceki As New List(Of String)
        ' The designer blocks Eylem until it closes, so a 30 ms timer fills it in from the message
        ' loop. The timer stops on the first tick that finds the designer, so the designer is
        ' handled only once.
        Dim Zamanlayici As New Timer With {.Interval = 30}
        AddHandler Zamanlayici.Tick, Sub()
                                         Dim Tasarim = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "XtraReportDesignerForm" AndAlso f.Visible)
                                         If Tasarim Is Nothing Then Exit Sub
                                         Zamanlayici.Stop()
                                         Dim Liste = CType(Tasarim.Controls("lstFields"), CheckedListBox)
                                         ' Keeps the fields already ticked when the designer
                                         ' opens, which are those of the saved design. The list is
                                         ' empty for a design that is new.
                                         Onceki.AddRange(Liste.CheckedItems.Cast(Of String))
                                         For i = 0 To Liste.Items.Count - 1
                                             ' Every field not named is unticked, so fields left
                                             ' over from a previous design are dropped.
                                             Liste.SetItemChecked(i, Alanlar.Contains(Liste.Items(i).ToString))
                                         Next
                                         CType(Tasarim.Controls("btnSave"), Button).PerformClick()
                                         Tasarim.Close()
                                     End Sub
        Zamanlayici.Start()
        Eylem()
        Return Onceki
    End Function

    ''' <summary>The text of the PDF that the stand-in printer writes for the job that the action prints.</summary>
    Private Function Pdf(Eylem As Action) As String
        ' The printer named PDF writes its output into this folder under the user profile.
        Dim Klasor = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' A file counts if it was written no earlier than one second before the action, which
        ' allows for the precision of file timestamps.
        Dim Once = Date.Now
        Eylem()
        ' Polls up to 100 times at 200 ms, roughly 20 seconds, before giving up.
        For i = 1 To 100
            Dim Dosya = If(IO.Directory.Exists(Klasor), New IO.DirectoryInfo(Klasor).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= Once.AddSeconds(-1)).FirstOrDefault, Nothing)
            If Dosya IsNot Nothing AndAlso Dosya.Length > 0 Then
                ' Waits once a non-empty file appears, so the printer has finished writing it
                ' before it is read.
                Threading.Thread.Sleep(500)
                ' With "-" as the output, pdftotext writes the text to standard output. The file
                ' is deleted so the next call cannot pick up the same job.
                Using p = Process.Start(New ProcessStartInfo("pdftotext", """" & Dosya.FullName & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                    Dim Metin = p.StandardOutput.ReadToEnd
                    p.WaitForExit()
                    Dosya.Delete()
                    Return Metin
                End Using
            End If
            Threading.Thread.Sleep(200)
        Next
        Throw New TimeoutException("No PDF from the printer")
    End Function

    <Fact>
    Public Sub LabelFormOpensWithACopyOfTheReceivedRowsCountedUp()
        Hazirla()
        ' With nothing received yet, the label button only shows a message.
        Dim Bos = Goster(New FrmMalKabul("T001"))
        Assert.Equal({"Lütfen Sipariş Teslim Alma İşlemi Yapınız ..."}, Cevapla(AddressOf Bos.btnBarEtiket.PerformClick))
        Dim Frm = Kabul()
        Frm.btnBarEtiket.PerformClick()
        Dim Etiket = AcikForm(Of FrmEtiket)()
        Dim Dt = CType(Etiket.GridControl2.DataSource, DataTable)
        ' The label grid gets its own table, so editing label counts leaves the received rows
        ' unchanged.
        Assert.NotSame(Frm.GridControl2.DataSource, Dt)
        ' 2.3 rounds up to 3 labels; 100 stays 100.
        Assert.Equal({3, 100}, Dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ETIKETMIKTAR"))))
        Assert.Equal("PDF", Etiket.PrinterComboBox.EditValue)
    End Sub

    <Fact>
    Public Sub LabelPrintChecksPrinterDesignAndCounts()
        Dim Frm = Kabul()
        Frm.btnBarEtiket.PerformClick()
        Dim Etiket = AcikForm(Of FrmEtiket)()
        ' The checks run in order: printer, then design, then counts. Each message appears only
        ' once the earlier check passes.
        Etiket.PrinterComboBox.EditValue = Nothing
        Assert.Equal({"Lütfen geçerli bir yazıcı seçiniz."}, Cevapla(AddressOf Etiket.SimpleButton1.PerformClick))
        Etiket.PrinterComboBox.EditValue = "PDF"
        Assert.Equal({"Lütfen Dizayn Tasarımı Yapınız ..."}, Cevapla(AddressOf Etiket.SimpleButton1.PerformClick))
        Tasarla(AddressOf Etiket.SimpleButton2.PerformClick, "SIPHARSTKKOD")
        For i = 0 To 1
            Etiket.GridView2.SetRowCellValue(i, "ETIKETMIKTAR", 0)
        Next
        Assert.Equal({"Yazdırmak için en az bir satıra etiket miktarı giriniz."}, Cevapla(AddressOf Etiket.SimpleButton1.PerformClick))
    End Sub

    <Fact>
    Public Sub LabelsAreDesignedThenPrintedOnePerCount()
        Dim Frm = Kabul()
        ' The second receipt of TK-002 becomes a separate row. Removing row 0 (the 2.3) leaves 100
        ' and 0.4, and 0.4 rounds up to 1 label.
        Al(Frm, "TK-002", 0.4D)
        Frm.GridViewTeslimAlinan.FocusedRowHandle = 0
        Cevapla(Sub() Kaldir(Frm), DialogResult.OK)
        Assert.Empty(Cevapla(AddressOf Frm.btnBarEtiket.PerformClick))
        Dim Etiket = AcikForm(Of FrmEtiket)()
        Assert.Equal({100, 1}, CType(Etiket.GridControl2.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ETIKETMIKTAR"))))
        ' The first design starts with nothing ticked, and saving it creates the .repx file.
        Assert.Empty(Tasarla(AddressOf Etiket.SimpleButton2.PerformClick, "SIPHARSTKKOD", "SIPHARTAKIPNO"))
        Dim Dosya = IO.Path.Combine(Islemler.Path.DizaynPath, "OnKabulEtiket.repx")
        Assert.True(IO.File.Exists(Dosya))
        ' Reopening returns the saved fields in the designer's list order, not in the order they
        ' were passed.
        Assert.Equal({"SIPHARTAKIPNO", "SIPHARSTKKOD"}, Tasarla(AddressOf Etiket.SimpleButton2.PerformClick, "SIPHARSTKKOD", "SIPHARTAKIPNO"))

        ' Row 0 set to 2 and the other row left at 1 should give two S-SAC labels and one S-BOYA
        ' label, one label per count.
        Etiket.GridView2.SetRowCellValue(0, "ETIKETMIKTAR", 2)
        Dim Metin = Pdf(AddressOf Etiket.SimpleButton1.PerformClick)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(Metin, "S-BOYA").Count)
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(Metin, "S-SAC").Count)
        Assert.Contains("TK-002", Metin)
    End Sub

    <Fact>
    Public Sub SavedWaybillIsPrintedWithTheChosenDesign()
        Dim Frm = Kabul()
        Frm.txtIrsaliye.Text = "IRS-9"
        ' Saving with a waybill number is what enables printing.
        Cevapla(AddressOf Frm.btnBarKaydet.PerformClick)
        Assert.True(Frm.btnBarYazdir.Enabled)
        Frm.btnBarYazdir.PerformClick()
        Dim Liste = AcikForm(Of ObredexForms.FrmListDizaynTip)()
        Liste.txtYeni.Text = "Irsaliye"
        Tasarla(AddressOf Liste.btnTasarla.PerformClick, "IRSFISEVRAKNO1", "IRSHARSTKKOD", "IRSHARMIKTAR")
        ' The design saved under the name typed into txtYeni is listed with the .repx extension.
        Assert.Equal({"Irsaliye.repx"}, Liste.lstDizayn.Items.Cast(Of String))
        Liste.lstDizayn.SelectedIndex = 0
        Dim Metin = Pdf(AddressOf Liste.btnYazdir.PerformClick)
        ' Two lines were saved, and the test expects the document number twice, next to both stock
        ' codes.
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(Metin, "IRS-9").Count)
        Assert.Contains("S-BOYA", Metin)
        Assert.Contains("S-SAC", Metin)
    End Sub
End Class
