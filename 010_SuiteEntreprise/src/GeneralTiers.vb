''' <summary>
''' How a third party's bank account number is entered and shown, as GeneralMontrerChampsIbanBban,
''' GeneralFormaterIbanBban and GeneralTransformerIbanBban read it: 1 an IBAN, 2 a BBAN in its
''' country's known format, 0 a BBAN of unknown format, typed as free text.
''' </summary>
Public Module GeneralTiers

    Public Enum GRP_BBAN As Integer
        Mixte = 0
        Iban = 1
        Bban = 2
    End Enum

    Public Enum ListeTypeIban As Integer
        IBAN = 1
    End Enum

End Module
