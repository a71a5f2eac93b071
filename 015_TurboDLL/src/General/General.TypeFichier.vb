Partial Public Module General

    ''' <summary>
    ''' The kinds of bank file. The first block names the flux types of the EBICS servers (the
    ''' server settings list every name but Inconnu and keep its file format, TYPE_FLUX): each has a
    ''' value of its own. The second block names what a file holds, as CLSContenuFichier.CodeOperation
    ''' gives it; where the suite names one kind of file under several names, the names share its
    ''' value: a SEPA transfer (pain.001), a salary transfer (pain.001 SALA), a SEPA direct debit
    ''' (pain.008, CORE or B2B), a CFONB 160 transfer, a CFONB 320 transfer, a CFONB 160 direct
    ''' debit.
    ''' </summary>
    Public Enum TypeFichier
        Inconnu = 0

        ' Flux types of the servers
        VirementSEPA = 1
        VirementSEPAv4 = 2
        PrelevementSEPA = 3
        Edifact = 4
        VirementCommercial = 5
        Prelevement = 6
        LCR = 7
        Domestique = 8
        Tresorerie = 9
        VirementMultiOrdonnateur = 10
        ReponseLCR = 11
        Etranger = 12
        MT101 = 13
        LettreMagnetiqueCheque = 14
        VirementSEPAv3Salaire = 15
        VirementSEPAv4Salaire = 16
        DemandeReglementSEPAMail = 17
        VirementNivellementXML = 18
        VirementTresorerieXML = 19
        VirementNivellementXMLv4 = 20
        VirementTresorerieXMLv4 = 21
        PrelevementSDD_B2B = 22
        VirementInternationalXML = 23
        InstantVirXML_PainV4 = 24
        InstantVirSalaireXML_PainV4 = 25
        InstantVirTreaXML_PainV4 = 26
        InstantVirCashXML_PainV4 = 27
        InstantVirAdminXML_PainV4 = 28
        InstantVirFournXML_PainV4 = 29

        ' What a file holds (CLSContenuFichier.CodeOperation)
        ''' <summary>A SEPA credit transfer file (pain.001).</summary>
        VirementInternational = 40
        VirementNational = 40
        VirementClassique = 40
        DomClient = 40
        VirementParLot = 40
        VirementMemo = 40
        SCTVirementSEPA = 40
        SCTVirementEuro = 40
        SCTVirementDOM1 = 40
        SCTVirementOldEuro = 40
        SCTVirementSEPAOutreMer = 40
        ''' <summary>A SEPA salary transfer file (pain.001, category purpose SALA).</summary>
        VirementInternationalSalaire = 41
        VirementViaPAYMENTNET = 41
        ''' <summary>A SEPA direct debit file (pain.008, CORE).</summary>
        DomiciliationRemboursement = 42
        ''' <summary>A SEPA business-to-business direct debit file (pain.008, B2B).</summary>
        PrelSEPAB2B = 43
        ''' <summary>A CFONB 160 transfer file, to convert to SEPA.</summary>
        Virement160 = 44
        Segmentalys = 44
        SEPACreditTransfertFullSpectra = 44
        ''' <summary>A CFONB 320 transfer file, to convert to SEPA.</summary>
        Virement320 = 45
        SegmentalysCAMT53 = 45
        ''' <summary>A CFONB 160 direct debit file (AVP), to convert to SEPA.</summary>
        SDD = 46
        FMD = 46
        ''' <summary>A CFONB 160 accelerated direct debit file.</summary>
        PrelevementAccelere = 47
        ''' <summary>A CFONB 160 treasury transfer file.</summary>
        VirementTresorerie = 48
    End Enum

End Module
