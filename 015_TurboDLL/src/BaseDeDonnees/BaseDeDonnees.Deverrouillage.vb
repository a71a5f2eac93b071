Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' Unlocks the bases for every workstation (Utilitaires > Déverrouillage, after a workstation
    ''' stopped without releasing what it held): every lock of the connection base (CONNEXION) is
    ''' removed. False when the base can't be written.
    ''' </summary>
    Public Function ConnexionDeverouillage() As Boolean
        Return EcrireVerrous("DELETE FROM CONNEXION")
    End Function

End Module
