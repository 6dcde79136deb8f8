Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon

''' <summary>Lists the special codes of a subject and module (OZELKOD) for the user to pick one.</summary>
Public Class FrmListOzkod
    Inherits XtraForm

    ''' <summary>
    ''' Holds one picked special code.
    ''' </summary>
    Public Class IResult
        Public OzKod As String
    End Class

    ''' <summary>
    ''' The caller reads Result(0) after ShowDialog returns OK; if the form is closed without a
    ''' pick, the list stays empty.
    ''' </summary>
    Public Result As New List(Of IResult)
    Friend WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents GridView1 As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSec As New SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Seç", .Height = 36}

    Public Sub New(Konu As Integer, Modul As Obredex.Enums.Moduller)
        Text = "Özel Kodlar"
        ClientSize = New Size(460, 420)
        StartPosition = FormStartPosition.CenterParent
        GridControl1.MainView = GridView1
        GridView1.OptionsBehavior.Editable = False
        ' Columns are bound by FieldName to the two columns the query returns, so the grid shows
        ' only those.
        GridView1.Columns.AddRange({New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OZKOD", .Caption = "Özel Kod", .Visible = True},
                                    New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "OZACIKLAMA", .Caption = "Açıklama", .Visible = True}})
        Controls.Add(GridControl1)
        Controls.Add(btnSec)
        ' A separate connection is built from the session's connection string, and the adapter
        ' opens and closes it itself during Fill.
        Using Cm As New SqlCommand("SELECT OZKOD,OZACIKLAMA FROM OZELKOD WHERE OZKONU=@Konu AND OZMODUL=@Modul ORDER BY OZKOD", New SqlConnection(Islemler.Connection.ConnectionString))
            Cm.Parameters.AddWithValue("@Konu", Konu)
            ' The module is sent as the enum's integer value.
            Cm.Parameters.AddWithValue("@Modul", CInt(Modul))
            Dim Dt As New DataTable
            Using Da As New SqlDataAdapter(Cm)
                Da.Fill(Dt)
            End Using
            GridControl1.DataSource = Dt
        End Using
    End Sub

    Private Sub Sec(sender As Object, e As EventArgs) Handles btnSec.Click, GridControl1.DoubleClick
        ' A negative handle means no data row is focused, for example when the list is empty, so
        ' nothing is added.
        If GridView1.FocusedRowHandle < 0 Then Exit Sub
        Result.Add(New IResult With {.OzKod = GridView1.GetFocusedRowCellValue("OZKOD").ToString.Trim})
        ' Setting DialogResult closes the modal form, and ShowDialog then returns OK.
        DialogResult = DialogResult.OK
    End Sub
End Class
