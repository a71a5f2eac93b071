' Stand-in for DevExpress.Utils.Drawing.GraphicsCache: the graphics of a paint event, with the
' brushes and pens drawn with.
Namespace DevExpress.Utils.Drawing
    Public Class GraphicsCache
        Implements IDisposable

        Public Sub New(ByVal e As PaintEventArgs)
            Me.New(e.Graphics)
            Me.PaintArgs = e
        End Sub

        Public Sub New(ByVal g As Graphics)
            Me.Graphics = g
        End Sub

        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property PaintArgs As PaintEventArgs

        Public Sub FillRectangle(ByVal color As Color, ByVal rect As Rectangle)
            Using b As New SolidBrush(color)
                Graphics.FillRectangle(b, rect)
            End Using
        End Sub

        Public Sub DrawString(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal rect As Rectangle)
            TextRenderer.DrawText(Graphics, text, font, rect, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub

        ''' <summary>
        ''' Nothing is cached here, so nothing is freed; DevExpress frees its cached brushes and
        ''' pens.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
