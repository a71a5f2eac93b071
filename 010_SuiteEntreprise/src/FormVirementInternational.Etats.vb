Partial Public Class FormVirementInternational

    ''' <summary>
    ''' What the TestEnregistrer functions decide for the record they check, the same numbers as
    ''' those returned by TestEnregistrerBeneficiaire, TestEnregistrerCompte and
    ''' TestEnregistrerVirement: 0 nothing to write, 1 update it, 2 add it, 3 error (the save stops),
    ''' 4 the user declined the change.
    ''' </summary>
    Private Enum EtatEnregistrementDesDonnees As Integer
        EtatIgnorer = 0
        EtatModifier = 1
        EtatAjouter = 2
        EtatErreur = 3
        EtatRefuser = 4
    End Enum

End Class
