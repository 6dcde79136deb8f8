' Prepares order lines for label printing. On load it derives a whole label count for each grid
' row from the order quantity, lists the installed printers and selects the default one. Printing
' checks the printer and the saved layout file, repeats each row once per label and prints that
' table through the layout. The design button opens the same layout, or a blank report, bound to
' the grid's table.
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports ObredexCommon

Public Class FrmEtiket
    Dim DizaynName As String = "OnKabulEtiket.repx"
    Dim Msg As New Obredex.Editors.Messages(If(Islemler.ApplicationName, Application.ProductName))
    Dim Dt As New DataTable
    Private Sub FrmEtiket_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Load relies on the grid already holding a DataTable. The new column stays null for
            ' rows skipped below.
            Dt = TryCast(GridControl2.DataSource, DataTable)

            Dt.Columns.Add("ETIKETMIKTAR", GetType(Int32))

            For Each dr As DataRow In Dt.Rows
                If Convert.ToString(dr("SIPHARSTKKOD")) = "" OrElse dr.IsNull("SIPHARMIKTAR") Then
                    Continue For
                End If

                Dim miktar As Decimal = CType(dr("SIPHARMIKTAR"), Decimal)  'Decimal'e çevir
                ' Rounds up and clamps at zero, so 2.3 becomes 3 labels and -1 becomes 0.
                dr("ETIKETMIKTAR") = Convert.ToInt32(Math.Ceiling(Math.Max(0D, miktar)))
            Next

            GridControl2.DataSource = Dt

            'Varsayılan yazıcı ismini al - listeye ekle
            Dim settings As New PrinterSettings()

            For Each printerName As String In PrinterSettings.InstalledPrinters
                PrinterComboBox.Properties.Items.Add(printerName)
            Next

            ' A new PrinterSettings starts on the system default printer, so that printer becomes
            ' the preselected entry.
            If settings.IsValid Then
                PrinterComboBox.EditValue = settings.PrinterName
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim secilenYazici As String = TryCast(PrinterComboBox.EditValue, String)
            If String.IsNullOrWhiteSpace(secilenYazici) OrElse Not New PrinterSettings With {.PrinterName = secilenYazici}.IsValid Then
                Msg.Hata("Lütfen geçerli bir yazıcı seçiniz.")
                Exit Sub
            End If

            'pending edit varsa kapat
            If GridView2.ActiveEditor IsNot Nothing AndAlso Not GridView2.PostEditor() Then Exit Sub
            ' Commits pending grid edits so that label counts typed by the user reach Dt before it
            ' is copied.
            If GridView2.IsDataRow(GridView2.FocusedRowHandle) AndAlso Not GridView2.UpdateCurrentRow() Then Exit Sub

            Dim DizaynFileName As String = Path.Combine(Islemler.Path.DizaynPath, DizaynName)
            If Not File.Exists(DizaynFileName) Then
                Msg.Mesaj("Lütfen Dizayn Tasarımı Yapınız ...", True)
                Exit Sub
            End If

            ' Yazdırma tablosunu oluştur
            Dim printTable As DataTable = Dt.Clone()
            ' Clone copies only the schema. Each row is imported once per label, so a count of 3
            ' yields three identical rows. Zero or a negative count yields none.
            For Each row As DataRow In Dt.Rows
                If row.IsNull("ETIKETMIKTAR") Then Continue For
                Dim miktar As Integer = CInt(row("ETIKETMIKTAR"))
                For i = 1 To miktar
                    printTable.ImportRow(row)
                Next

            Next

            If printTable.Rows.Count = 0 Then
                Msg.Hata("Yazdırmak için en az bir satıra etiket miktarı giriniz.")
                Exit Sub
            End If


            ' Lets the layout load deserialize a DataTable data source.
            DevExpress.Utils.DeserializationSettings.RegisterTrustedClass(GetType(DataTable))
            Using xrpt = New XtraReport1()
                xrpt.LoadLayout(DizaynFileName)
                xrpt.DataSource = printTable
                xrpt.ShowPrintStatusDialog = True
                xrpt.Print(secilenYazici)

            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            DevExpress.Utils.DeserializationSettings.RegisterTrustedClass(GetType(DataTable))
            If GridView2.DataRowCount = 0 Then Exit Sub
            Dim xrpt = New XtraReport1
            xrpt.DataSource = Nothing

            If My.Computer.FileSystem.FileExists(Path.Combine(Islemler.Path.DizaynPath, DizaynName)) Then
                xrpt.LoadLayout(Path.Combine(Islemler.Path.DizaynPath, DizaynName))
            Else
                xrpt.CreateDocument()
            End If

            ' The designer gets the unexpanded grid table, one row per order line.
            xrpt.DataSource = TryCast(GridControl2.DataSource, DataTable)
            xrpt.DisplayName = DizaynName
            xrpt.ShowDesigner()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
