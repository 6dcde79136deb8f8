''' <summary>The label report; a design that is not loaded from a file is saved under the design path.</summary>
Public Class XtraReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        LayoutFolder = ObredexCommon.Islemler.Path.DizaynPath
    End Sub
End Class
