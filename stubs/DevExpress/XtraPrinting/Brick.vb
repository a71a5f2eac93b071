' Stand-in for DevExpress.XtraPrinting.Brick: an element drawn on a link's document.
Namespace DevExpress.XtraPrinting
    Public Class Brick
        Public Property Rect As RectangleF
        Public Property BackColor As Color = Color.Transparent
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Single
        Public Property Sides As BorderSide
        Public Property Value As Object
    End Class
End Namespace
