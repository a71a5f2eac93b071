'########################################################################################################
' Zone de saisie alphabetique : lettres majuscules, et selon ses proprietes l'espace, les signes non
' alphanumeriques et les caracteres speciaux donnes (par exemple ":" pour un lecteur "A:").
'########################################################################################################
Public Class TextboxAlpha
    Inherits TextboxUtil

    Public Sub New()
        MyBase.New()
        AutoriserCaractAlphaMaj = True
        AutoriserCaractNum = False
    End Sub

End Class
