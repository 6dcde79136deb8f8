' Stand-in for DevExpress XtraGrid: a grid control showing its main view (and a master row's detail rows) in DataGridViews, with the row API over the bound DataView.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace XtraGrid
    ''' <summary>
    ''' Shows MainView over DataSource (a DataTable or DataView) in an inner DataGridView, with a find box
    ''' above it (OptionsFind.AlwaysVisible), a summary footer (OptionsView.ShowFooter) and, when the table
    ''' has a relation named by a LevelTree node, the focused master row's child rows in a detail grid below.
    ''' A double-click on a row raises DoubleClick.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Friend ReadOnly MainGrid As DataGridView = NewGrid("MainGrid")
        Friend ReadOnly DetailGrid As DataGridView = NewGrid("DetailGrid")
        Private ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 24, .Visible = False, .BackColor = Color.FromArgb(245, 247, 250)}
        Private ReadOnly DetailPanel As New Panel With {.Dock = DockStyle.Bottom, .Height = 200, .Visible = False}
        Private ReadOnly DetailSplitter As New Splitter With {.Dock = DockStyle.Bottom, .Visible = False}
        Private ReadOnly FindPanel As New Panel With {.Dock = DockStyle.Top, .Height = 28, .Visible = False, .Padding = New Padding(4)}
        Private ReadOnly FindLabel As New Label With {.Dock = DockStyle.Left, .AutoSize = True, .ForeColor = Color.Gray, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly FindBox As New TextBox With {.Dock = DockStyle.Fill}
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _init As Integer
        Private _detailMaster As Integer = -1
        Public ReadOnly Property ViewCollection As New ItemCollection(Of BaseView)
        Public ReadOnly Property RepositoryItems As New ItemCollection(Of RepositoryItem)
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property EmbeddedNavigator As New Control

        Public Sub New()
            Controls.Add(MainGrid)
            Controls.Add(Footer)
            Controls.Add(DetailSplitter)
            Controls.Add(DetailPanel)
            Controls.Add(FindPanel)
            DetailPanel.Controls.Add(DetailGrid)
            FindPanel.Controls.Add(FindBox)
            FindPanel.Controls.Add(FindLabel)
            AddHandler FindBox.TextChanged, Sub() TryCast(_mainView, GridView)?.SetFind(FindBox.Text)
            AddHandler Footer.Paint, AddressOf PaintFooter
            Size = New Size(400, 200)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _detailMaster = -1
                TryCast(_mainView, GridView)?.SetSource(value)
                Render()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing AndAlso value.GridControl Is Nothing Then value.GridControl = Me
                If _dataSource IsNot Nothing Then TryCast(value, GridView)?.SetSource(_dataSource)
                Render()
            End Set
        End Property

        Private Function NewGrid(name As String) As DataGridView
            Dim g As New DataGridView With {.Name = name, .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = Color.White, .BorderStyle = BorderStyle.None,
                .EnableHeadersVisualStyles = False}
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
            AddHandler g.CellFormatting, Sub(s, e) ViewOf(s)?.FormatCell(e)
            AddHandler g.CellBeginEdit, Sub(s, e) e.Cancel = Not ViewOf(s).CanEdit(ColumnOf(s, e.ColumnIndex), True)
            AddHandler g.CellContentClick, Sub(s, e) If e.RowIndex >= 0 AndAlso TypeOf g.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then ViewOf(s).ButtonCellClick(e.RowIndex, ColumnOf(s, e.ColumnIndex))
            AddHandler g.CellDoubleClick, Sub(s, e)
                                              If e.RowIndex < 0 Then Return
                                              ViewOf(s).FocusedRowHandle = e.RowIndex
                                              ' Only a double-click on a data cell raises
                                              ' DoubleClick here, after focusing that row;
                                              ' DevExpress raises DoubleClick for a double-click
                                              ' anywhere on the grid control, so handlers there
                                              ' must check the hit location themselves.
                                              OnDoubleClick(EventArgs.Empty)
                                          End Sub
            AddHandler g.CurrentCellChanged, Sub(s, e) If g.CurrentCell IsNot Nothing Then ViewOf(s)?.GridFocused(g.CurrentCell.RowIndex)
            AddHandler g.ColumnWidthChanged, Sub(s, e)
                                                 ViewOf(s)?.GridColumnsChanged()
                                                 Footer.Invalidate()
                                             End Sub
            AddHandler g.ColumnDisplayIndexChanged, Sub(s, e) ViewOf(s)?.GridColumnsChanged()
            AddHandler g.Scroll, Sub() Footer.Invalidate()
            AddHandler g.HandleCreated, Sub(s, e) g.BeginInvoke(New MethodInvoker(Sub() ViewOf(s)?.SelectInGrid()))
            Return g
        End Function

        Private Shared Function ViewOf(grid As Object) As GridView
            Return TryCast(DirectCast(grid, DataGridView).Tag, GridView)
        End Function

        Private Shared Function ColumnOf(grid As Object, index As Integer) As GridColumn
            Return TryCast(DirectCast(grid, DataGridView).Columns(index).Tag, GridColumn)
        End Function

        ''' <summary>Shows the main view and the detail area again (after a change of data, view or options).</summary>
        Friend Sub Render()
            Dim v = TryCast(_mainView, GridView)
            If _init > 0 OrElse v Is Nothing Then Return
            v.Attach(MainGrid)
            FindPanel.Visible = v.OptionsFind.AlwaysVisible
            FindLabel.Text = If(String.IsNullOrEmpty(v.OptionsFind.FindNullPrompt), "Find:", v.OptionsFind.FindNullPrompt)
            Footer.Visible = v.OptionsView.ShowFooter
            Footer.Invalidate()
            ShowDetail()
        End Sub

        Friend Sub ViewChanged(view As BaseView)
            If view Is _mainView OrElse DetailGrid.Tag Is view Then Render()
        End Sub

        Friend Sub DataChanged()
            Footer.Invalidate()
        End Sub

        Friend Sub FocusChanged(view As BaseView)
            If view IsNot _mainView Then Return
            _detailMaster = -1
            ShowDetail()
        End Sub

        ''' <summary>The level node and view that show the detail rows of a master row, or Nothing.</summary>
        Friend Function DetailLevel(master As GridView, relationIndex As Integer) As GridLevelNode
            Dim t = master.Rows?.Table
            If t Is Nothing Then Return Nothing
            Dim nodes = LevelTree.Nodes.Where(Function(n) t.ChildRelations.Contains(n.RelationName) AndAlso TypeOf n.LevelTemplate Is GridView).ToList()
            Return If(relationIndex >= 0 AndAlso relationIndex < nodes.Count, nodes(relationIndex), Nothing)
        End Function

        ''' <summary>Binds the detail view to a master row's children and shows them (GetDetailView).</summary>
        Friend Function ShowDetailOf(master As GridView, handle As Integer, relationIndex As Integer) As GridView
            Dim node = DetailLevel(master, relationIndex)
            If node Is Nothing OrElse Not master.IsDataRow(handle) Then Return Nothing
            If master Is _mainView Then _detailMaster = handle
            Dim view = DirectCast(node.LevelTemplate, GridView)
            If view.GridControl Is Nothing Then view.GridControl = Me
            view.SetSource(master.Rows(handle).CreateChildView(node.RelationName))
            If master Is _mainView AndAlso _init = 0 Then
                view.Attach(DetailGrid)
                DetailPanel.Visible = True
                DetailSplitter.Visible = True
            End If
            Return view
        End Function

        Private Sub ShowDetail()
            Dim v = TryCast(_mainView, GridView)
            Dim node = If(v Is Nothing, Nothing, DetailLevel(v, 0))
            DetailPanel.Visible = node IsNot Nothing
            DetailSplitter.Visible = node IsNot Nothing
            If node Is Nothing Then Return
            DetailPanel.Height = Math.Max(DetailPanel.Height, Height \ 3)
            Dim h = If(v.IsDataRow(_detailMaster), _detailMaster, v.FocusedRowHandle)
            If v.IsDataRow(h) Then
                ShowDetailOf(v, h, 0)
            Else
                DirectCast(node.LevelTemplate, GridView).SetSource(Nothing)
                DirectCast(node.LevelTemplate, GridView).Attach(DetailGrid)
            End If
        End Sub

        Private Sub PaintFooter(sender As Object, e As PaintEventArgs)
            Dim v = TryCast(MainGrid.Tag, GridView)
            If v Is Nothing Then Return
            For Each dc As DataGridViewColumn In MainGrid.Columns
                Dim c = TryCast(dc.Tag, GridColumn)
                If c Is Nothing OrElse c.Summary.Count = 0 Then Continue For
                Dim r = MainGrid.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width = 0 Then Continue For
                Dim text = String.Join(" ", c.Summary.Select(Function(s) v.SummaryText(s, c)))
                TextRenderer.DrawText(e.Graphics, text, Font, New Rectangle(r.X, 0, r.Width - 4, Footer.Height), ForeColor,
                                      TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init -= 1
            Render()
        End Sub
    End Class

    ''' <summary>A level of the grid's level tree: the view that shows the rows of a relation.</summary>
    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New ItemCollection(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class
End Namespace

Namespace XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected Init As Integer
        Public Property Name As String = ""
        Public Property GridControl As GridControl

        ''' <summary>Asks the grid control to show the view again.</summary>
        Friend Sub Changed()
            If Init = 0 Then GridControl?.ViewChanged(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Init -= 1
            Changed()
        End Sub
    End Class
End Namespace

Namespace XtraGrid.Views.Grid
    ''' <summary>
    ''' Render and Attach read only ShowFooter, ShowIndicator, ColumnAutoWidth, RowAutoHeight and
    ''' EnableAppearanceEvenRow; the other options are only stored, whereas DevExpress applies them,
    ''' for example showing the group panel or the auto filter row.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>The find panel; a change shows the view again.</summary>
    Public Class GridOptionsFind
        Private ReadOnly OnChange As Action
        Private _alwaysVisible As Boolean
        Private _findNullPrompt As String = ""

        Friend Sub New(onChange As Action)
            Me.OnChange = onChange
        End Sub

        Public Property AlwaysVisible As Boolean
            Get
                Return _alwaysVisible
            End Get
            Set(value As Boolean)
                _alwaysVisible = value
                OnChange()
            End Set
        End Property

        Public Property FindNullPrompt As String
            Get
                Return _findNullPrompt
            End Get
            Set(value As String)
                _findNullPrompt = value
                OnChange()
            End Set
        End Property
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>
    ''' Attach applies Row, EvenRow, FocusedRow and HeaderPanel to the inner grid; SelectedRow only
    ''' triggers a redraw through Changed and never colours anything, unlike DevExpress.
    ''' </summary>
    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject

        Friend Sub New(onChange As Action)
            For Each a In {Row, EvenRow, FocusedRow, SelectedRow, HeaderPanel}
                AddHandler a.Changed, Sub() onChange()
            Next
        End Sub
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject

        Friend Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
    End Class

    Public Class RowCellStyleEventArgs
        Inherits RowStyleEventArgs
        Public ReadOnly Property Column As GridColumn

        Friend Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            MyBase.New(rowHandle, appearance)
            Me.Column = column
        End Sub
    End Class

    ''' <summary>
    ''' A view of rows and columns. Row handles are positions in the bound DataView (after the find filter),
    ''' so the row API works whether or not the grid is shown. RowStyle and RowCellStyle colour the painted cells.
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Private _focused As Integer
        Private _baseFilter As String = ""
        Private _find As String = ""
        Private _rendering As Boolean
        Private _selectPending As Boolean
        Friend Rows As DataView
        Friend Grid As DataGridView
        Public Property RowHeight As Integer
        Public Property ColumnPanelRowHeight As Integer
        Public ReadOnly Property Columns As New GridColumnCollection(Me)
        Public ReadOnly Property Appearance As New GridViewAppearances(AddressOf Changed)
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsFind As New GridOptionsFind(AddressOf Changed)
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer
        Public Event RowStyle(sender As Object, e As RowStyleEventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)

        ''' <summary>Visible columns in VisibleIndex order.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Friend Sub SetSource(source As Object)
            If Rows IsNot Nothing Then RemoveHandler Rows.ListChanged, AddressOf RowsChanged
            Dim table = TryCast(source, DataTable)
            Rows = If(table IsNot Nothing, New DataView(table), TryCast(source, DataView))
            _baseFilter = If(Rows?.RowFilter, "")
            If Rows Is Nothing Then Return
            AddHandler Rows.ListChanged, AddressOf RowsChanged
            If Columns.Count = 0 Then
                For Each dc As DataColumn In Rows.Table.Columns
                    Columns.Add(New GridColumn With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Name = "col" & dc.ColumnName, .Visible = True})
                Next
            End If
            If _find <> "" Then SetFind(_find)
        End Sub

        Private Sub RowsChanged(sender As Object, e As ListChangedEventArgs)
            GridControl?.DataChanged()
        End Sub

        ''' <summary>Keeps the rows whose visible columns contain the text (the find panel).</summary>
        Friend Sub SetFind(text As String)
            _find = If(text, "").Trim()
            If Rows Is Nothing Then Return
            Dim filter = _baseFilter
            If _find <> "" Then
                Dim pattern As New Text.StringBuilder
                For Each ch In _find
                    pattern.Append(If("*%[]".Contains(ch), "[" & ch & "]", If(ch = "'"c, "''", CStr(ch))))
                Next
                Dim parts = VisibleColumns.Where(Function(c) Rows.Table.Columns.Contains(c.FieldName)).
                    Select(Function(c) $"Convert([{c.FieldName.Replace("]", "\]")}], 'System.String') LIKE '%{pattern}%'").ToList()
                Dim expr = If(parts.Count = 0, "1=0", "(" & String.Join(" OR ", parts) & ")")
                filter = If(filter = "", expr, $"({filter}) AND {expr}")
            End If
            Rows.RowFilter = filter
        End Sub

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Rows Is Nothing, 0, Rows.Count)
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function

        ''' <summary>The focused row; GridControl.InvalidRowHandle when there are no rows. Setting it selects the row in the grid.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If DataRowCount = 0 Then Return GridControl.InvalidRowHandle
                _focused = Math.Max(0, Math.Min(_focused, DataRowCount - 1))
                Return _focused
            End Get
            Set(value As Integer)
                If Not IsDataRow(value) Then Return
                _focused = value
                SelectInGrid()
                GridControl?.FocusChanged(Me)
            End Set
        End Property

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(IsDataRow(rowHandle), Rows(rowHandle).Row, Nothing)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return Nothing
            Return r(fieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ''' <summary>The cell's value as text, formatted by the column's DisplayFormat.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return column.DisplayFormat.Format(GetRowCellValue(rowHandle, column.FieldName))
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim r = GetDataRow(rowHandle)
            If r IsNot Nothing AndAlso r.Table.Columns.Contains(fieldName) Then r(fieldName) = If(value, DBNull.Value)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If IsDataRow(rowHandle) Then Rows(rowHandle).Delete()
        End Sub

        Public Sub BeginDataUpdate()
            Init += 1
        End Sub

        Public Sub EndDataUpdate()
            Init -= 1
            Changed()
        End Sub

        ''' <summary>The inner grid's editing control while a cell is edited.</summary>
        Public ReadOnly Property ActiveEditor As Control
            Get
                Return If(Grid IsNot Nothing AndAlso Grid.Tag Is Me, Grid.EditingControl, Nothing)
            End Get
        End Property

        ''' <summary>Commits the value being typed in a cell into its row.</summary>
        Public Function PostEditor() As Boolean
            If Grid Is Nothing OrElse Grid.Tag IsNot Me OrElse Not Grid.IsCurrentCellInEditMode Then Return True
            Return Grid.EndEdit()
        End Function

        ''' <summary>Commits pending edits of the rows into the data.</summary>
        Public Function UpdateCurrentRow() As Boolean
            If Not PostEditor() Then Return False
            If Rows Is Nothing Then Return True
            For Each r As DataRowView In Rows
                If r.IsEdit OrElse r.IsNew Then r.EndEdit()
            Next
            Return True
        End Function

        ''' <summary>Column filters are not kept by this view, so there is none to clear (the find text stays, as it does with DevExpress).</summary>
        Public Sub ClearColumnsFilter()
        End Sub

        ''' <summary>The view showing the child rows of a master row through its relation (the level template, bound to them).</summary>
        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            Return GridControl?.ShowDetailOf(Me, rowHandle, relationIndex)
        End Function

        ''' <summary>Writes each column's FieldName, Name, Visible, VisibleIndex and Width.</summary>
        Public Sub SaveLayoutToXml(path As String)
            Dim x = <GridLayout View=<%= Name %>>
                        <%= From c In Columns Select <Column Name=<%= c.Name %> FieldName=<%= c.FieldName %> Visible=<%= c.Visible %> VisibleIndex=<%= c.VisibleIndex %> Width=<%= c.Width %>/> %>
                    </GridLayout>
            x.Save(path)
        End Sub

        Public Sub RestoreLayoutFromXml(path As String)
            Init += 1
            For Each e In XElement.Load(path).<Column>
                Dim c = Columns.FirstOrDefault(Function(k) If(e.@FieldName <> "", k.FieldName = e.@FieldName, k.Name = e.@Name))
                If c Is Nothing Then Continue For
                c.Width = CInt(e.@Width)
                c.VisibleIndex = CInt(e.@VisibleIndex)
                c.Visible = CBool(e.@Visible)
            Next
            Init -= 1
            Changed()
        End Sub

        Friend Function CanEdit(column As GridColumn, needsField As Boolean) As Boolean
            Return column IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly AndAlso
                (Not needsField OrElse (Rows IsNot Nothing AndAlso Rows.Table.Columns.Contains(column.FieldName)))
        End Function

        ''' <summary>
        ''' Only SummaryItemType.Sum is computed: it adds the numeric non-null values of the field
        ''' as Decimal. Every other type, including Average, Min and Max, shows DataRowCount, where
        ''' DevExpress computes the real aggregate. For example, a Max summary over rows holding 3,
        ''' 9 and null shows 3.
        ''' </summary>
        Friend Function SummaryText(item As GridSummaryItem, column As GridColumn) As String
            Dim field = If(item.FieldName <> "", item.FieldName, column.FieldName)
            Dim values = Enumerable.Range(0, DataRowCount).Select(Function(i) GetRowCellValue(i, field)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v))
            Dim result As Object = DataRowCount
            If item.SummaryType = Data.SummaryItemType.Sum Then result = values.Where(Function(v) IsNumeric(v)).Sum(Function(v) Convert.ToDecimal(v))
            Return String.Format(If(item.DisplayFormat = "", "{0}", item.DisplayFormat), result)
        End Function

        ''' <summary>Shows the view in an inner grid: its visible columns over its rows.</summary>
        Friend Sub Attach(g As DataGridView)
            _rendering = True
            Try
                Grid = g
                g.Tag = Me
                g.DataSource = Nothing
                g.Columns.Clear()
                For Each c In VisibleColumns
                    Dim bound = Rows IsNot Nothing AndAlso Rows.Table.Columns.Contains(c.FieldName)
                    Dim dc As DataGridViewColumn
                    Dim be = TryCast(c.ColumnEdit, RepositoryItemButtonEdit)
                    If be IsNot Nothing AndAlso be.Buttons.Count > 0 Then
                        dc = New DataGridViewButtonColumn With {.Text = "×", .UseColumnTextForButtonValue = Not bound, .FlatStyle = FlatStyle.Flat}
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.Tag = c
                    dc.Name = c.Name
                    dc.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
                    If bound Then dc.DataPropertyName = c.FieldName
                    dc.MinimumWidth = Math.Max(2, c.MinWidth)
                    dc.Width = Math.Max(dc.MinimumWidth, c.Width)
                    If TypeOf c.ColumnEdit Is RepositoryItemMemoEdit Then dc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    c.AppearanceHeader.ApplyTo(dc.HeaderCell.Style)
                    g.Columns.Add(dc)
                Next
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                g.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.RowTemplate.Height = If(RowHeight > 0, RowHeight, 22)
                If ColumnPanelRowHeight > 0 Then g.ColumnHeadersHeight = ColumnPanelRowHeight
                g.DefaultCellStyle = New DataGridViewCellStyle(g.DefaultCellStyle) With {.SelectionBackColor = Color.FromArgb(200, 225, 250), .SelectionForeColor = Color.Black}
                Appearance.Row.ApplyTo(g.DefaultCellStyle)
                If Appearance.FocusedRow.HasBackColor Then g.DefaultCellStyle.SelectionBackColor = Appearance.FocusedRow.BackColor
                If Appearance.FocusedRow.HasForeColor Then g.DefaultCellStyle.SelectionForeColor = Appearance.FocusedRow.ForeColor
                g.AlternatingRowsDefaultCellStyle = New DataGridViewCellStyle()
                If OptionsView.EnableAppearanceEvenRow Then
                    Appearance.EvenRow.ApplyTo(g.AlternatingRowsDefaultCellStyle)
                    g.AlternatingRowsDefaultCellStyle.SelectionBackColor = g.DefaultCellStyle.SelectionBackColor
                End If
                Appearance.HeaderPanel.ApplyTo(g.ColumnHeadersDefaultCellStyle)
                g.DataSource = Rows
                _selectPending = Not g.IsHandleCreated
                SelectInGrid()
            Finally
                _rendering = False
            End Try
        End Sub

        ''' <summary>Selects the focused row in the inner grid (once it has a handle: before, the grid picks its own first row).</summary>
        Friend Sub SelectInGrid()
            If Grid Is Nothing OrElse Grid.Tag IsNot Me OrElse Not Grid.IsHandleCreated Then Return
            _selectPending = False
            If Grid.Columns.Count = 0 OrElse Not IsDataRow(_focused) OrElse _focused >= Grid.Rows.Count Then Return
            Dim was = _rendering
            _rendering = True
            Try
                Grid.CurrentCell = Grid.Rows(_focused).Cells(0)
            Catch ex As InvalidOperationException
            Finally
                _rendering = was
            End Try
        End Sub

        Friend Sub GridFocused(rowIndex As Integer)
            If _rendering OrElse _selectPending OrElse Not IsDataRow(rowIndex) OrElse rowIndex = _focused Then Return
            _focused = rowIndex
            GridControl?.FocusChanged(Me)
        End Sub

        ''' <summary>Takes column widths and order that the user changed in the inner grid.</summary>
        Friend Sub GridColumnsChanged()
            If _rendering Then Return
            For Each dc As DataGridViewColumn In Grid.Columns
                Dim c = TryCast(dc.Tag, GridColumn)
                If c Is Nothing Then Continue For
                c.Width = dc.Width
                c.VisibleIndexValue = dc.DisplayIndex
            Next
        End Sub

        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse _rendering Then Return
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c IsNot Nothing AndAlso c.DisplayFormat.FormatType <> FormatType.None AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso
                Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                e.Value = c.DisplayFormat.Format(e.Value)
                e.FormattingApplied = True
            End If
            Dim a As New AppearanceObject
            ' RowStyle is raised once for each formatted cell here, with the grid row index as
            ' RowHandle. Both events fill one fresh AppearanceObject, so settings from
            ' RowCellStyle override RowStyle. DevExpress raises RowStyle once per row.
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(e.RowIndex, a))
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, c, a))
            a.ApplyTo(e.CellStyle)
        End Sub

        ''' <summary>A click on a button cell focuses its row and raises the repository item's ButtonClick.</summary>
        Friend Sub ButtonCellClick(rowIndex As Integer, column As GridColumn)
            Dim be = TryCast(column?.ColumnEdit, RepositoryItemButtonEdit)
            If be Is Nothing OrElse Not CanEdit(column, False) Then Return
            FocusedRowHandle = rowIndex
            ' The event always carries the first button of the editor, because a cell shows only
            ' one button. DevExpress passes whichever button of the editor was pressed.
            be.RaiseButtonClick(Me, New ButtonPressedEventArgs(be.Buttons.FirstOrDefault()))
        End Sub
    End Class
End Namespace

Namespace XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Public Class GridColumnCollection
        Inherits ItemCollection(Of GridColumn)
        Private ReadOnly View As GridView

        Friend Sub New(view As GridView)
            Me.View = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = View
            MyBase.InsertItem(index, item)
            View.Changed()
        End Sub
    End Class

    ''' <summary>A column of a grid view: the field it shows, its caption, place, width, format and in-cell editor.</summary>
    Public Class GridColumn
        Friend View As GridView
        Friend VisibleIndexValue As Integer = -1
        Private _visible As Boolean
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New ItemCollection(Of GridSummaryItem)

        Public Sub New()
            AddHandler AppearanceHeader.Changed, Sub() View?.Changed()
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then
                    VisibleIndexValue = -1
                ElseIf VisibleIndexValue < 0 Then
                    VisibleIndexValue = If(View Is Nothing, 0, View.Columns.Where(Function(c) c IsNot Me AndAlso c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max())
                End If
                View?.Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return VisibleIndexValue
            End Get
            Set(value As Integer)
                VisibleIndexValue = value
                _visible = value >= 0
                View?.Changed()
            End Set
        End Property
    End Class
End Namespace
