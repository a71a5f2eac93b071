Partial Public Class FormDebitDirect

    ''' <summary>
    ''' What the TestEnregistrer functions decide for the record they check, as EnregistrerDebitDirect
    ''' reads it (as in the other entry forms): 0 nothing to write, 1 update the existing record,
    ''' 2 create it, 3 cancel the whole save, 4 keep the existing record as it is (the user said no).
    ''' </summary>
    Private Enum EtatEnregistrement As Integer
        EnregistrementIgnorerSansMsg = 0
        EnregistrementOK = 1
        EnregistrementModifier = 1
        EnregistrementCreer = 2
        EnregistrementByPass = 2
        EnregistrementAnnuler = 3
        EnregistrementEnAttente = 4
    End Enum


    ''' <summary>
    ''' The messages the save checks show (numbers of the message catalogue), the same as the
    ''' direct-debit, SEPA recipient and SEPAmail entry forms show at the same steps: save failed,
    ''' modify the recipient, modify it in every company, replace the existing recipient, record
    ''' locked by another user, attach it to the selected company, modify this account, modify the
    ''' account found, modify the debit.
    ''' </summary>
    Private Enum EtatMsgBox As Integer
        DoublonCode = 8124
        ValiderEnregistrement = 7103
        ConfirmerModifRemplaceTous = 6501
        Remplacer = 7302
        DestinataireVerrouille = 8832
        ConfirmerMiseAJourSociete = 6512
        ConfirmerModifierCetComptes = 7101
        ConfirmerModifierUnComptes = 7305
        ConfirmerModifParcoursComptes = 6541
    End Enum

End Class
