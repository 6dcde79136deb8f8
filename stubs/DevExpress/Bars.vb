' Stand-in for DevExpress XtraBars: a bar manager showing each bar as a ToolStrip in its dock control, with item clicks and item shortcuts on the manager's form.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace XtraBars
    Public Enum BarDockStyle
        Top
        Standalone
    End Enum

    Public Enum BarLinkUserDefines
        PaintStyle
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A command: shown as a button on the bars that link it; PerformClick, a click or its shortcut raise ItemClick.</summary>
    Public Class BarItem
        Friend ReadOnly Links As New List(Of ToolStripItem)
        Private _enabled As Boolean = True
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property ItemShortcut As BarShortcut
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Links.ForEach(Sub(l) l.Enabled = value)
            End Set
        End Property

        Public Sub PerformClick()
            If _enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' The caption, visibility, width, glyph and paint style passed here are dropped in this
        ''' stub, whereas DevExpress keeps them in the link and shows the link with them. Only the
        ''' item and BeginGroup reach the ToolStrip.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean,
                       width As Integer, glyph As Object, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, paintStyle)
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property LinksPersistInfo As New ItemCollection(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New OptionsBar
    End Class

    ''' <summary>A place on the form where bars are shown.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    ''' <summary>
    ''' Shows each bar (at EndInit) as a ToolStrip in the dock control of its DockStyle (or its standalone
    ''' dock control) and raises an item's ItemClick when its ItemShortcut is pressed on Form (KeyPreview).
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _form As Control
        Public ReadOnly Property Bars As New ItemCollection(Of Bar)
        Public ReadOnly Property Items As New ItemCollection(Of BarItem)
        Public ReadOnly Property DockControls As New ItemCollection(Of BarDockControl)
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                AddHandler value.KeyDown, AddressOf FormKeyDown
                DirectCast(value, Form).KeyPreview = True
            End Set
        End Property

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            Dim item = Items.FirstOrDefault(Function(i) i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = e.KeyData AndAlso i.Enabled)
            If item Is Nothing Then Return
            e.Handled = True
            item.PerformClick()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Bars become ToolStrips only here, once, so bars, links or items added after EndInit, and
        ''' later caption changes, are not shown in this stub, whereas DevExpress updates its bars
        ''' at run time.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar In Bars
                Dim dock = If(bar.DockStyle = BarDockStyle.Standalone, bar.StandaloneBarDockControl,
                              DockControls.First(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = DockStyle.Top))
                Dim strip As New ToolStrip With {.Name = bar.BarName, .Text = bar.Text, .Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
                For Each link In bar.LinksPersistInfo
                    If link.BeginGroup Then strip.Items.Add(New ToolStripSeparator())
                    Dim item = link.Item
                    Dim button As New ToolStripButton(item.Caption, item.ImageOptions.Image) With {.Name = item.Name, .Enabled = item.Enabled}
                    AddHandler button.Click, Sub() item.PerformClick()
                    item.Links.Add(button)
                    strip.Items.Add(button)
                Next
                dock.Controls.Add(strip)
                dock.Height = Math.Max(dock.Height, strip.PreferredSize.Height)
            Next
        End Sub
    End Class
End Namespace
