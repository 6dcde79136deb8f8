''' <summary>The start screen: the suppliers with open order lines.</summary>
Public Class FrmSiparisTedListTests
    Inherits FormTesti

    ''' <summary>
    ''' Reads the CARKOD cell of each data row in display order, so the assertions check both which
    ''' suppliers are listed and their order. Only rows that pass the grid's current filter are
    ''' counted, which is what lets the search test see the list narrow.
    ''' </summary>
    Private Function Kodlar(Frm As FrmSiparisTedList) As List(Of String)
        Return Enumerable.Range(0, Frm.GridView1.DataRowCount).Select(Function(i) Frm.GridView1.GetRowCellValue(i, "CARKOD").ToString).ToList
    End Function

    <Fact>
    Public Sub ListsSuppliersWithOpenLinesAndTheirPendingLines()
        ' Hazirla reloads the schema and example data and starts the session again, so updates
        ' made by an earlier test do not carry over.
        Hazirla()
        Dim Frm = Goster(New FrmSiparisTedList)
        Assert.Equal({"T001", "T002"}, Kodlar(Frm))
        ' Takes the detail view of master row 0 through relation 0; by the order checked just
        ' above, that row is T001.
        Dim Kalemler = CType(Frm.GridView1.GetDetailView(0, 0), DevExpress.XtraGrid.Views.Grid.GridView)
        ' The strings are sorted before they are compared, so detail row order does not matter.
        ' The "0" format drops the decimals, so a quantity of 1000.00 becomes "1000".
        Assert.Equal({"TK-001/1000", "TK-002/200"}, Enumerable.Range(0, Kalemler.DataRowCount).Select(Function(i) Kalemler.GetRowCellValue(i, "SIPHARTAKIPNO").ToString & "/" & CDec(Kalemler.GetRowCellValue(i, "SIPHARKALMIKTAR")).ToString("0")).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub StartReadsTheUserFromTheMasterDatabase()
        Hazirla()
        Try
            ' Program.Baslat looks up the user by this setting and fills the shared Islemler
            ' fields that are asserted next.
            Global.GarriNia.My.MySettings.Default("KulKod") = "DEPO1"
            Program.Baslat()
            Assert.Equal({"Depo Sorumlusu", "2", "ETA_OBREDEX_2023"}, {Islemler.KulAdi, Islemler.KulSevNo.ToString, Islemler.SirketName})
            Global.GarriNia.My.MySettings.Default("KulKod") = "YOK"
            ' An unknown code has to throw rather than start a session, and the message includes
            ' the code that was tried.
            Assert.Equal("Kullanıcı bulunamadı: YOK", Assert.Throws(Of InvalidOperationException)(AddressOf Program.Baslat).Message)
        Finally
            ' Hazirla never sets KulKod, so later tests would start as whatever user was left
            ' here; resetting it in Finally also covers a failed assertion.
            Global.GarriNia.My.MySettings.Default("KulKod") = "ADMIN"
        End Try
    End Sub

    <Fact>
    Public Sub SearchNarrowsWithWildcardAndButtonClears()
        Hazirla()
        Dim Frm = Goster(New FrmSiparisTedList)
        ' Setting Text alone filters the grid. The * matches the text between the two words, and
        ' lowercase "çelik" finds "Çelik", so matching ignores case.
        Frm.txtAra.Text = "marmara*ltd"
        Assert.Equal({"T002"}, Kodlar(Frm))
        Frm.txtAra.Text = "çelik"
        Assert.Equal({"T001"}, Kodlar(Frm))
        ' Pressing the box's first button empties the text and brings back every supplier.
        Frm.txtAra.PerformClick(Frm.txtAra.Properties.Buttons(0))
        Assert.Equal("", Frm.txtAra.Text)
        Assert.Equal({"T001", "T002"}, Kodlar(Frm))
    End Sub

    <Fact>
    Public Sub NetsisListsFromNetsisTables()
        Hazirla()
        ' Hazirla set Eta, so Baslat has to run again before the form will read the other tables;
        ' the next Hazirla sets Eta back.
        Global.GarriNia.My.MySettings.Default("Uygulama") = "Netsis"
        Program.Baslat()
        Dim Frm = Goster(New FrmSiparisTedList)
        Assert.Equal({"N001"}, Kodlar(Frm))
        Assert.Equal("Netsis Tedarikçi A.Ş.", Frm.GridView1.GetRowCellValue(0, "CARUNVAN"))
    End Sub

    <Fact>
    Public Sub RefreshExportAndCloseWithLayoutKept()
        Hazirla()
        Dim Frm = Goster(New FrmSiparisTedList)
        Assert.False(Frm.GridView1.OptionsBehavior.Editable)
        ' With T002's remaining quantity at zero it has no open lines left, and F5 has to query
        ' again for T002 to disappear.
        Calistir("USE ETA_OBREDEX_2023" & vbLf & "UPDATE SIPHAR SET SIPHARKALMIKTAR=0 WHERE SIPHARCARKOD='T002'")
        Tetikle(Frm, "KeyDown", New KeyEventArgs(Keys.F5))
        Assert.Equal({"T001"}, Kodlar(Frm))

        Frm.BarButtonItem2.PerformClick()
        Dim Export = AcikForm(Of ObredexForms.FrmExport)()
        Dim Dosya = IO.Path.Combine(IO.Path.GetTempPath, "tedarikci.csv")
        Export.txtDosya.Text = Dosya
        Export.btnAktar.PerformClick()
        Dim Satirlar = IO.File.ReadAllLines(Dosya)
        ' After the refresh the export holds a header of column captions plus one line for T001.
        Assert.Equal(2, Satirlar.Length)
        Assert.StartsWith("""Tedarikçi Kodu"",""Tedarikçi Unvanı""", Satirlar(0))
        Assert.StartsWith("""T001"",""Anadolu Çelik A.Ş.""", Satirlar(1))

        ' A column width that survives Escape and a fresh form shows the layout is saved on close
        ' and loaded on open. Hazirla deletes the layout folder, so an earlier run cannot supply
        ' it.
        Frm.GridColumn2.Width = 333
        Tetikle(Frm, "KeyDown", New KeyEventArgs(Keys.Escape))
        Assert.True(Frm.IsDisposed)
        Assert.Equal(333, Goster(New FrmSiparisTedList).GridColumn2.Width)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensReceiptForTheSupplier()
        Hazirla()
        Dim Frm = Goster(New FrmSiparisTedList)
        ' Row handle 1 is T002 in the order checked in the first test.
        Frm.GridView1.FocusedRowHandle = 1
        Tetikle(Frm.GridControl1, "DoubleClick", EventArgs.Empty)
        Dim Kabul = AcikForm(Of FrmMalKabul)()
        Assert.Equal("T002", Kabul.txtCarKod.Text)
        Assert.Equal(1, Kabul.GridViewBekleyenSiparis.DataRowCount)

        ' When no slip type is approved, the double-click shows this message and no receipt screen
        ' opens.
        Calistir("UPDATE IRSFISTIP SET IRSFTONAY=0")
        Assert.Equal({"İrsaliye Fiş Tipi Bulunamadı ..."}, Cevapla(Sub() Tetikle(Frm.GridControl1, "DoubleClick", EventArgs.Empty)))
    End Sub
End Class
