' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonPalette: a custom palette component, a base
' palette mode with the values that override it (common states, button styles, input control
' styles). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonPalette
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BasePaletteMode As PaletteMode = PaletteMode.Office2007Blue
        Public ReadOnly Property ButtonStyles As New KryptonPaletteButtonStyles
        Public ReadOnly Property Common As New KryptonPaletteCommon
        Public ReadOnly Property InputControlStyles As New KryptonPaletteInputControlStyles
    End Class
End Namespace
