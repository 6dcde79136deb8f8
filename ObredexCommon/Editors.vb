Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Editors
    ''' <summary>The program's message boxes, captioned with the application's name.</summary>
    Public Class Messages
        Public ReadOnly AskSave As String = "Kaydetmek istediğinizden emin misiniz ..."
        Public ReadOnly AskCloseSave As String = "Kaydedilmemiş bilgiler kaybolacak." & vbCrLf & "Ekranı kapatmak istediğinizden emin misiniz ..."
        Public ReadOnly Saved As String = "Kayıt işlemi tamamlandı ..."
        Private ReadOnly Baslik As String

        Public Sub New(_Baslik As String)
            Baslik = _Baslik
        End Sub

        Public Sub Hata(ex As Exception)
            Hata(ex.Message)
        End Sub

        Public Sub Hata(Metin As String)
            XtraMessageBox.Show(Metin, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub Mesaj(Metin As String, Uyari As Boolean)
            XtraMessageBox.Show(Metin, Baslik, MessageBoxButtons.OK, If(Uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        Public Function Sor(Metin As String, Uyari As Boolean) As DialogResult
            Return XtraMessageBox.Show(Metin, Baslik, MessageBoxButtons.OKCancel, If(Uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function
    End Class

    ''' <summary>
    ''' Keeps each grid's layout per user: a file under the layout path's user folder, named after
    ''' the form and the view, restored when the grid is registered and saved when its form closes.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String

        Public Sub New(Yol As String, Kullanici As String)
            Klasor = IO.Path.Combine(Yol, Kullanici)
        End Sub

        Public Sub EventObject(View As GridView, FormName As String)
            Dim Dosya As String = IO.Path.Combine(Klasor, FormName & "_" & View.Name & ".xml")
            If IO.File.Exists(Dosya) Then View.RestoreLayoutFromXml(Dosya)
            AddHandler View.GridControl.FindForm().FormClosed, Sub()
                                                                    IO.Directory.CreateDirectory(Klasor)
                                                                    View.SaveLayoutToXml(Dosya)
                                                                End Sub
        End Sub
    End Class

    ''' <summary>Number format of quantity columns from the decimal places of the company.</summary>
    Public NotInheritable Class HaneBoy
        Public Enum ButtonType
            None
        End Enum

        Public Shared Sub Column(Kolon As DevExpress.XtraGrid.Columns.GridColumn, Hane As Integer, Buton As ButtonType)
            Kolon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Kolon.DisplayFormat.FormatString = "n" & Hane
        End Sub
    End Class
End Namespace
