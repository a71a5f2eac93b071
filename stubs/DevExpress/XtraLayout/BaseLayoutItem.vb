' Stand-in for DevExpress.XtraLayout.BaseLayoutItem: an element of a layout (a group or an item
' around a control). The designer places the controls themselves; the layout items keep their
' settings, hide their controls when hidden (Visibility), and their captions are drawn by the
' layout control.
Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private mVisibility As Utils.LayoutVisibility = Utils.LayoutVisibility.Always
        Private mText As String = ""
        Private mTextVisible As Boolean = True

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding = New Utils.Padding(5)
        Public Property Spacing As Utils.Padding = New Utils.Padding(0)
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As DevExpress.Utils.Locations = DevExpress.Utils.Locations.Default
        Public Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject
        Public Property Tag As Object
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property AllowHotTrack As Boolean = True
        Public Property Image As Image
        Public Property OptionsCustomization As New BaseLayoutItemCustomizationOptions

        ' The group that holds the item.
        Public Property Parent As LayoutControlGroup

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return mTextVisible
            End Get
            Set(ByVal value As Boolean)
                mTextVisible = value
                Invalidate()
            End Set
        End Property

        ' Hidden items hide their controls.
        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As Utils.LayoutVisibility)
                mVisibility = value
                ApplyVisibility(True)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Visible As Boolean
            Get
                Return IsShown
            End Get
        End Property

        ' Whether the item shows: its own visibility and its groups'.
        Friend ReadOnly Property IsShown As Boolean
            Get
                If mVisibility = Utils.LayoutVisibility.Never OrElse mVisibility = Utils.LayoutVisibility.OnlyInCustomization Then Return False
                Return Parent Is Nothing OrElse Parent.IsShown
            End Get
        End Property

        ' Hides the controls of the item when it does not show, and shows them again when it
        ' does (showToo: not when the layout is first built, which leaves them as set).
        Friend Overridable Sub ApplyVisibility(ByVal showToo As Boolean)
        End Sub

        ' The layout control that holds the item.
        Public Overridable ReadOnly Property Owner As LayoutControl
            Get
                Return If(Parent Is Nothing, Nothing, Parent.Owner)
            End Get
        End Property

        Protected Sub Invalidate()
            Dim o = Owner
            If o IsNot Nothing Then o.Invalidate()
        End Sub

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return New Rectangle(Location, Size)
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
