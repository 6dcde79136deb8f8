' Stand-in for DevExpress XtraLayout: a layout control placing each item's control with its caption by the items' designer bounds, groups and tabbed groups.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace XtraLayout.Utils
    ''' <summary>
    ''' Mimics the DevExpress layout item, group, tab and control types, with a layout pass that
    ''' walks Root's items recursively and scales each item's X and width by the client width over
    ''' Root's width. Controls are hidden or restored as their groups or tabs become visible, and
    ''' the captions, frames and tab headers are painted. Clicking a tab header changes the selected
    ''' page, which lays the control out again.
    ''' </summary>
    Public Structure Padding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer

        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure

    Public Enum LayoutVisibility
        Always
        Never
    End Enum
End Namespace

Namespace XtraLayout
    Public Enum SizeConstraintsType
        Custom
    End Enum

    ''' <summary>An item of a layout: its place (Location, Size, relative to its group), caption and padding.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Friend Owner As LayoutControl
        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Padding As New Utils.Padding(2)
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Visibility As Utils.LayoutVisibility
        Public Property CustomizationFormText As String = ""
        Public Property AllowHotTrack As Boolean = True
        Public Property ControlAlignment As ContentAlignment

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Owner?.PerformLayout()
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New ItemCollection(Of BaseLayoutItem)
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default

        Public Sub New()
            Padding = New Utils.Padding(0)
        End Sub
    End Class

    ''' <summary>Groups shown one at a time under a row of tab headers.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Private _selected As LayoutControlGroup
        Public ReadOnly Property TabPages As New ItemCollection(Of BaseLayoutItem)

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                _selected = value
                Owner?.PerformLayout()
                Owner?.Invalidate()
            End Set
        End Property
    End Class

    Public Class LayoutControlAppearance
        Public ReadOnly Property Control As New AppearanceObject
        Public ReadOnly Property ControlDisabled As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>
    ''' Places the controls of Root's items: each LayoutControlItem's control at the item's bounds (widths
    ''' stretched to the control's width) after its caption, which is painted; group frames and captions and
    ''' tab headers are painted, a click on a header switches the tabbed group.
    ''' </summary>
    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize
        Private Const CaptionHeight As Integer = 22
        Private Const HeaderHeight As Integer = 24
        Private ReadOnly Captions As New List(Of (Bounds As Rectangle, Text As String, Font As Font, Color As Color, Frame As Boolean))
        Private ReadOnly Headers As New List(Of (Bounds As Rectangle, Tabs As TabbedControlGroup, Page As LayoutControlGroup))
        Private ReadOnly Hidden As New HashSet(Of Control)
        Private _arranging As Boolean
        Public Property Root As New LayoutControlGroup
        Public ReadOnly Property Appearance As New LayoutControlAppearance
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _arranging Then Return
            _arranging = True
            Try
                Captions.Clear()
                Headers.Clear()
                Place(Root, New Point(Root.Padding.Left, Root.Padding.Top), If(Root.Size.Width > 0, ClientSize.Width / Root.Size.Width, 1.0), True, Root.AppearanceItemCaption)
            Finally
                _arranging = False
            End Try
            Invalidate()
        End Sub

        Private Sub Place(group As LayoutControlGroup, origin As Point, scale As Double, shown As Boolean, caption As AppearanceObject)
            If group.AppearanceItemCaption.HasFont OrElse group.AppearanceItemCaption.HasForeColor Then caption = group.AppearanceItemCaption
            For Each item In group.Items
                item.Owner = Me
                Dim visible = shown AndAlso item.Visibility <> Utils.LayoutVisibility.Never
                Dim r As New Rectangle(origin.X + item.Location.X, origin.Y + item.Location.Y, item.Size.Width, item.Size.Height)
                Dim sr As New Rectangle(CInt(r.X * scale), r.Y, CInt(r.Width * scale), r.Height)
                If TypeOf item Is LayoutControlItem Then
                    PlaceItem(DirectCast(item, LayoutControlItem), sr, visible, caption)
                ElseIf TypeOf item Is LayoutControlGroup Then
                    Dim g = DirectCast(item, LayoutControlGroup)
                    Dim top = If(g.GroupBordersVisible, If(g.TextVisible, CaptionHeight, 3), 0)
                    Dim side = If(g.GroupBordersVisible, 3, 0)
                    If visible AndAlso g.GroupBordersVisible Then Captions.Add((sr, If(g.TextVisible, g.Text, ""), CaptionFont(caption), CaptionColor(caption), True))
                    Place(g, New Point(r.X + side + g.Padding.Left, r.Y + top + g.Padding.Top), scale, visible, caption)
                ElseIf TypeOf item Is TabbedControlGroup Then
                    Dim t = DirectCast(item, TabbedControlGroup)
                    Dim x = sr.X + 2
                    For Each page In t.TabPages.OfType(Of LayoutControlGroup)()
                        Dim w = TextRenderer.MeasureText(page.Text, Font).Width + 20
                        If visible Then Headers.Add((New Rectangle(x, sr.Y, w, HeaderHeight), t, page))
                        x += w + 2
                        Place(page, New Point(r.X + 12 + page.Location.X + page.Padding.Left, r.Y + HeaderHeight + 10 + page.Location.Y + page.Padding.Top), scale,
                              visible AndAlso page Is t.SelectedTabPage, caption)
                    Next
                    If visible Then Captions.Add((New Rectangle(sr.X, sr.Y + HeaderHeight, sr.Width, sr.Height - HeaderHeight), "", Font, ForeColor, True))
                End If
            Next
        End Sub

        Private Sub PlaceItem(item As LayoutControlItem, bounds As Rectangle, visible As Boolean, caption As AppearanceObject)
            If item.Control Is Nothing Then Return
            If Not visible Then
                If item.Control.Visible Then Hidden.Add(item.Control)
                item.Control.Visible = False
                Return
            End If
            If Hidden.Remove(item.Control) Then item.Control.Visible = True
            Dim p = item.Padding
            Dim r As New Rectangle(bounds.X + p.Left, bounds.Y + p.Top, bounds.Width - p.Left - p.Right, bounds.Height - p.Top - p.Bottom)
            If item.TextVisible AndAlso item.Text <> "" Then
                Dim f = CaptionFont(caption)
                Dim w = If(item.TextSize.Width > 0, item.TextSize.Width, TextRenderer.MeasureText(item.Text, f).Width) + 6
                Captions.Add((New Rectangle(r.X, r.Y, w, Math.Min(r.Height, 22)), item.Text, f, CaptionColor(caption), False))
                r = New Rectangle(r.X + w, r.Y, Math.Max(0, r.Width - w), r.Height)
            End If
            item.Control.Bounds = r
        End Sub

        Private Function CaptionFont(a As AppearanceObject) As Font
            Return If(a.HasFont, a.Font, Font)
        End Function

        Private Function CaptionColor(a As AppearanceObject) As Color
            Return If(a.HasForeColor, a.ForeColor, ForeColor)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each c In Captions
                If c.Frame Then
                    e.Graphics.DrawRectangle(Pens.Silver, c.Bounds.X, c.Bounds.Y, c.Bounds.Width - 1, c.Bounds.Height - 1)
                    If c.Text <> "" Then
                        Using bold As New Font(c.Font, FontStyle.Bold)
                            TextRenderer.DrawText(e.Graphics, c.Text, bold, New Rectangle(c.Bounds.X + 6, c.Bounds.Y, c.Bounds.Width - 12, CaptionHeight), c.Color, TextFormatFlags.VerticalCenter)
                        End Using
                    End If
                Else
                    TextRenderer.DrawText(e.Graphics, c.Text, c.Font, c.Bounds, c.Color, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
            For Each h In Headers
                e.Graphics.FillRectangle(If(h.Page Is h.Tabs.SelectedTabPage, Brushes.White, Brushes.Gainsboro), h.Bounds)
                e.Graphics.DrawRectangle(Pens.Silver, h.Bounds)
                TextRenderer.DrawText(e.Graphics, h.Page.Text, Font, h.Bounds, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each h In Headers
                If h.Bounds.Contains(e.Location) Then
                    h.Tabs.SelectedTabPage = h.Page
                    Return
                End If
            Next
        End Sub

        ''' <summary>
        ''' BeginInit has an empty body in this stub, so nothing is suspended while initializing and
        ''' each EndInit or layout request arranges at once; in DevExpress, BeginInit on the layout
        ''' control defers layout updates until the matching EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class
End Namespace
