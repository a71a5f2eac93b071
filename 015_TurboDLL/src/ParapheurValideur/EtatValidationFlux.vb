Partial Public Module ParapheurValideur

    ''' <summary>
    ''' The state of the validation of a file by the smartphones (TSS), as the grids show it in
    ''' their FLUX_VALIDE column: 0 validated, 1 refused, 2 waiting for the smartphones, 6 no
    ''' validation asked (no validator for the file), 8 waiting, not yet sent to the smartphones.
    ''' ClassParapheurValideur.FluxValideWithPieceJointe adds 3 when the file carries an attachment
    ''' or a comment (PIECE_JOINTE): 3 validated, 4 refused, 5 waiting, 7 no validation asked. The
    ''' suite names each state under several names; they share its value.
    ''' </summary>
    Public Enum EtatValidationFlux
        ''' <summary>Validated by a smartphone (SYNC_FILE_TSS.ETAT ACCEPTED).</summary>
        FluxValide = 0
        TOUS_VALIDES = 0
        SigAutorise = 0
        Finalise_Avec_Succes = 0
        NE_PEUT_VALIDER = 0
        ValideSansAcceptation = 0
        EnCours = 0
        VALIDE_NON_SIGNE_SANS_PIECE_JOINTE = 0
        FICHIER_NON_SIGNE = 0
        Synchronize = 0

        ''' <summary>Refused by a smartphone (SYNC_FILE_TSS.ETAT REFUSED).</summary>
        FluxRejete = 1
        FLUX_REFUSE = 1
        PAS_VALIDE = 1
        Refus = 1
        Echec = 1
        INCONNU = 1
        FLUX_NON_SIGNÉ = 1
        Verified = 1

        ''' <summary>Sent to the smartphones of its validators, waiting for their answer.</summary>
        EnCoursValidation = 2
        FLUX_VALIDE = 2
        Attente = 2
        Aucune_Information_Disponible = 2

        ''' <summary>Validated, with an attachment or a comment.</summary>
        OKWithPieceJointe = 3
        OKAuthentificateWithPieceJointe = 3
        ENVELOPPE_CHIFFRE_VERIFIE = 3
        VALIDE_SIGNE_AVEC_PJ = 3
        Valide_SignaturePieceJointeInvalide = 3
        ModificationOuSuppressionPieceJointeEnAttenteValidation = 3
        FluxSupprimeOK = 3

        ''' <summary>Refused, with an attachment or a comment.</summary>
        KOWithPieceJointe = 4
        VALIDE_AVEC_PJ_SIGNE_AVEC_ERREUR = 4
        Rejete_SignaturePieceJointeInvalide = 4
        ModificationEnvoyeeSAP = 4
        TelecollecteEnAttente = 4

        ''' <summary>Waiting for the smartphones, with an attachment or a comment.</summary>
        SigneWithPieceJointe = 5
        ENVELOPPE_ENCRYPTE_VERIFIE_ATTACHE = 5
        VALIDE_NON_SIGNE_AVEC_PJ = 5
        Rejete_SignatureFluxInvalide = 5
        SuppressionPieceJointeEnvoyeeSAP = 5
        FluxSupprimeNonOK = 5

        ''' <summary>No validation asked: no validator is set for the file.</summary>
        SIGNATAIRE_OK = 6
        ContFichierNonOpt = 6
        AucunEtat = 6
        FLUX_NON_VALIDABLE = 6
        TelecollecteNonIntegraleOk = 6
        Acceptation = 6

        ''' <summary>No validation asked, with an attachment or a comment.</summary>
        KOAuthenticateWithPieceJointe = 7
        ENVELOPPE_VERIFIE_ATTACHE_ENTETE_CACHE = 7
        VALIDE_SIGNE_AVEC_PJ_AVEC_ERREUR = 7
        Valide = 7
        NouvellePieceJointeEnvoyeeSAP = 7
        TelecollecteNonEffectue = 7

        ''' <summary>Validators are set for the file, but it has not been sent to their smartphones yet.</summary>
        TelecollecteEffectueOk = 8
        DROIT_SUP = 8
        Commentaire = 8
    End Enum

End Module
