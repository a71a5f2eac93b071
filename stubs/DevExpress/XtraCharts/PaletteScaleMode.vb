' Stand-in for DevExpress.XtraCharts.PaletteScaleMode: how a palette gives colours beyond its entries.
Namespace DevExpress.XtraCharts
    Public Enum PaletteScaleMode
        Repeat
        Extrapolate
    End Enum
End Namespace
