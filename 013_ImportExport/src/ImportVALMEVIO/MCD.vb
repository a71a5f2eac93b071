' Groups column names per table, following each nested class's own comment, so that code can name
' a column through a field instead of typing the text. In every nested class, each field's value
' is exactly its own name, so DEST_RS yields "DEST_RS". The fields are instance members, neither
' Shared nor Const, so a caller must create an instance of a nested class to read them. Because
' they are writable, an assignment on one instance changes only that instance's value. Several
' names, such as ID_DEST, SOC_CODE and DOD_CODE, recur across classes with identical text.
Namespace ImportSMR
''' <summary>
''' Holds only nested classes; MCD itself has no fields or methods.
''' </summary>
Public Class MCD
    'Table DESTINATAIRE
    Class Destinataire
        'Rubrique
        Public DEST_CODE As String = "DEST_CODE"
        ''' <summary>
        ''' DEST_CODE, declared just above, is repeated in DemandeReglement with the same text, so
        ''' either field names that column.
        ''' </summary>
        Public DEST_RS As String = "DEST_RS"
        Public DEST_AD1 As String = "DEST_AD1"
        Public DEST_AD2 As String = "DEST_AD2"
        Public DEST_MAIL As String = "DEST_MAIL"
        Public DEST_REF As String = "DEST_REF"
        Public DEST_CODEPAYS As String = "DEST_CODEPAYS"
    End Class
    'Table BANQUE
    Class Banque
        'Rubrique
        Public BQE_CODEPAYS As String = "BQE_CODEPAYS"
        ''' <summary>
        ''' Each of these three fields is a column name in the BANQUE table that DemandeReglement
        ''' copies under a DRE_BQE_ prefix, for example DRE_BQE_BIC.
        ''' </summary>
        Public BQE_NOM As String = "BQE_NOM"
        Public BQE_BIC As String = "BQE_BIC"
    End Class
    'Table DOMICILIATION
    Class Domiciliation
        'Rubrique
        Public DOD_AGENCE As String = "DOD_AGENCE"
        ''' <summary>
        ''' ID_DEST and ID_BANQUE here have the same text as the fields in DemandeReglement, and
        ''' ID_DEST also matches RepereDestinataire and SocieteDestinataire.
        ''' </summary>
        Public ID_DEST As String = "ID_DEST"
        Public ID_BANQUE As String = "ID_BANQUE"
        Public DOD_IBAN As String = "DOD_IBAN"
        Public DOD_QXBAN As String = "DOD_QXBAN"
    End Class
    'Table DEMANDE_REGLEMENT
    Class DemandeReglement
        'Rubrique
        Public SOC_CODE As String = "SOC_CODE"
        ''' <summary>
        ''' DOD_CODE is also declared in RepereDestinataire with the same value, so either class can
        ''' supply this column name.
        ''' </summary>
        Public DOD_CODE As String = "DOD_CODE"
        ''' <summary>
        ''' Same text as ID_DEST in Domiciliation, RepereDestinataire and SocieteDestinataire.
        ''' </summary>
        Public ID_DEST As String = "ID_DEST"
        Public DEST_CODE As String = "DEST_CODE"
        Public DRE_RS As String = "DRE_RS"
        Public DRE_AD1 As String = "DRE_AD1"
        Public DRE_AD2 As String = "DRE_AD2"
        Public DRE_QXBAN As String = "DRE_QXBAN"
        Public DRE_IBAN As String = "DRE_IBAN"
        Public DRE_AGENCE As String = "DRE_AGENCE"
        ''' <summary>
        ''' Same text as ID_BANQUE in Domiciliation.
        ''' </summary>
        Public ID_BANQUE As String = "ID_BANQUE"
        Public DRE_BQE_NOM As String = "DRE_BQE_NOM"
        Public DRE_BQE_CODEPAYS As String = "DRE_BQE_CODEPAYS"
        Public DRE_BQE_BIC As String = "DRE_BQE_BIC"
        Public DRE_DEST_MAIL As String = "DRE_DEST_MAIL"
        Public DRE_DEST_REF As String = "DRE_DEST_REF"
        ''' <summary>
        ''' The amount and currency columns pair with DEST_MONTANT and DEST_DEVISE in
        ''' RepereDestinataire, whose text differs by prefix.
        ''' </summary>
        Public DRE_MONTANT As String = "DRE_MONTANT"
        Public DRE_DEVISE As String = "DRE_DEVISE"
        Public DRE_EXECUTION As String = "DRE_EXECUTION"
        Public DRE_EXPIRATION As String = "DRE_EXPIRATION"
        Public DRE_REPERE As String = "DRE_REPERE"
        Public DRE_RI As String = "DRE_RI"
        Public DRE_REF_ID As String = "DRE_REF_ID"
        Public DRE_MAIL_ENVOYE As String = "DRE_MAIL_ENVOYE"
        Public DRE_ECO As String = "DRE_ECO"
        Public DRE_CODEPAYS_BDF As String = "DRE_CODEPAYS_BDF"
        Public DRE_DEST_CODEPAYS As String = "DRE_DEST_CODEPAYS"
        ''' <summary>
        ''' This value is "ULTDBT_RS", which is a different string from the "ULTDEB_RS" declared in
        ''' RepereDestinataire and RemiseDRE.
        ''' </summary>
        Public ULTDBT_RS As String = "ULTDBT_RS"
        Public CODE_OPE As String = "CODE_OPE"
        Public ID_PIECE_JOINTE As String = "ID_PIECE_JOINTE"
        ''' <summary>
        ''' These three fields recur in RepereDestinataire with identical text.
        ''' </summary>
        Public MODIF_MONTANT_ACCEPTEE As String = "MODIF_MONTANT_ACCEPTEE"
        Public PAIEMENT_IMMEDIAT As String = "PAIEMENT_IMMEDIAT"
        Public PREFERENCE_IMMEDIATE As String = "PREFERENCE_IMMEDIATE"
        Public ETAT_DRE As String = "ETAT_DRE"
        Public DATE_LAST_ETAT As String = "DATE_LAST_ETAT"
        Public PAYE As String = "PAYE"
        Public MONTANT_ACCEPTE As String = "MONTANT_ACCEPTE"
        Public MONTANT_PAYE As String = "MONTANT_PAYE"
        Public DATE_ACCEPTE As String = "DATE_ACCEPTE"
        Public DATE_PAYE As String = "DATE_PAYE"
        Public DRE_PARAMS_DIVERS As String = "DRE_PARAMS_DIVERS"
        Public DRE_COMMENTAIRE As String = "DRE_COMMENTAIRE"

    End Class
    'Table REPERE_DESTINATAIRE
    Class RepereDestinataire
        'Rubrique
        Public ID_DEST As String = "ID_DEST"
        ''' <summary>
        ''' DOD_CODE has the same text as the field in DemandeReglement.
        ''' </summary>
        Public DOD_CODE As String = "DOD_CODE"
        Public DEST_REPERE As String = "DEST_REPERE"
        Public DEST_MONTANT As String = "DEST_MONTANT"
        Public DEST_DEVISE As String = "DEST_DEVISE"
        Public DEST_RI As String = "DEST_RI"
        Public DEST_REF_ID As String = "DEST_REF_ID"
        Public DEST_ECO As String = "DEST_ECO"
        Public DEST_CODEPAYS_BDF As String = "DEST_CODEPAYS_BDF"
        Public DEST_AUTO As String = "DEST_AUTO"
        Public DEST_PERIODICITE As String = "DEST_PERIODICITE"
        Public DEST_PREMIER_DRE As String = "DEST_PREMIER_DRE"
        Public DEST_NB_DRE As String = "DEST_NB_DRE"
        Public DEST_FIN_DRE As String = "DEST_FIN_DRE"
        Public DEST_TOP_DATE As String = "DEST_TOP_DATE"
        ''' <summary>
        ''' This value is "ULTDEB_RS", the same text as in RemiseDRE but not as ULTDBT_RS in
        ''' DemandeReglement.
        ''' </summary>
        Public ULTDEB_RS As String = "ULTDEB_RS"
        Public MODIF_MONTANT_ACCEPTEE As String = "MODIF_MONTANT_ACCEPTEE"
        Public PAIEMENT_IMMEDIAT As String = "PAIEMENT_IMMEDIAT"
        Public NB_JOURS_AVANT_EXPIRATION As String = "NB_JOURS_AVANT_EXPIRATION"
        Public PREFERENCE_IMMEDIATE As String = "PREFERENCE_IMMEDIATE"

    End Class
    'Table SOCIETE_DESTINATAIRE
    Class SocieteDestinataire
        'Rubrique
        Public SOC_CODE As String = "SOC_CODE"
        ''' <summary>
        ''' The table declares only these two columns, and both values match the fields of the same
        ''' name in DemandeReglement.
        ''' </summary>
        Public ID_DEST As String = "ID_DEST"

    End Class
    'Table REMISE_DRE
    Class RemiseDRE
        'Rubrique
        Public REDRE_NUM As String = "REDRE_NUM"
        ''' <summary>
        ''' SOC_CODE and ULTDEB_RS later in this class share text with other classes, while the
        ''' REDRE_ fields are declared only here.
        ''' </summary>
        Public DOS_CODE As String = "DOS_CODE"
        Public REDRE_CREATION As String = "REDRE_CREATION"
        Public REDRE_DATE As String = "REDRE_DATE"
        Public REDRE_AGENCE As String = "REDRE_AGENCE"
        Public REDRE_MISSIVE_ID As String = "REDRE_MISSIVE_ID"
        Public REDRE_ICQX As String = "REDRE_ICQX"
        Public REDRE_IBAN As String = "REDRE_IBAN"
        Public REDRE_QXBAN As String = "REDRE_QXBAN"
        Public REDRE_REF_ID As String = "REDRE_REF_ID"
        Public ULTDEB_RS As String = "ULTDEB_RS"
        Public ULTDEB_AD1 As String = "ULTDEB_AD1"
        Public ULTDEB_AD2 As String = "ULTDEB_AD2"
        Public ULTDEB_CODEPAYS As String = "ULTDEB_CODEPAYS"
        Public ULTDEB_IDENT As String = "ULTDEB_IDENT"
        Public SOC_CODE As String = "SOC_CODE"
        Public CATEGORY_PURPOSE As String = "CATEGORY_PURPOSE"
        Public NB_DRE As String = "NB_DRE"
        Public INFOS_COMPL As String = "INFOS_COMPL"
    End Class
    'Table HISTO_DRE
    Class HistoDRE
        'Rubrique
        Public ID_HISTO As String = "ID_HISTO"
        ''' <summary>
        ''' The column name here is DRE_NUM, which none of the other classes declare, including
        ''' DemandeReglement.
        ''' </summary>
        Public DRE_NUM As String = "DRE_NUM"
        Public DATE_INFO As String = "DATE_INFO"
        Public PROFIL_SE As String = "PROFIL_SE"
        Public LIBELLE_INFO As String = "LIBELLE_INFO"
        Public TYPE_INFO As String = "TYPE_INFO"
        Public TYPE_ACTION As String = "TYPE_ACTION"
        Public LIBELLE_ACTION As String = "LIBELLE_ACTION"

    End Class

End Class
End Namespace
