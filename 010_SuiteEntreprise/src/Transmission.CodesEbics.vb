' Maps the return codes found in EBICS bank reports to French messages. A fixed table holds each
' code as three strings: six-digit number, symbol, text. GetMessageEbicsFromCode looks a code up
' by number or symbol and returns its text, or an empty string for anything not in the table.
Partial Module Transmission

    ''' <summary>The return codes of the EBICS protocol that the banks' reports give (technical and business), with their symbol and their text.</summary>
    Private ReadOnly _codesRetourEbics As String()() = {
        New String() {"000000", "EBICS_OK", "Traitement réussi"},
        New String() {"011000", "EBICS_DOWNLOAD_POSTPROCESS_DONE", "Téléchargement acquitté positivement"},
        New String() {"011001", "EBICS_DOWNLOAD_POSTPROCESS_SKIPPED", "Téléchargement acquitté négativement"},
        New String() {"011101", "EBICS_TX_SEGMENT_NUMBER_UNDERRUN", "Nombre de segments inférieur au nombre annoncé"},
        New String() {"031001", "EBICS_ORDER_PARAMS_IGNORED", "Paramètres de l'ordre inconnus, ignorés"},
        New String() {"061001", "EBICS_AUTHENTICATION_FAILED", "Échec de l'authentification"},
        New String() {"061002", "EBICS_INVALID_REQUEST", "Requête invalide"},
        New String() {"061099", "EBICS_INTERNAL_ERROR", "Erreur interne du serveur de la banque"},
        New String() {"061101", "EBICS_TX_RECOVERY_SYNC", "Reprise de la transaction à synchroniser"},
        New String() {"090003", "EBICS_AUTHORISATION_ORDER_TYPE_FAILED", "Utilisateur non habilité pour ce type d'ordre"},
        New String() {"090004", "EBICS_INVALID_ORDER_DATA_FORMAT", "Format des données de l'ordre invalide"},
        New String() {"090005", "EBICS_NO_DOWNLOAD_DATA_AVAILABLE", "Aucune donnée à télécharger"},
        New String() {"090006", "EBICS_UNSUPPORTED_REQUEST_FOR_ORDER_INSTANCE", "Requête non supportée pour cet ordre"},
        New String() {"091002", "EBICS_INVALID_USER_OR_USER_STATE", "Utilisateur inconnu ou dans un état invalide"},
        New String() {"091003", "EBICS_USER_UNKNOWN", "Utilisateur inconnu"},
        New String() {"091004", "EBICS_INVALID_USER_STATE", "État de l'utilisateur invalide"},
        New String() {"091005", "EBICS_INVALID_ORDER_TYPE", "Type d'ordre invalide"},
        New String() {"091006", "EBICS_UNSUPPORTED_ORDER_TYPE", "Type d'ordre non supporté"},
        New String() {"091007", "EBICS_DISTRIBUTED_SIGNATURE_AUTHORISATION_FAILED", "Utilisateur non habilité à la signature distribuée"},
        New String() {"091008", "EBICS_BANK_PUBKEY_UPDATE_REQUIRED", "Mise à jour des clés publiques de la banque requise"},
        New String() {"091009", "EBICS_SEGMENT_SIZE_EXCEEDED", "Taille de segment dépassée"},
        New String() {"091010", "EBICS_INVALID_XML", "Message XML invalide"},
        New String() {"091011", "EBICS_INVALID_HOST_ID", "Identifiant du serveur de la banque (HostID) invalide"},
        New String() {"091101", "EBICS_TX_UNKNOWN_TXID", "Transaction inconnue"},
        New String() {"091102", "EBICS_TX_ABORT", "Transaction abandonnée"},
        New String() {"091103", "EBICS_TX_MESSAGE_REPLAY", "Message rejoué"},
        New String() {"091104", "EBICS_TX_SEGMENT_NUMBER_EXCEEDED", "Nombre de segments dépassé"},
        New String() {"091105", "EBICS_RECOVERY_NOT_SUPPORTED", "Reprise non supportée"},
        New String() {"091111", "EBICS_INVALID_SIGNATURE_FILE_FORMAT", "Format du fichier de signature invalide"},
        New String() {"091112", "EBICS_INVALID_ORDER_PARAMS", "Paramètres de l'ordre invalides"},
        New String() {"091113", "EBICS_INVALID_REQUEST_CONTENT", "Contenu de la requête invalide"},
        New String() {"091114", "EBICS_ORDERID_UNKNOWN", "Numéro d'ordre inconnu"},
        New String() {"091115", "EBICS_ORDERID_ALREADY_EXISTS", "Numéro d'ordre déjà utilisé"},
        New String() {"091116", "EBICS_PROCESSING_ERROR", "Erreur lors du traitement de l'ordre"},
        New String() {"091117", "EBICS_MAX_ORDER_DATA_SIZE_EXCEEDED", "Taille maximale des données de l'ordre dépassée"},
        New String() {"091118", "EBICS_MAX_SEGMENTS_EXCEEDED", "Nombre maximal de segments dépassé"},
        New String() {"091119", "EBICS_MAX_TRANSACTIONS_EXCEEDED", "Nombre maximal de transactions dépassé"},
        New String() {"091120", "EBICS_PARTNER_ID_MISMATCH", "Identifiant du client (PartnerID) incohérent"},
        New String() {"091121", "EBICS_INCOMPATIBLE_ORDER_ATTRIBUTE", "Attribut de l'ordre incompatible"},
        New String() {"091301", "EBICS_SIGNATURE_VERIFICATION_FAILED", "Échec de la vérification de la signature"},
        New String() {"091302", "EBICS_ACCOUNT_AUTHORISATION_FAILED", "Signataire non habilité sur le compte"},
        New String() {"091303", "EBICS_AMOUNT_CHECK_FAILED", "Montant supérieur au plafond du signataire"},
        New String() {"091304", "EBICS_SIGNER_UNKNOWN", "Signataire inconnu"},
        New String() {"091305", "EBICS_INVALID_SIGNER_STATE", "État du signataire invalide"},
        New String() {"091306", "EBICS_DUPLICATE_SIGNATURE", "Signature déjà donnée"}}

    ''' <summary>The text of an EBICS return code, given by its number or its symbol; "" when it isn't one.</summary>
    Public Function GetMessageEbicsFromCode(ByVal strCode As String) As String
        ' The argument goes through TransformeCStr to get a string, then is upper-cased
        ' invariantly so a symbol matches in any case: "ebics_invalid_xml" finds
        ' EBICS_INVALID_XML. Numbers compare as whole strings, so the leading zeros are needed:
        ' "91010" finds nothing, while "091010" finds the entry.
        Dim strCle As String = TurboDLL.General.TransformeCStr(strCode).ToUpperInvariant()
        ' A linear scan of a small table. Every number and every symbol in it is distinct, so the
        ' first match is the only one, and the order of the rows does not matter.
        For Each code As String() In _codesRetourEbics
            ' Index 0 is the number, 1 the symbol, 2 the text. Both keys are checked on each row,
            ' so "000000" and "EBICS_OK" both return "Traitement réussi".
            If code(0) = strCle OrElse code(1) = strCle Then Return code(2)
        Next
        ' Every text in the table is non-empty, so an empty result always means the code was not
        ' recognised, and never a known code without a message.
        Return ""
    End Function

End Module
