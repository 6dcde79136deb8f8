Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Views
    ''' <summary>List settings of a grid view and moving its rows.</summary>
    Public Class Grid
        Private ReadOnly View As GridView

        Public Sub New(_View As GridView, Optional _Bar As DevExpress.XtraBars.Bar = Nothing)
            View = _View
        End Sub

        ''' <summary>Makes the view a read-only list with the given minimum column width, and with the find panel when asked.</summary>
        Public Sub ListeAyar(KolonGenislik As Integer, BulPaneli As Boolean)
            View.OptionsBehavior.Editable = False
            View.OptionsFind.AlwaysVisible = BulPaneli
            For Each Kolon As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
                Kolon.MinWidth = KolonGenislik
            Next
        End Sub

        Public Sub UpRow()
            Tasi(-1)
        End Sub

        Public Sub DownRow()
            Tasi(1)
        End Sub

        ''' <summary>Swaps the focused row's values with its neighbour's and follows it with the focus.</summary>
        Private Sub Tasi(Yon As Integer)
            Dim Satir As Integer = View.FocusedRowHandle
            Dim Hedef As Integer = Satir + Yon
            If Satir < 0 OrElse Hedef < 0 OrElse Hedef >= View.DataRowCount Then Exit Sub
            Dim dr1 As DataRow = View.GetDataRow(Satir)
            Dim dr2 As DataRow = View.GetDataRow(Hedef)
            Dim Degerler As Object() = dr1.ItemArray
            dr1.ItemArray = dr2.ItemArray
            dr2.ItemArray = Degerler
            View.FocusedRowHandle = Hedef
        End Sub
    End Class
End Namespace
