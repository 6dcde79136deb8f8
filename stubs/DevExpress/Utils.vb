' Stand-in for DevExpress Utils, Data and LookAndFeel: appearances, format settings, enums, SVG images, skin colours.
Imports System.Globalization

Namespace Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    Public Enum HorzAlignment
        [Default]
        Center
        Far
    End Enum

    Public Enum VertAlignment
        Center
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    ''' <summary>A key combination that triggers an editor button.</summary>
    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>Types that layout files may name (the report layout names none).</summary>
    Public NotInheritable Class DeserializationSettings
        Public Shared Sub RegisterTrustedClass(t As Type)
        End Sub
    End Class

    ''' <summary>How a value is turned into text: a .NET format string for numbers or dates.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        Friend Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Try
                If FormatType = FormatType.Numeric AndAlso Not TypeOf value Is IFormattable Then value = Convert.ToDecimal(value)
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then Return f.ToString(FormatString, CultureInfo.CurrentCulture)
            Catch ex As FormatException
            Catch ex As InvalidCastException
            End Try
            Return Convert.ToString(value)
        End Function
    End Class

    ''' <summary>Which appearance values are in force (setting a value turns its option on).</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    ''' <summary>
    ''' Colours, font and text alignment of a control part. Setting a value also turns its Use* option on
    ''' and raises Changed, on which the owner applies it.
    ''' </summary>
    Public Class AppearanceObject
        Private _back, _fore As Color
        Private _font As Font
        Friend Event Changed As EventHandler

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                Options.UseBackColor = True
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                Options.UseForeColor = True
                OnChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend ReadOnly Property HasBackColor As Boolean
            Get
                Return Options.UseBackColor AndAlso Not _back.IsEmpty
            End Get
        End Property

        Friend ReadOnly Property HasForeColor As Boolean
            Get
                Return Options.UseForeColor AndAlso Not _fore.IsEmpty
            End Get
        End Property

        Friend ReadOnly Property HasFont As Boolean
            Get
                Return Options.UseFont AndAlso _font IsNot Nothing
            End Get
        End Property

        ''' <summary>Puts the values in force on a control (a see-through colour only where the control takes one).</summary>
        Friend Sub ApplyTo(c As Control)
            Try
                If HasBackColor Then c.BackColor = _back
            Catch ex As ArgumentException
            End Try
            If HasForeColor Then c.ForeColor = _fore
            If HasFont Then c.Font = _font
        End Sub

        Friend Sub ApplyTo(style As DataGridViewCellStyle)
            If HasBackColor Then style.BackColor = _back : style.SelectionBackColor = ControlPaint.Dark(_back, 0.1F)
            If HasForeColor Then style.ForeColor = _fore : style.SelectionForeColor = _fore
            If HasFont Then style.Font = _font
            If Options.UseTextOptions AndAlso TextOptions.HAlignment <> HorzAlignment.Default Then style.Alignment = Alignment()
        End Sub

        Friend Function Alignment() As DataGridViewContentAlignment
            Dim h = If(TextOptions.HAlignment = HorzAlignment.Center, 1, If(TextOptions.HAlignment = HorzAlignment.Far, 2, 0))
            Return CType(16 << h, DataGridViewContentAlignment) ' middle row
        End Function
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>A list that tells its owner when an item is added.</summary>
    Public Class ItemCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Friend Changed As Action

        Public Sub AddRange(ParamArray items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>Images of a button, caption, page or bar item.</summary>
    Public Class ImageOptions
        Private _image As Image
        Private _align As XtraEditors.ImageAlignToText
        Friend Event Changed As EventHandler
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ImageToTextAlignment As XtraEditors.ImageAlignToText
            Get
                Return _align
            End Get
            Set(value As XtraEditors.ImageAlignToText)
                _align = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class
End Namespace

Namespace Utils.Svg
    ''' <summary>An SVG image, held only: nothing draws it.</summary>
    ''' <summary>An SVG image: the parsed document of the SVG text it was read from.</summary>
    Public Class SvgImage
        Private ReadOnly Document As New Xml.XmlDocument()

        ''' <summary>Reads SVG text; malformed XML or a root other than svg throws.</summary>
        Public Shared Function FromStream(stream As IO.Stream) As SvgImage
            Dim Image As New SvgImage()
            Image.Document.Load(stream)
            If Image.Document.DocumentElement.LocalName <> "svg" Then Throw New FormatException("The stream does not hold an SVG image.")
            Return Image
        End Function
    End Class
End Namespace

Namespace Data
    Public Enum SummaryItemType
        Sum
        Count
    End Enum

    Public Enum ColumnSortOrder
        None
    End Enum
End Namespace

Namespace Data.Mask
    ''' <summary>Marks a numeric mask in MaskSettings ("MaskManagerType").</summary>
    Public Class NumericMaskManager
    End Class
End Namespace

Namespace LookAndFeel
    ''' <summary>Fixed colours of the skin palette.</summary>
    Public NotInheritable Class DXSkinColors
        Public NotInheritable Class FillColors
            Public Shared ReadOnly Property Primary As Color = Color.FromArgb(0, 120, 212)
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(210, 54, 54)
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(40, 160, 70)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(240, 170, 30)
        End Class

        Public NotInheritable Class ForeColors
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(30, 110, 200)
        End Class
    End Class

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace
