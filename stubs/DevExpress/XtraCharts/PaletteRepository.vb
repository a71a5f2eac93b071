' Stand-in for DevExpress.XtraCharts.PaletteRepository: the palettes of a chart by name (with the
' standard ones the chart starts with).
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Palettes keyed by name ignoring case; it starts with a six-colour Default palette, Add
    ''' replaces a same-named entry, and an unknown name gives Nothing.
    ''' </summary>
    Public Class PaletteRepository
        Private ReadOnly mItems As New Dictionary(Of String, Palette)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
            Add("Default", New Palette("Default", {New PaletteEntry(Color.SteelBlue), New PaletteEntry(Color.IndianRed), New PaletteEntry(Color.OliveDrab),
                New PaletteEntry(Color.Goldenrod), New PaletteEntry(Color.MediumPurple), New PaletteEntry(Color.DarkCyan)}))
        End Sub

        Public Sub Add(ByVal name As String, ByVal palette As Palette)
            mItems(name) = palette
        End Sub

        Public Sub RegisterPalette(ByVal palette As Palette)
            Add(palette.Name, palette)
        End Sub

        Public Sub Remove(ByVal name As String)
            mItems.Remove(name)
        End Sub

        Public Function Contains(ByVal name As String) As Boolean
            Return mItems.ContainsKey(name)
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Palette
            Get
                Dim p As Palette = Nothing
                mItems.TryGetValue(name, p)
                Return p
            End Get
        End Property

        Public ReadOnly Property PaletteNames As String()
            Get
                Return mItems.Keys.ToArray()
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property
    End Class
End Namespace
