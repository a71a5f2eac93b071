' Stand-in for DevExpress.XtraLayout.BaseLayoutItem: an element of a layout (a group or an item
' around a control). The designer places the controls themselves; the layout items keep their
' settings.
Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding = New Utils.Padding(5)
        Public Property Spacing As Utils.Padding = New Utils.Padding(0)
        Public Property TextSize As Size
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As DevExpress.Utils.Locations = DevExpress.Utils.Locations.Default
        Public Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject
        Public Property Visibility As Utils.LayoutVisibility = Utils.LayoutVisibility.Always
        Public Property Tag As Object

        ' The group that holds the item.
        Public Property Parent As LayoutControlGroup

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
