' Stand-in for DevExpress.XtraCharts.Palette: the named list of colours given to the series (or
' points) of a chart in turn.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' A named colour list; ColorAt wraps the index by modulo whatever ScaleMode says, and gives
    ''' gray when empty.
    ''' </summary>
    Public Class Palette
        Inherits List(Of PaletteEntry)

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub New(ByVal name As String, ByVal scaleMode As PaletteScaleMode)
            Me.Name = name
            Me.ScaleMode = scaleMode
        End Sub

        Public Sub New(ByVal name As String, ByVal entries As PaletteEntry())
            Me.New(name, PaletteScaleMode.Repeat, entries)
        End Sub

        Public Sub New(ByVal name As String, ByVal scaleMode As PaletteScaleMode, ByVal entries As PaletteEntry())
            Me.Name = name
            Me.ScaleMode = scaleMode
            AddRange(entries)
        End Sub

        Public Property Name As String
        Public Property ScaleMode As PaletteScaleMode = PaletteScaleMode.Repeat

        Public Overloads Function Add(ByVal color As Color) As Integer
            MyBase.Add(New PaletteEntry(color))
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal color As Color, ByVal color2 As Color) As Integer
            MyBase.Add(New PaletteEntry(color, color2))
            Return Count - 1
        End Function

        ' The colour of the n-th series or point.
        Friend Function ColorAt(ByVal index As Integer) As Color
            If Count = 0 Then Return Color.Gray
            Return Item(index Mod Count).Color
        End Function
    End Class
End Namespace
