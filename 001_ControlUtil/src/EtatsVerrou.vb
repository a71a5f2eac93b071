'########################################################################################################
' Etat d'un verrou pose sur un element (parametre intEtat de BaseDeDonnees.ConnexionVerouiller).
' Les autres appels passent 0, le verrou ordinaire.
'########################################################################################################
Public Enum EtatsVerrou
    ' L'element est verrouille parce que l'utilisateur le modifie
    VERROU_EN_MODIF = 1
End Enum
