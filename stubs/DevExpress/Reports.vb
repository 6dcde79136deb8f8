' Stand-in for DevExpress XtraReports: a report printing the chosen fields of each data row as text through PrintDocument, with a layout file and a field-picking designer.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Xml.Linq

Namespace XtraReports.UI
    ''' <summary>
    ''' A report over DataSource (a DataTable). Its layout is the list of fields to print, in
    ''' order, kept in an XML file: &lt;XtraReportLayout&gt;&lt;Field Name="..."/&gt;...&lt;/XtraReportLayout&gt;.
    ''' Each row is printed as one label: its fields' values, one text line each; pages follow as needed.
    ''' </summary>
    Public Class XtraReport
        Inherits Component
        Private ReadOnly Fields As New List(Of String)
        Private ReadOnly Lines As New List(Of List(Of String))
        Private _layoutPath As String
        Public Property DataSource As Object
        Public Property DisplayName As String = ""
        Public Property ShowPrintStatusDialog As Boolean = True
        ''' <summary>Where ShowDesigner saves (as DisplayName) a report that was not loaded from a file.</summary>
        Public Property LayoutFolder As String = ""

        Public Sub LoadLayout(path As String)
            Fields.Clear()
            Fields.AddRange(XElement.Load(path).<Field>.Select(Function(f) f.@Name))
            _layoutPath = path
        End Sub

        Public Sub SaveLayout(path As String)
            Dim x = <XtraReportLayout Name=<%= DisplayName %>><%= From f In Fields Select <Field Name=<%= f %>/> %></XtraReportLayout>
            x.Save(path)
        End Sub

        Private Function Table() As DataView
            Return TryCast(DataSource, DataTable)?.DefaultView
        End Function

        ''' <summary>Builds the labels: the layout's fields (all columns when it names none) of every row.</summary>
        Public Sub CreateDocument()
            Lines.Clear()
            Dim view = Table()
            If view Is Nothing Then Return
            Dim names = If(Fields.Count > 0, Fields, view.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList())
            For Each row As DataRowView In view
                Lines.Add(names.Select(Function(n) If(view.Table.Columns.Contains(n), Convert.ToString(row(n)), "")).ToList())
            Next
        End Sub

        ''' <summary>Prints the labels on the named printer.</summary>
        Public Sub Print(printerName As String)
            CreateDocument()
            Dim nextLabel = 0
            Using doc As New PrintDocument With {.DocumentName = If(DisplayName <> "", DisplayName, "XtraReport"), .PrintController = New StandardPrintController()}
                doc.PrinterSettings.PrinterName = printerName
                AddHandler doc.PrintPage, Sub(s, e)
                                              Using font As New Font(FontFamily.GenericSansSerif, 10)
                                                  Dim y As Single = e.MarginBounds.Top
                                                  Dim lineHeight = font.GetHeight(e.Graphics)
                                                  Do While nextLabel < Lines.Count
                                                      Dim height = Lines(nextLabel).Count * lineHeight + lineHeight
                                                      If y + height > e.MarginBounds.Bottom AndAlso y > e.MarginBounds.Top Then Exit Do
                                                      For Each line In Lines(nextLabel)
                                                          e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y)
                                                          y += lineHeight
                                                      Next
                                                      y += lineHeight
                                                      nextLabel += 1
                                                  Loop
                                              End Using
                                              e.HasMorePages = nextLabel < Lines.Count
                                          End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' A modal window "XtraReportDesignerForm" listing the data source's columns with check boxes
        ''' (CheckedListBox "lstFields"); its Save button ("btnSave") writes the layout to the file the report
        ''' was loaded from, or to DisplayName under LayoutFolder (created when missing).
        ''' </summary>
        Public Sub ShowDesigner()
            Dim view = Table()
            Using f As New Form With {.Name = "XtraReportDesignerForm", .Text = DisplayName, .Size = New Size(360, 480), .StartPosition = FormStartPosition.CenterScreen}
                Dim list As New CheckedListBox With {.Name = "lstFields", .Dock = DockStyle.Fill, .CheckOnClick = True}
                For Each c As DataColumn In view.Table.Columns
                    list.Items.Add(c.ColumnName, Fields.Contains(c.ColumnName))
                Next
                Dim save As New Button With {.Name = "btnSave", .Text = "Save", .Dock = DockStyle.Bottom, .Height = 32}
                AddHandler save.Click, Sub()
                                           Fields.Clear()
                                           Fields.AddRange(list.CheckedItems.Cast(Of String)())
                                           Dim path = If(_layoutPath, IO.Path.Combine(LayoutFolder, DisplayName))
                                           IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)))
                                           SaveLayout(path)
                                           _layoutPath = path
                                       End Sub
                f.Controls.Add(list)
                f.Controls.Add(save)
                f.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
