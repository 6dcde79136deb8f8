Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Writes a grid's visible columns and rows, as they are shown, to a CSV file that the user picks;
''' a spreadsheet opens it.
''' </summary>
Public Class FrmExport
    Inherits XtraForm

    ''' <summary>
    ''' Keeps the grid whose visible columns and rows are written out when the export button is
    ''' clicked.
    ''' </summary>
    Private ReadOnly View As GridView
    Friend WithEvents txtDosya As New ButtonEdit With {.Dock = DockStyle.Top}
    Friend WithEvents btnAktar As New SimpleButton With {.Dock = DockStyle.Bottom, .Text = "Dışa Ver", .Height = 36}

    Public Sub New(_View As GridView, Ad As String)
        View = _View
        Text = "Dışa Ver - " & Ad
        ClientSize = New Size(520, 90)
        StartPosition = FormStartPosition.CenterScreen
        txtDosya.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis))
        ' The default file is the user's Documents folder, with the given name plus .csv; the
        ' ellipsis button can change it.
        txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Ad & ".csv")
        Controls.Add(btnAktar)
        Controls.Add(txtDosya)
    End Sub

    Private Sub txtDosya_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDosya.ButtonClick
        ' The dialog opens on the current path, and Cancel leaves the text unchanged.
        Using Dlg As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = txtDosya.Text}
            If Dlg.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = Dlg.FileName
        End Using
    End Sub

    Private Sub btnAktar_Click(sender As Object, e As EventArgs) Handles btnAktar.Click
        ' The current culture's list separator is used, so a spreadsheet under the same regional
        ' settings splits the fields correctly.
        Dim Ayrac As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        Dim Kolonlar = View.VisibleColumns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).ToList
        ' Every field is quoted and inner quotes are doubled, so a"b is written as "a""b".
        Dim Alan = Function(s As String) """" & s.Replace("""", """""") & """"
        ' The file is overwritten, not appended, and is written as UTF-8 with a byte order mark.
        Using Yazici As New IO.StreamWriter(txtDosya.Text, False, New Text.UTF8Encoding(True))
            Yazici.WriteLine(String.Join(Ayrac, Kolonlar.Select(Function(k) Alan(k.Caption))))
            For i As Integer = 0 To View.DataRowCount - 1
                Dim Satir As Integer = i
                ' The display text is used, so values keep the formatting the grid shows.
                Yazici.WriteLine(String.Join(Ayrac, Kolonlar.Select(Function(k) Alan(View.GetRowCellDisplayText(Satir, k)))))
            Next
        End Using
        Close()
    End Sub
End Class
