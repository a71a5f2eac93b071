Partial Public Module General

    ''' <summary>
    ''' What a printed SEPA mandate is filled with (the mandate reports and the menus of the
    ''' recipient and mandate forms): every field, only the creditor's (the company: name, address,
    ''' creditor identifier and the kind of mandate), only the debtor's (the recipient, its account
    ''' and bank, the mandate reference), or none (a blank form to fill by hand). Each report names
    ''' the editions in its own words; the names of one edition share its value. The complete
    ''' edition is 0, what a report prints when it is given none.
    ''' </summary>
    Public Enum typeEditionMandat
        ''' <summary>Every field.</summary>
        Tous = 0
        TousLesChamps = 0
        Complet = 0
        MandatSeul = 0
        deuxParties = 0
        Normal = 0
        standart = 0

        ''' <summary>The creditor's fields only.</summary>
        Societe = 1
        ChampSocieteSeulement = 1
        ComboSeul = 1
        emetteur = 1
        Creance = 1
        AvecCoordonneesCreancier = 1
        AvecCoordonnesCreancier = 1
        CoordonneesCreancier = 1

        ''' <summary>The debtor's fields only.</summary>
        Creancier = 2
        ChampBanqueSeulement = 2
        BoutonSeul = 2
        debiteur = 2
        AvecCoordonneesDebiteur = 2
        AvecCoordonnesDebiteur = 2
        CoordonnesDestinataire = 2

        ''' <summary>No field: a blank form.</summary>
        Vide = 3
        AucunChamp = 3
        Vierge = 3
        Mandat = 3
    End Enum

End Module
