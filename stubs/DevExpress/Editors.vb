' Stand-in for DevExpress XtraEditors: forms, panels, labels, buttons, editors over WinForms controls, their repository items and message box.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Ellipsis
        Combo
        Delete
    End Enum

    Public Enum TextEditStyles
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    ''' <summary>A button shown at the right of a button editor.</summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Shortcut As KeyShortcut

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' Only the kind and the shortcut are kept in this stub. Caption, width, enabled, visible,
        ''' image, appearances and tool tips are ignored, whereas DevExpress draws the button with
        ''' them.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Shortcut = shortcut
        End Sub

        ''' <summary>
        ''' The button shows a fixed character chosen by kind in this stub, so a Glyph button shows
        ''' the ellipsis sign with no image, unlike DevExpress.
        ''' </summary>
        Friend Function GlyphText() As String
            Select Case Kind
                Case ButtonPredefines.Delete : Return "×"
                Case ButtonPredefines.Combo : Return "▼"
                Case Else : Return "…"
            End Select
        End Function
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    ''' <summary>A column of a lookup's drop-down list (the list shows DisplayMember).</summary>
    Public Class LookUpColumnInfo
        ''' <summary>
        ''' The column settings are ignored in this stub and the drop-down shows only DisplayMember,
        ''' whereas DevExpress lists one column per LookUpColumnInfo with its caption, width and
        ''' format.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String)
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As Data.ColumnSortOrder, allowSort As DefaultBoolean)
        End Sub
    End Class
End Namespace

Namespace XtraEditors.Repository
    ''' <summary>Mask settings by name: MaskManagerType and mask (a .NET format string) are read.</summary>
    Public Class MaskSettings
        Private ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Changed As Action

        ''' <summary>
        ''' Every setting is stored, but only the numeric manager type and the mask string take
        ''' effect in this stub. Other mask types neither restrict typing nor format the text, as
        ''' they do in DevExpress.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
            Values(name) = value
            Changed?.Invoke()
        End Sub

        Friend ReadOnly Property IsNumeric As Boolean
            Get
                Return Values.ContainsKey("MaskManagerType") AndAlso Values("MaskManagerType") Is GetType(Data.Mask.NumericMaskManager)
            End Get
        End Property

        Friend ReadOnly Property Mask As String
            Get
                Return If(Values.ContainsKey("mask"), CStr(Values("mask")), "")
            End Get
        End Property
    End Class

    ''' <summary>Settings of an editor; changes are applied to the editor that owns them.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend Owner As BaseEdit
        Private _borderStyle As BorderStyles
        Private _readOnly As Boolean
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AccessibleName As String
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' AppearanceFocused, AccessibleName and AutoHeight are stored but not applied in this
        ''' stub, whereas DevExpress uses AppearanceFocused while the editor has focus and sizes the
        ''' editor's height to its font when AutoHeight is set.
        ''' </summary>
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
        End Sub

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                OnChanged()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnChanged()
            End Set
        End Property

        ''' <summary>True between BeginInit and EndInit: the editor then raises no change events.</summary>
        Friend Loading As Boolean

        Friend Sub OnChanged()
            Owner?.ApplyProperties()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Loading = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Loading = False
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property MaxLength As Integer
        Public ReadOnly Property MaskSettings As New MaskSettings
        ''' <summary>
        ''' NullText, NullValuePrompt and UseMaskAsDisplayFormat are never read in this stub, so an
        ''' empty editor shows no prompt text, unlike DevExpress.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean

        Public Sub New()
            MaskSettings.Changed = AddressOf OnChanged
        End Sub
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        ''' <summary>
        ''' TextEditStyle is never read in this stub, so DisableTextEditor and HideTextEditor leave
        ''' the text box editable, whereas DevExpress then blocks typing or hides the text area.
        ''' </summary>
        Public Property TextEditStyle As TextEditStyles
        Public ReadOnly Property Buttons As New ItemCollection(Of EditorButton)
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Buttons.Changed = AddressOf OnChanged
        End Sub

        ''' <summary>Raises ButtonClick, as a click on one of the buttons does (also for a button cell of a grid).</summary>
        Protected Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Public ReadOnly Property Columns As New ItemCollection(Of LookUpColumnInfo)

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ItemCollection(Of Object)

        Public Sub New()
            Items.Changed = AddressOf OnChanged
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Property Columns As Integer
        Public ReadOnly Property Items As New ItemCollection(Of RadioGroupItem)

        Public Sub New()
            Items.Changed = AddressOf OnChanged
        End Sub
    End Class
