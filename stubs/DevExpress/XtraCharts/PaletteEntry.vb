' Stand-in for DevExpress.XtraCharts.PaletteEntry: a colour of a palette (and the second colour
' of its gradients).
Namespace DevExpress.XtraCharts
    Public Class PaletteEntry
        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Color)
            Me.New(color, color)
        End Sub

        Public Sub New(ByVal color As Color, ByVal color2 As Color)
            Me.Color = color
            Me.Color2 = color2
        End Sub

        Public Property Color As Color
        Public Property Color2 As Color
    End Class
End Namespace
