Namespace Obredex.Controls
    ''' <summary>A DataTable whose rows are reached by index: Tablo(0) is Tablo.Rows(0).</summary>
    Public Class DataTable
        Inherits System.Data.DataTable

        Default Public ReadOnly Property Item(Index As Integer) As DataRow
            Get
                Return Rows(Index)
            End Get
        End Property
    End Class
End Namespace