End Namespace

Namespace XtraEditors
    Public Enum ImageAlignToText
        None
        LeftCenter
    End Enum

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' IconOptions is not applied to the form's icon in this stub, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property IconOptions As New ImageOptions
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _borderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        Protected ReadOnly Property Border As Integer
            Get
                Return If(_borderStyle = BorderStyles.NoBorder, 0, 1)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Border > 0 Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.FromArgb(200, 205, 212), ButtonBorderStyle.Solid)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption band (Text) above its content.</summary>
    Public Class GroupControl
        Inherits PanelControl
        Private _showCaption As Boolean = True
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        ''' <summary>
        ''' CaptionImageOptions is never drawn in this stub, whereas DevExpress shows that image in
        ''' the caption band.
        ''' </summary>
        Public ReadOnly Property CaptionImageOptions As New ImageOptions

        Public Sub New()
            AddHandler AppearanceCaption.Changed, Sub() Invalidate()
        End Sub

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return If(_showCaption, If(AppearanceCaption.HasFont, AppearanceCaption.Font, Font).Height + 8, 0)
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim top = CaptionHeight + Border
                Return New Rectangle(r.X + Border, r.Y + top, Math.Max(0, r.Width - 2 * Border), Math.Max(0, r.Height - top - Border))
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _showCaption Then Return
            Dim band As New Rectangle(Border, Border, Width - 2 * Border, CaptionHeight)
            Using b As New SolidBrush(Color.FromArgb(236, 240, 245))
                e.Graphics.FillRectangle(b, band)
            End Using
            Dim x = 6
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            If AppearanceCaption.Options.UseTextOptions AndAlso AppearanceCaption.TextOptions.HAlignment = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.HasFont, AppearanceCaption.Font, bold), New Rectangle(x, band.Y, band.Width - x - 4, band.Height),
                                      If(AppearanceCaption.HasForeColor, AppearanceCaption.ForeColor, Color.FromArgb(32, 40, 48)), flags)
            End Using
        End Sub
    End Class

    ''' <summary>A label that sizes itself to its text (DevExpress's default auto-size mode grows it horizontally).</summary>
    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Appearance.Options.UseTextOptions Then TextAlign = CType(Appearance.Alignment(), ContentAlignment)
        End Sub
    End Class

    ''' <summary>A horizontal line.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize
        Public Property LineThickness As Integer = 1

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(Color.FromArgb(200, 205, 212), LineThickness)
                e.Graphics.DrawLine(p, Padding.Left, Height \ 2, Width - Padding.Right, Height \ 2)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler ImageOptions.Changed, Sub()
                                                 Image = ImageOptions.Image
                                                 If ImageOptions.ImageToTextAlignment = ImageAlignToText.LeftCenter Then
                                                     ImageAlign = ContentAlignment.MiddleLeft
                                                     TextImageRelation = TextImageRelation.ImageBeforeText
                                                 End If
                                             End Sub
        End Sub

        ''' <summary>Clicks the button when it is enabled, also while its form is not shown.</summary>
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Base of the editors: a control hosting one WinForms control (Inner). EditValue is the value;
    ''' EditValueChanged is raised whenever it changes, from the user or from code. Keys typed in the
    ''' inner control reach KeyDown; Enter moves on when EnterMoveNextControl.
    ''' </summary>
    Public MustInherit Class BaseEdit
        Inherits Control
        Private ReadOnly _properties As RepositoryItem
        Private _value As Object
        Protected Friend ReadOnly Inner As Control
        Protected Syncing As Boolean
        Public Property EnterMoveNextControl As Boolean
        ''' <summary>
        ''' StyleController is stored but no style is taken from it in this stub, whereas DevExpress
        ''' applies the controller's appearance and border settings to the editor.
        ''' </summary>
        Public Property StyleController As Object
        Public Event EditValueChanged As EventHandler

        Protected Sub New(properties As RepositoryItem, inner As Control)
            _properties = properties
            Me.Inner = inner
            SetStyle(ControlStyles.Selectable, False)
            Controls.Add(inner)
            Size = New Size(100, 20)
            AddHandler inner.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler inner.TextChanged, Sub(s, e)
                                              UserChanged()
                                              If Not properties.Loading Then OnTextChanged(e)
                                          End Sub
            properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValue(value, True)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(Inner Is Nothing, MyBase.Text, Inner.Text)
            End Get
            Set(value As String)
                If Inner Is Nothing Then MyBase.Text = value Else Inner.Text = value
            End Set
        End Property

        Private Sub SetValue(value As Object, show As Boolean)
            If Object.Equals(value, _value) Then Return
            _value = value
            If show Then ShowValue()
            If Not _properties.Loading Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Takes the inner control's state as the new value (the user changed it).</summary>
        Protected Sub UserChanged()
            If Not Syncing Then SetValue(ReadInner(), False)
        End Sub

        ''' <summary>Shows the value in the inner control without reading it back.</summary>
        Protected Sub ShowValue()
            Syncing = True
            Try
                Display()
            Finally
                Syncing = False
            End Try
        End Sub

        Protected MustOverride Sub Display()
        Protected MustOverride Function ReadInner() As Object

        ''' <summary>Puts the settings of Properties in force.</summary>
        Friend Overridable Sub ApplyProperties()
            Properties.Appearance.ApplyTo(Me)
            Properties.Appearance.ApplyTo(Inner)
            ShowValue()
        End Sub

        ''' <summary>The inner control fills the editor left of its buttons (set here, not docked: a docked multi-line text box keeps one line under Mono).</summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Inner.Bounds = New Rectangle(0, 0, Math.Max(0, ClientSize.Width - Controls.OfType(Of Button)().Sum(Function(b) b.Width)), ClientSize.Height)
            If Inner.Height <> ClientSize.Height Then Inner.Top = (ClientSize.Height - Inner.Height) \ 2
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Inner.Focus()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim host = If(FindForm(), Parent)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None AndAlso host IsNot Nothing Then
                host.SelectNextControl(Inner, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.OnTabStopChanged(e)
            Inner.TabStop = TabStop
        End Sub

        ''' <summary>Loose equality of a value and an item value (e.g. 3 and 3D and "3").</summary>
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return (a Is Nothing OrElse IsDBNull(a)) = (b Is Nothing OrElse IsDBNull(b))
            Return Object.Equals(a, b) OrElse String.Equals(Convert.ToString(a, CultureInfo.InvariantCulture).Trim(), Convert.ToString(b, CultureInfo.InvariantCulture).Trim())
        End Function
    End Class

    ''' <summary>A text box. With a numeric mask the value is a Decimal parsed from the text and shown with the mask's format.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New RepositoryItemTextEdit(), New TextBox())
        End Sub

        Protected Sub New(properties As RepositoryItem, inner As Control)
            MyBase.New(properties, inner)
            Dim tb = TryCast(inner, TextBox)
            If tb Is Nothing Then Return
            BackColor = SystemColors.Window
            tb.AutoSize = False
            AddHandler tb.KeyPress, AddressOf NumericKeyPress
            AddHandler tb.Leave, Sub() ShowValue()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        Friend Overrides Sub ApplyProperties()
            Dim tb = TryCast(Inner, TextBox)
            If tb IsNot Nothing Then
                tb.ReadOnly = Properties.ReadOnly
                ' A MaxLength of 0 caps the text box at 32767 characters here, while in DevExpress
                ' 0 means no limit.
                tb.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
                tb.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, BorderStyle.None, If(Properties.BorderStyle = BorderStyles.Default, BorderStyle.Fixed3D, BorderStyle.FixedSingle))
            End If
            MyBase.ApplyProperties()
        End Sub

        Protected Overrides Sub Display()
            Dim v = EditValue
            Dim m = Properties.MaskSettings
            If m.IsNumeric AndAlso m.Mask <> "" AndAlso v IsNot Nothing AndAlso Not IsDBNull(v) Then
                Try
                    Inner.Text = Convert.ToDecimal(v).ToString(m.Mask, CultureInfo.CurrentCulture)
                    Return
                Catch ex As FormatException
                Catch ex As InvalidCastException
                End Try
            End If
            Inner.Text = Properties.DisplayFormat.Format(v)
        End Sub

        Protected Overrides Function ReadInner() As Object
            Dim s = Inner.Text
            Dim m = Properties.MaskSettings
            If Not m.IsNumeric Then Return s
            If s.Trim() = "" Then Return 0D
            Dim d As Decimal
            If Decimal.TryParse(s, NumberStyles.Number Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, d) Then Return d
            Return EditValue
        End Function

        ''' <summary>With a numeric mask only digits, sign and separators are typed; '.' and ',' give the decimal separator.</summary>
        Private Sub NumericKeyPress(sender As Object, e As KeyPressEventArgs)
            If Not Properties.MaskSettings.IsNumeric OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c Then Return
            If e.KeyChar = "."c OrElse e.KeyChar = ","c Then
                e.KeyChar = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
            Else
                e.Handled = True
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New RepositoryItemMemoEdit(), New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical})
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Friend Overrides Sub ApplyProperties()
            DirectCast(Inner, TextBox).ScrollBars = Properties.ScrollBars
            MyBase.ApplyProperties()
        End Sub
    End Class

    ''' <summary>A text box with buttons at its right; a click (or the button's shortcut) raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly Shown As New List(Of EditorButton)
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemButtonEdit(), New TextBox())
        End Sub

        Protected Sub New(properties As RepositoryItem, inner As Control)
            MyBase.New(properties, inner)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Sub PerformClick(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Friend Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' Editors whose inner control is not a TextBox (the date, lookup and combo editors)
            ' never draw Properties.Buttons in this stub, though the button shortcuts still work
            ' through OnKeyDown. DevExpress shows such extra buttons, for example Delete, beside
            ' the drop-down button.
            If Not TypeOf Inner Is TextBox OrElse Shown.SequenceEqual(Properties.Buttons) Then Return
            For Each c In Controls.OfType(Of Button)().ToList()
                Controls.Remove(c)
            Next
            Shown.Clear()
            Shown.AddRange(Properties.Buttons)
            For Each b In Shown
                Dim eb = b
                ' The glyph keeps the default font: in the editor's font (9.75 pt after the receipt screen's design pass) it
                ' no longer fits a 22 px button and Mono draws no text at all, which leaves a blank button.
                Dim btn As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = b.GlyphText(), .Font = DefaultFont, .TabStop = False, .FlatStyle = FlatStyle.Flat}
                btn.FlatAppearance.BorderSize = 0
                AddHandler btn.Click, Sub() PerformClick(eb)
                Controls.Add(btn)
            Next
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            For Each b In Properties.Buttons
                If b.Shortcut IsNot Nothing AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b)
                    e.Handled = True
                    Return
                End If
            Next
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>A date picker; the value is a Date or Nothing (shown blank).</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Public Sub New()
            Me.New(New RepositoryItemDateEdit(), "d")
        End Sub

        Protected Sub New(properties As RepositoryItem, defaultFormat As String)
            MyBase.New(properties, New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .ShowUpDown = defaultFormat = "t"})
            Me.DefaultFormat = defaultFormat
            AddHandler DirectCast(Inner, DateTimePicker).ValueChanged, Sub() UserChanged()
            ShowValue()
        End Sub

        Private ReadOnly DefaultFormat As String

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return TryCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Sub Display()
            Dim dtp = DirectCast(Inner, DateTimePicker)
            Dim f = MyBase.Properties.DisplayFormat.FormatString
            If String.IsNullOrEmpty(f) Then f = DefaultFormat
            Dim dtf = CultureInfo.CurrentCulture.DateTimeFormat
            If f = "d" Then f = dtf.ShortDatePattern
            If f = "t" Then f = dtf.ShortTimePattern
            If TypeOf EditValue Is Date Then
                Dim d = CDate(EditValue)
                dtp.Value = If(d < dtp.MinDate, dtp.MinDate, If(d > dtp.MaxDate, dtp.MaxDate, d))
                dtp.CustomFormat = f
            Else
                dtp.CustomFormat = " "
            End If
        End Sub

        Protected Overrides Function ReadInner() As Object
            Return DirectCast(Inner, DateTimePicker).Value
        End Function
    End Class

    ''' <summary>A time picker; the value is a Date.</summary>
    Public Class TimeEdit
        Inherits DateEdit

        Public Sub New()
            MyBase.New(New RepositoryItemTimeEdit(), "t")
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(DirectCast(Me, BaseEdit).Properties, RepositoryItemTimeEdit)
            End Get
        End Property
    End Class

    ''' <summary>A drop-down list over DataSource: it shows DisplayMember, its value is the ValueMember of the chosen row.</summary>
    Public Class LookUpEdit
        Inherits ButtonEdit
        Private ReadOnly Values As New List(Of Object)

        Public Sub New()
            MyBase.New(New RepositoryItemLookUpEdit(), New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList})
            AddHandler DirectCast(Inner, ComboBox).SelectedIndexChanged, Sub() UserChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Friend Overrides Sub ApplyProperties()
            Dim cb = DirectCast(Inner, ComboBox)
            Syncing = True
            cb.Items.Clear()
            Values.Clear()
            Dim list = TryCast(If(TypeOf Properties.DataSource Is IListSource, DirectCast(Properties.DataSource, IListSource).GetList(), Properties.DataSource), IList)
            If list IsNot Nothing Then
                Dim display = If(String.IsNullOrEmpty(Properties.DisplayMember), Properties.ValueMember, Properties.DisplayMember)
                For Each item In list
                    Values.Add(Field(item, Properties.ValueMember))
                    cb.Items.Add(Convert.ToString(Field(item, display)))
                Next
            End If
            Syncing = False
            MyBase.ApplyProperties()
        End Sub

        Private Shared Function Field(item As Object, name As String) As Object
            If String.IsNullOrEmpty(name) Then Return item
            Dim p = TypeDescriptor.GetProperties(item).Find(name, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function

        Protected Overrides Sub Display()
            Dim cb = DirectCast(Inner, ComboBox)
            Dim i = Values.FindIndex(Function(v) Not (EditValue Is Nothing OrElse IsDBNull(EditValue)) AndAlso SameValue(v, EditValue))
            cb.SelectedIndex = i
        End Sub

        Protected Overrides Function ReadInner() As Object
            Dim i = DirectCast(Inner, ComboBox).SelectedIndex
            Return If(i >= 0 AndAlso i < Values.Count, Values(i), EditValue)
        End Function
    End Class

    ''' <summary>A drop-down list of Properties.Items; the value is the chosen item.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Public Sub New()
            ' Typing free text is not allowed in this stub, so the user can only pick one of
            ' Properties.Items, whereas a DevExpress ComboBoxEdit also accepts typed text by
            ' default.
            MyBase.New(New RepositoryItemComboBox(), New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList})
            AddHandler DirectCast(Inner, ComboBox).SelectedIndexChanged, Sub() UserChanged()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Friend Overrides Sub ApplyProperties()
            Dim cb = DirectCast(Inner, ComboBox)
            Syncing = True
            cb.Items.Clear()
            cb.Items.AddRange(Properties.Items.ToArray())
            Syncing = False
            MyBase.ApplyProperties()
        End Sub

        Protected Overrides Sub Display()
            DirectCast(Inner, ComboBox).SelectedIndex = Properties.Items.ToList().FindIndex(Function(x) SameValue(x, EditValue))
        End Sub

        Protected Overrides Function ReadInner() As Object
            Return DirectCast(Inner, ComboBox).SelectedItem
        End Function
    End Class

    ''' <summary>A check box; the value is a Boolean.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemCheckEdit(), New CheckBox())
            AddHandler DirectCast(Inner, CheckBox).CheckedChanged, Sub(s, e)
                                                                       UserChanged()
                                                                       If Not Properties.Loading Then RaiseEvent CheckedChanged(Me, e)
                                                                   End Sub
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return DirectCast(Inner, CheckBox).Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Friend Overrides Sub ApplyProperties()
            Dim cb = DirectCast(Inner, CheckBox)
            cb.Text = Properties.Caption
            cb.AutoCheck = Not Properties.ReadOnly
            MyBase.ApplyProperties()
        End Sub

        Protected Overrides Sub Display()
            DirectCast(Inner, CheckBox).Checked = TypeOf EditValue Is Boolean AndAlso CBool(EditValue)
        End Sub

        Protected Overrides Function ReadInner() As Object
            Return DirectCast(Inner, CheckBox).Checked
        End Function
    End Class

    ''' <summary>Radio buttons of Properties.Items in Properties.Columns columns; the value is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly Shown As New List(Of RadioGroupItem)

        Public Sub New()
            MyBase.New(New RepositoryItemRadioGroup(), New Panel())
            AddHandler Inner.Resize, Sub() Arrange()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.ToList().FindIndex(Function(i) SameValue(i.Value, EditValue))
            End Get
            Set(value As Integer)
                EditValue = Properties.Items(value).Value
            End Set
        End Property

        Friend Overrides Sub ApplyProperties()
            If Not Shown.SequenceEqual(Properties.Items) Then
                Inner.Controls.Clear()
                Shown.Clear()
                Shown.AddRange(Properties.Items)
                For Each item In Shown
                    Dim rb As New RadioButton With {.Text = item.Description, .Tag = item, .AutoSize = False}
                    AddHandler rb.CheckedChanged, Sub(s, e) If DirectCast(s, RadioButton).Checked Then UserChanged()
                    AddHandler rb.KeyDown, Sub(s, e) OnKeyDown(e)
                    Inner.Controls.Add(rb)
                Next
            End If
            For Each rb As Control In Inner.Controls
                Properties.Appearance.ApplyTo(rb)
            Next
            Arrange()
            MyBase.ApplyProperties()
        End Sub

        Private Sub Arrange()
            Dim n = Inner.Controls.Count
            If n = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Math.Min(Properties.Columns, n), n)
            Dim rows = (n + cols - 1) \ cols
            Dim w = Inner.ClientSize.Width \ cols, h = Inner.ClientSize.Height \ rows
            For i = 0 To n - 1
                Dim rh = Math.Max(h, Inner.Controls(i).Font.Height + 4)
                Inner.Controls(i).Bounds = New Rectangle((i Mod cols) * w + 2, (i \ cols) * h + (h - rh) \ 2, w - 2, rh)
            Next
        End Sub

        Protected Overrides Sub Display()
            Dim i = SelectedIndex
            For Each rb As RadioButton In Inner.Controls
                rb.Checked = i >= 0 AndAlso rb.Tag Is Properties.Items(i)
            Next
        End Sub

        Protected Overrides Function ReadInner() As Object
            Dim rb = Inner.Controls.OfType(Of RadioButton)().FirstOrDefault(Function(r) r.Checked)
            Return If(rb Is Nothing, EditValue, DirectCast(rb.Tag, RadioGroupItem).Value)
        End Function
    End Class

    ''' <summary>
    ''' A modal message box: an XtraForm named "XtraMessageBoxForm" whose text is in a LabelControl
    ''' named "lblMessage" and whose answers are SimpleButtons with their DialogResult.
    ''' </summary>
    Public NotInheritable Class XtraMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            ' Only OKCancel gives two buttons in this stub. Every other choice, for example YesNo,
            ' shows a single OK button and returns OK, whereas DevExpress shows the requested
            ' buttons. The button captions are the enum names, such as OK and Cancel.
            Dim results = If(buttons = MessageBoxButtons.OKCancel, {DialogResult.OK, DialogResult.Cancel}, {DialogResult.OK})
            Using f As New XtraForm With {.Name = "XtraMessageBoxForm", .Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False,
                                          .MaximizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
                ' MessageBoxIcon.None also shows the information icon in this stub, whereas
                ' DevExpress shows no icon for it.
                Dim sysIcon = If(icon = MessageBoxIcon.Error, SystemIcons.Error, If(icon = MessageBoxIcon.Warning, SystemIcons.Warning,
                              If(icon = MessageBoxIcon.Question, SystemIcons.Question, SystemIcons.Information)))
                f.Controls.Add(New PictureBox With {.Image = sysIcon.ToBitmap(), .Bounds = New Rectangle(16, 16, 32, 32)})
                Dim left = 60
                Dim lbl As New LabelControl With {.Name = "lblMessage", .Text = text, .AutoSize = True, .MaximumSize = New Size(480, 0), .Location = New Point(left, 20)}
                f.Controls.Add(lbl)
                Dim textSize = lbl.PreferredSize
                Dim top = Math.Max(56, 20 + textSize.Height + 16)
                Dim width = Math.Max(left + textSize.Width + 24, results.Length * 92 + 24)
                For i = 0 To results.Length - 1
                    Dim b As New SimpleButton With {.Text = results(i).ToString(), .DialogResult = results(i),
                                                    .Bounds = New Rectangle(width - (results.Length - i) * 92, top, 84, 28)}
                    f.Controls.Add(b)
                    If i = 0 Then f.AcceptButton = b
                    If results(i) = DialogResult.Cancel Then f.CancelButton = b
                Next
                f.ClientSize = New Size(width, top + 40)
                Return f.ShowDialog()
            End Using
        End Function
    End Class
End Namespace
