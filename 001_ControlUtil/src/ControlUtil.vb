'########################################################################################################
' Enumerations des proprietes de presentation des controles de la suite. Les proprietes CharacterCasing
' et TextAlign des controles de saisie sont du texte : une valeur de ces enumerations y est ecrite par
' son numero ("1" pour UpperCase, "0" pour Left), que les controles reconnaissent.
'########################################################################################################
Public NotInheritable Class ControlUtil

    Private Sub New()
    End Sub

    ' Casse du texte saisi (mêmes valeurs que System.Windows.Forms.CharacterCasing)
    Public Enum ChCasing
        Normal = 0
        UpperCase = 1
        LowerCase = 2
    End Enum

    ' Alignement du texte saisi (mêmes valeurs que System.Windows.Forms.HorizontalAlignment)
    Public Enum TextAlignmnt
        Left = 0
        Right = 1
        Center = 2
    End Enum

End Class
