' Stand-in for DevExpress.Utils.Drawing.ObjectPainter: draws an object described by an
' ObjectInfoArgs on a GraphicsCache.
Namespace DevExpress.Utils.Drawing
    Public Class ObjectPainter
        Public Overridable Sub DrawObject(ByVal e As ObjectInfoArgs)
        End Sub

        Public Shared Sub DrawObject(ByVal cache As GraphicsCache, ByVal painter As ObjectPainter, ByVal e As ObjectInfoArgs)
            If painter Is Nothing OrElse e Is Nothing Then Return
            Dim old = e.Cache
            e.Cache = cache
            Try
                painter.DrawObject(e)
            Finally
                e.Cache = old
            End Try
        End Sub
    End Class
End Namespace
