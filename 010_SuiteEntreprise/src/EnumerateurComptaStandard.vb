''' <summary>
''' Defines the kinds of XLS export, with None = 0 as the default. The module then defines code
''' lists for a record layout: delimited or fixed-width, the separator, the field positions, the
''' amount and account formats, the operation-type format and the field kinds. The enums sit inside
''' a Public Module, so other code can use them without naming the module.
''' </summary>
Public Enum EnumTypeExportXLS
    None
    CB_Commercant
    CB_Debit
    Virement_Recu
    Virement_Recu_CFONB
    Note_de_Frais
    Lettre_Cheques
    Prelevement_rejete
    Impaye_LCR
End Enum

Public Module EnumerateursEcrituresComptables


    ''' <summary>
    ''' Numbering starts at 1, so a variable left at its default value of 0 matches no member, here
    ''' or in the enums below.
    ''' </summary>
    Public Enum EnumTypeSeparationFormat
        Delimite = 1
        LargeurFixe = 2
    End Enum

    ''' <summary>
    ''' Only virgule has an explicit number and the rest follow on from it, so autre is 7 and aucun
    ''' is 8.
    ''' </summary>
    Public Enum EnumSeparator
        virgule = 1
        pointvirgule
        tabulation
        diese
        barredusix
        point
        autre
        aucun
    End Enum

    Public Enum Positions
        posCompte = 1
        posDate
        posDateValeur
        posTypeOperation
        posMontant
        posLibelle
        posReference
        posNumeroPiece
        posCommentaire
    End Enum

    Public Enum EnumFormatMontantSeparateurCentimes
        Virgule = 1
        Point
        Autre
    End Enum

    Public Enum EnumFormatMontantSeparateurDeMilliers
        AvecSeparateurDeMilliers = 1
        SansSeparateurDeMilliers
    End Enum

    Public Enum EnumFormatCompte
        Numero = 1
        Libelle
    End Enum

    Public Enum EnumFormatTypeOperation
        CodeOpe = 1
        Texte
        CodeOpeEtTexte
        Autre
    End Enum

    Public Enum EnumTypeSelection
        Compte = 1
        Operation
    End Enum

    Public Enum EnumChamp
        Compte = 1
        DateOpe
        DateValeur
        TypeOpe
        MontantDebit
        MontantCredit
        Montant
        Signe
        Libelle
        Reference
        NumeroDePiece
        Commentaire
        Devise
    End Enum

End Module
