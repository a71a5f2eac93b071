' Stand-in for DevExpress.XtraPrinting.TextBrick: a text drawn on a link's document.
Namespace DevExpress.XtraPrinting
    Public Class TextBrick
        Inherits Brick

        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property HorzAlignment As Utils.HorzAlignment = Utils.HorzAlignment.Default
        Public Property VertAlignment As Utils.VertAlignment = Utils.VertAlignment.Default
        Public Property StringFormat As BrickStringFormat
    End Class
End Namespace
