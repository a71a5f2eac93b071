' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonManager: the component that sets the global
' palette of every Krypton control of the program. The palette is kept for the whole program; it
' only changes looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonManager
        Inherits Component

        Private Shared sPalette As KryptonPalette
        Private Shared sPaletteMode As PaletteModeManager = PaletteModeManager.Office2007Blue

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPalette As KryptonPalette
            Get
                Return sPalette
            End Get
            Set(ByVal value As KryptonPalette)
                sPalette = value
                If value IsNot Nothing Then sPaletteMode = PaletteModeManager.Custom
            End Set
        End Property

        Public Property GlobalPaletteMode As PaletteModeManager
            Get
                Return sPaletteMode
            End Get
            Set(ByVal value As PaletteModeManager)
                sPaletteMode = value
                If value <> PaletteModeManager.Custom Then sPalette = Nothing
            End Set
        End Property
    End Class
End Namespace
