' Stand-in for DevExpress.Skins.SkinElementPainter: draws a skin element: its rectangle filled
' with the element's back colour.
Imports DevExpress.Utils.Drawing

Namespace DevExpress.Skins
    Public Class SkinElementPainter
        Inherits ObjectPainter

        Public Shared ReadOnly [Default] As New SkinElementPainter

        Public Overrides Sub DrawObject(ByVal e As ObjectInfoArgs)
            Dim info = TryCast(e, SkinElementInfo)
            If info Is Nothing OrElse e.Cache Is Nothing OrElse info.Bounds.IsEmpty Then Return
            Using b As New SolidBrush(info.Element.Color.BackColor)
                e.Cache.Graphics.FillRectangle(b, info.Bounds)
            End Using
        End Sub
    End Class
End Namespace
