' Stand-in for DevExpress.Utils.Drawing.ObjectInfoArgs: what a painter draws: its rectangle and
' the graphics it draws on.
Namespace DevExpress.Utils.Drawing
    Public Class ObjectInfoArgs
        Public Property Bounds As Rectangle
        Public Property Cache As GraphicsCache

        Public ReadOnly Property Graphics As Graphics
            Get
                Return If(Cache Is Nothing, Nothing, Cache.Graphics)
            End Get
        End Property
    End Class
End Namespace
