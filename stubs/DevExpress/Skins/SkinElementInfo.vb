' Stand-in for DevExpress.Skins.SkinElementInfo: a skin element to draw in a rectangle.
Namespace DevExpress.Skins
    Public Class SkinElementInfo
        Inherits DevExpress.Utils.Drawing.ObjectInfoArgs

        Public Sub New(ByVal element As SkinElement)
            Me.New(element, Rectangle.Empty)
        End Sub

        Public Sub New(ByVal element As SkinElement, ByVal bounds As Rectangle)
            Me.Element = element
            Me.Bounds = bounds
        End Sub

        Public ReadOnly Property Element As SkinElement
    End Class
End Namespace
