''' <summary>
''' The documents of a folder: lists its files and copies files dropped
''' on it into the folder; the drop then reaches the owner through DragDrop.
''' </summary>
Public Class userDocument
    Inherits UserControl

    Private ReadOnly Liste As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .AllowDrop = True}
    Private Klasor As String = ""

    Public Sub New()
        Liste.Columns.Add("Dosya", 300)
        Liste.Columns.Add("Tarih", 140)
        Liste.Columns.Add("Boyut", 90, HorizontalAlignment.Right)
        Controls.Add(Liste)
        AllowDrop = True
        AddHandler Liste.DragEnter, Sub(s, e) OnDragEnter(e)
        AddHandler Liste.DragDrop, Sub(s, e) OnDragDrop(e)
    End Sub

    ''' <summary>Shows the files of the folder, creating it first when asked.</summary>
    Public Sub Getir(Yol As String, KlasorOlustur As Boolean)
        Klasor = Yol
        If KlasorOlustur Then IO.Directory.CreateDirectory(Yol)
        Liste.Items.Clear()
        If Not IO.Directory.Exists(Yol) Then Exit Sub
        For Each Dosya In New IO.DirectoryInfo(Yol).GetFiles()
            Liste.Items.Add(New ListViewItem({Dosya.Name, Dosya.LastWriteTime.ToString("dd.MM.yyyy HH:mm"), Dosya.Length.ToString("n0")}))
        Next
    End Sub

    Protected Overrides Sub OnDragEnter(e As DragEventArgs)
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop) AndAlso Klasor <> "", DragDropEffects.Copy, DragDropEffects.None)
        MyBase.OnDragEnter(e)
    End Sub

    Protected Overrides Sub OnDragDrop(e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) AndAlso Klasor <> "" Then
            IO.Directory.CreateDirectory(Klasor)
            For Each Dosya As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
                IO.File.Copy(Dosya, IO.Path.Combine(Klasor, IO.Path.GetFileName(Dosya)), True)
            Next
            Getir(Klasor, False)
        End If
        MyBase.OnDragDrop(e)
    End Sub
End Class
