' Stand-in for the ribbon-style tab values of a Krypton navigator or page state
' (StateCommon.RibbonTab): how the tab is drawn. Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteRibbonTab
        Public ReadOnly Property TabDraw As New PaletteRibbonDouble
    End Class
End Namespace
