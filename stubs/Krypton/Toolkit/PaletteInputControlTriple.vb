' Stand-in for the background, border and content of a ComponentFactory.Krypton.Toolkit input
' control state (KryptonComboBox.StateCommon.ComboBox...). Plain values but the common font (see
' PaletteInputControlContent).
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteInputControlTriple
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
        Public ReadOnly Property Content As PaletteInputControlContent

        Public Sub New()
            Content = New PaletteInputControlContent
        End Sub

        Friend Sub New(ByVal fontChanged As Action(Of Font))
            Content = New PaletteInputControlContent(fontChanged)
        End Sub
    End Class
End Namespace
