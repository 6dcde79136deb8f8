Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports ObredexCommon

''' <summary>
''' The print designs of a module (the .repx files in its folder under the design path): prints the
''' chosen one with the waybill's data (IRSFIS with its IRSHAR lines) or opens it in the designer;
''' a name typed in the box designs a new one.
''' </summary>
Public Class FrmListDizaynTip
    Inherits XtraForm

    Private ReadOnly Klasor As String
    Private ReadOnly RefNo As String
    Friend WithEvents lstDizayn As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents txtYeni As New TextEdit With {.Dock = DockStyle.Top}
    Friend WithEvents btnYazdir As New SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Yazdır", .Height = 36}
    Friend WithEvents btnTasarla As New SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Tasarla", .Height = 36}

    Public Sub New(Modul As Obredex.Enums.Design.Moduller, _RefNo As String, Ek1 As String, Ek2 As String)
        Klasor = IO.Path.Combine(Islemler.Path.DizaynPath, Modul.ToString)
        RefNo = _RefNo
        Text = "Dizaynlar - " & Modul.ToString
        ClientSize = New Size(380, 360)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({lstDizayn, txtYeni, btnTasarla, btnYazdir})
        Listele()
    End Sub

    Private Sub Listele()
        lstDizayn.Items.Clear()
        If IO.Directory.Exists(Klasor) Then lstDizayn.Items.AddRange(IO.Directory.GetFiles(Klasor, "*.repx").Select(AddressOf IO.Path.GetFileName).ToArray)
    End Sub

    ''' <summary>The report with the waybill's data, loaded from the chosen design when there is one.</summary>
    Private Function Rapor() As XtraReport
        Dim Dt As New DataTable
        Using Cm As New SqlCommand("SELECT * FROM IRSFIS JOIN IRSHAR ON IRSHARREFNO=IRSFISREFNO WHERE IRSFISREFNO=@RefNo", New SqlConnection(Islemler.Connection.ConnectionString))
            Cm.Parameters.AddWithValue("@RefNo", CInt(RefNo))
            Using Da As New SqlDataAdapter(Cm)
                Da.Fill(Dt)
            End Using
        End Using
        Dim Rpr As New XtraReport With {.DataSource = Dt, .LayoutFolder = Klasor}
        If lstDizayn.SelectedItem IsNot Nothing Then Rpr.LoadLayout(IO.Path.Combine(Klasor, lstDizayn.SelectedItem.ToString))
        Return Rpr
    End Function

    Private Sub btnYazdir_Click(sender As Object, e As EventArgs) Handles btnYazdir.Click
        If lstDizayn.SelectedItem Is Nothing Then Exit Sub
        Using Rpr = Rapor()
            Rpr.Print(New PrinterSettings().PrinterName)
        End Using
    End Sub

    Private Sub btnTasarla_Click(sender As Object, e As EventArgs) Handles btnTasarla.Click
        If txtYeni.Text.Trim <> "" Then lstDizayn.ClearSelected()
        If lstDizayn.SelectedItem Is Nothing AndAlso txtYeni.Text.Trim = "" Then Exit Sub
        IO.Directory.CreateDirectory(Klasor)
        Using Rpr = Rapor()
            Rpr.DisplayName = txtYeni.Text.Trim & ".repx"
            Rpr.ShowDesigner()
        End Using
        txtYeni.Text = ""
        Listele()
    End Sub
End Class
