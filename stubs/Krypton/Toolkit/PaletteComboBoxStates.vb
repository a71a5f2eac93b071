' Stand-in for the state values of a ComponentFactory.Krypton.Toolkit.KryptonComboBox
' (StateCommon, StateActive, StateDisabled, StateNormal): the combo box itself, its list items and
' the drop-down background. Plain values but the common font (see PaletteInputControlContent).
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteComboBoxStates
        Public ReadOnly Property ComboBox As PaletteInputControlTriple
        Public ReadOnly Property Item As New PaletteTriple
        Public ReadOnly Property DropBack As New PaletteBack

        Public Sub New()
            ComboBox = New PaletteInputControlTriple
        End Sub

        Friend Sub New(ByVal fontChanged As Action(Of Font))
            ComboBox = New PaletteInputControlTriple(fontChanged)
        End Sub
    End Class
End Namespace
