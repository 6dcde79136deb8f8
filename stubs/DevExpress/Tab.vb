' Stand-in for DevExpress XtraTab: a TabControl whose page change raises SelectedPageChanged.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace XtraTab
    ''' <summary>
    ''' Empty here, unlike DevExpress, whose args carry Page and PrevPage.
    ''' </summary>
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class PageAppearance
        ''' <summary>
        ''' Header and HeaderActive are stored but never drawn here; DevExpress styles page headers
        ''' with them.
        ''' </summary>
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _init As Integer
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default
        Public Property PaintStyleName As String = ""
        Public Event SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs)

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _init = 0 Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init -= 1
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Sub New()
            AddHandler Appearance.PageClient.Changed, Sub() Appearance.PageClient.ApplyTo(Me)
        End Sub
    End Class
End Namespace
