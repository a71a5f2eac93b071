'########################################################################################################
' Zone de saisie alphanumerique : lettres majuscules et chiffres, et selon ses proprietes l'espace,
' les signes non alphanumeriques, ceux du jeu SEPA et les caracteres speciaux donnes.
'########################################################################################################
Public Class TextboxAlphaNum
    Inherits TextboxUtil

    ' Alignement du texte, ecrit dans TextAlign par son numero
    Public Enum HorizontalAlignment
        OptionGauche = 0
        OptionDroite = 1
        OptionCentre = 2
    End Enum

    Public Sub New()
        MyBase.New()
        AutoriserCaractAlphaMaj = True
        AutoriserCaractNum = True
    End Sub

End Class
