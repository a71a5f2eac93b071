''' <summary>
''' Splits five fixed-width text records of an international payment, numbered 03 to 07, into public
''' string fields grouped by record. The five-argument constructor stores the raw lines in
''' strLigne03 to strLigne07 and then calls RecupInfo03 through RecupInfo07 in that order. Each of
''' these methods reads only its own line, cuts zero-based character slices with Substring, trims
''' them and deletes every semicolon. Each parse runs inside a Try with an empty Catch, so a record
''' that is too short or Nothing leaves the fields it had not reached at String.Empty while the
''' other records still parse. The parameterless constructor parses nothing, and no method of the
''' class writes the VIR_ fields.
''' </summary>
Public Class VirementInternational
#Region "Declarations de champs spécifiques aux enregistrements du paiement international - Fichier SEPA"
    ''' <summary>
    ''' Record 03 fields, filled by RecupInfo03 from strLigne03; each holds its trimmed slice
    ''' without semicolons, or String.Empty if the line ended before that slice.
    ''' </summary>
    Public O3_DATE_CREATION As String = String.Empty
    Public O3_RAISON_SOCIALE_EMETTEUR As String = String.Empty
    Public O3_ADRESSE_EMETTEUR_1 As String = String.Empty
    Public O3_ADRESSE_EMETTEUR_2 As String = String.Empty
    Public O3_ADRESSE_EMETTEUR_3 As String = String.Empty
    Public O3_NUMERO_SIRET_EMETTEUR As String = String.Empty
    Public O3_REFERENCE_REMISE As String = String.Empty
    Public O3_BIC_BANQUE_EMETTRICE As String = String.Empty
    Public O3_TYPE_IDENTIFIANT_COMPTE_A_DEBITER As String = String.Empty
    Public O3_IDENTIFIANT_COMPTE_A_DEBITER As String = String.Empty
    Public O3_CODE_DEVISE_COMPTE_A_DEBITER As String = String.Empty
    Public O3_IDENTIFICATION_CONTRAT_CLIENT As String = String.Empty
    Public O3_TYPE_IDENTIFIANT_COMPTE_DE_FRAIS As String = String.Empty
    Public O3_IDENTIFIANT_COMPTE_DE_FRAIS As String = String.Empty
    Public O3_CODE_DEVISE_COMPTE_DE_FRAIS As String = String.Empty
    Public O3_CODE_SERVICE As String = String.Empty
    Public O3_INSTRUCTION_PRIORITAIRE As String = String.Empty
    Public O3_QUALIFIANT_DATE As String = String.Empty
    Public O3_INDICE_TYPE_DEBIT_REMISE As String = String.Empty
    Public O3_INDICE_TYPE_DE_REMISES As String = String.Empty
    Public O3_DATE_REMISE As String = String.Empty
    Public O3_CODE_DEVISE_ORDRES_DE_PAIEMENT As String = String.Empty

    '===> Ajout 11/09/2013 <===
    Public VIR_TEL As String = String.Empty
    '==========================
    Public VIR_IBAN As String = String.Empty
    ''' <summary>
    ''' Like VIR_TEL and VIR_IBAN above, these VIR_ fields are assigned by neither constructor nor
    ''' any RecupInfo method, so after construction they hold String.Empty until a caller sets them.
    ''' </summary>
    Public VIR_TYPE As String = String.Empty
    Public VIR_AGENCE As String = String.Empty
    Public VIR_BQE_BIC As String = String.Empty
    Public VIR_BQE_NOM As String = String.Empty
    Public VIR_BQE_AD1 As String = String.Empty
    Public VIR_BQE_AD2 As String = String.Empty
    Public VIR_BQE_AD3 As String = String.Empty
    Public VIR_BQE_CODEPAYS As String = String.Empty
    Public VIR_MONTANT As String = String.Empty
    Public VIR_REF_OPE As String = String.Empty
    '===> Ajout 23/07/2013 <===
    Public VIR_CODEPAYS_BDF As String = String.Empty
    '==========================
    Public VIR_MOTIF1 As String = String.Empty
    Public VIR_MOTIF2 As String = String.Empty
    Public VIR_MOTIF3 As String = String.Empty
    Public VIR_MOTIF4 As String = String.Empty
    '===> Ajout 14/09/2012 <===
    Public VIR_ECO As String = String.Empty
    Public VIR_FRAIS As String = String.Empty
    Public VIR_MODE_REG As String = String.Empty
    '=========================
    Public VIR_EXECUTION As String = String.Empty

    '=================================
    '===> Ajout 21/12/2019 ====
    '=================================
    Public O4_TYPE_IDENTIFIANT_COMPTE_BENEFICIAIRE As String = String.Empty
    ''' <summary>
    ''' With O4_TYPE_IDENTIFIANT_COMPTE_BENEFICIAIRE just above, these hold record 04 as cut by
    ''' RecupInfo04; O4_MONTANT_ORDRE and O4_NOMBRE_DECIMALES stay two separate strings, so the
    ''' class does no numeric conversion or decimal scaling.
    ''' </summary>
    Public O4_IDENTIFIANT_COMPTE_BENEFICIAIRE As String = String.Empty
    Public O4_NOM_BENEFICIAIRE As String = String.Empty
    Public O4_ADRESSE_BENEFICIAIRE_1 As String = String.Empty
    Public O4_ADRESSE_BENEFICIAIRE_2 As String = String.Empty
    Public O4_ADRESSE_BENEFICIAIRE_3 As String = String.Empty
    Public O4_IDENTIFICATION_NATIONALE_BENEFICIAIRE As String = String.Empty
    Public O4_CODE_PAYS_BENEFICIAIRE As String = String.Empty
    Public O4_REFERENCE_OPERATION As String = String.Empty
    Public O4_QUALIFIANT_MONTANT_ORDRE As String = String.Empty
    Public O4_MONTANT_ORDRE As String = String.Empty
    Public O4_NOMBRE_DECIMALES As String = String.Empty
    Public O4_CODE_MOTIF_ECONOMIQUE As String = String.Empty
    Public O4_CODE_PAYS_BDF As String = String.Empty
    Public O4_MODE_REGLEMENT As String = String.Empty
    Public O4_CODE_IMPUTATION_FRAIS As String = String.Empty
    Public O4_TYPE_IDENTIFIANT_COMPTE_DE_FRAIS As String = String.Empty
    Public O4_IDENTIFIANT_COMPTE_DE_FRAIS As String = String.Empty
    Public O4_CODE_DEVISE_COMPTE_DE_FRAIS_BENEFICIAIRE As String = String.Empty
    Public O4_QUALIFIANT_DATE As String = String.Empty
    Public O4_DATE As String = String.Empty
    Public O4_CODE_DEVISE_TRANSFERT_BENEFICIAIRE As String = String.Empty

    ''' <summary>
    ''' Record 05 fields, filled from strLigne05 by RecupInfo05; they stay empty when that line is
    ''' empty or Nothing, which the five-argument constructor accepts without raising anything.
    ''' </summary>
    Public O5_NOM_BANQUE_BENEFICIAIRE As String = String.Empty
    Public O5_LOCALISATION_AGENCE_BENEFICIAIRE_1 As String = String.Empty
    Public O5_LOCALISATION_AGENCE_BENEFICIAIRE_2 As String = String.Empty
    Public O5_LOCALISATION_AGENCE_BENEFICIAIRE_3 As String = String.Empty
    Public O5_CODE_BIC_BANQUE_BENEFICIAIRE As String = String.Empty
    Public O5_CODE_PAYS_BANQUE_BENEFICIAIRE As String = String.Empty

    ''' <summary>
    ''' Record 06 fields; they use exactly the record 05 layout and offsets, read from strLigne06.
    ''' </summary>
    Public O6_NOM_BANQUE_INTERMEDIAIRE As String = String.Empty
    Public O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_1 As String = String.Empty
    Public O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_2 As String = String.Empty
    Public O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_3 As String = String.Empty
    Public O6_CODE_BIC_BANQUE_INTERMEDIAIRE As String = String.Empty
    Public O6_CODE_PAYS_BANQUE_INTERMEDIAIRE As String = String.Empty

    ''' <summary>
    ''' Record 07 fields; the exchange-rate and purchase-date values are kept as raw text, with no
    ''' date or number parsing.
    ''' </summary>
    Public O7_MOTIF_REGLEMENT_1 As String = String.Empty
    Public O7_MOTIF_REGLEMENT_2 As String = String.Empty
    Public O7_MOTIF_REGLEMENT_3 As String = String.Empty
    Public O7_MOTIF_REGLEMENT_4 As String = String.Empty
    Public O7_ACHAT_DEVISES_EFFECTUE As String = String.Empty
    Public O7_REFERENCE_CONTRAT_DE_CHANGE As String = String.Empty
    Public O7_DATE_ACHAT_DEVISES As String = String.Empty
    Public O7_TAUX_CHANGE As String = String.Empty
    Public O7_INSTRUCTIONS_PARTICULIERES_1 As String = String.Empty
    Public O7_INSTRUCTIONS_PARTICULIERES_2 As String = String.Empty
    Public O7_INSTRUCTIONS_PARTICULIERES_3 As String = String.Empty
#End Region

#Region "Declarations de variables"
    ''' <summary>
    ''' Raw lines kept after parsing; assigning one later does not refresh the O-fields, because the
    ''' RecupInfo methods are private and only the five-argument constructor calls them.
    ''' </summary>
    Public strLigne03 As String = String.Empty        'Champs recuperé pour l'enregistrement de la remise
    Public strLigne04 As String = String.Empty        'Champs recuperé pour l'enregistrement des ordres de paiements
    Public strLigne05 As String = String.Empty        'Champs recupere pour l'enregistrement de la banque du bénéficiaire (Additionnal option)
    Public strLigne06 As String = String.Empty        'Champs recuperé pour l'enregistrement de la banque intermédiaire (Additionnal option)
    Public strLigne07 As String = String.Empty       'Champs recupere pour l'enregistrement du motif reglement
#End Region

#Region "Declarations de proprietes de la classe"

#End Region

#Region "Declarations de propriétés"

#End Region

#Region "Declarations d'evènements"

#End Region

#Region "Declarations de constructeurs et de destructeurs"
    ''' <summary>
    ''' Leaves every field at String.Empty; since the RecupInfo methods are private, an object built
    ''' this way can only be filled by a caller assigning the public fields directly.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Constructeur par initialisation des différentes lignes composant le paiement international
    ''' </summary>
    ''' <param name="strLigne03">Ligne de la remise</param>
    ''' <param name="strLigne04">Ligne de l'ordre de paiement</param>
    ''' <param name="strLigne05">Ligne du nom de la banque du bénéficiaire</param>
    ''' <param name="strLigne06">Ligne de la banque intermédiaire</param>
    ''' <param name="strLigne07">Ligne du motif de reglement</param>
    Public Sub New(ByVal strLigne03 As String, ByVal strLigne04 As String, ByVal strLigne05 As String, ByVal strLigne06 As String, ByVal strLigne07 As String)
        ' The lines must be stored before the RecupInfo calls, because each method reads the
        ' field, not the parameter; Me. is required since the parameters share the field names.
        Me.strLigne03 = strLigne03
        Me.strLigne04 = strLigne04
        Me.strLigne05 = strLigne05
        Me.strLigne06 = strLigne06
        Me.strLigne07 = strLigne07

        '=== Récup de l'enregistrement 03 ===
        RecupInfo03()

        '=== Récup de l'enregistrement 04 ===
        RecupInfo04()

        '=== Récup de l'enregistrement 05 ===
        RecupInfo05()

        '=== Récup de l'enregistrement 06 ===
        RecupInfo06()

        '=== Récup de l'enregistrement 07 ===
        RecupInfo07()
    End Sub
    ''' <summary>
    ''' Permet de récupérer les informations de la ligne de la REMISE DES VIREMENTS SEPA
    ''' </summary>
    Private Sub RecupInfo03()
        ' An exception from any Substring ends only this record: fields assigned before it keep
        ' their values, and later ones stay String.Empty. For example, a 200-character line fills
        ' everything through O3_TYPE_IDENTIFIANT_COMPTE_A_DEBITER at index 199 but throws on the
        ' 34-character slice at 200; a complete record 03 needs at least 320 characters, 317 plus
        ' 3.
        Try
            ' Characters 0 to 9 are never read in any record; data starts at index 10. Trim runs
            ' before Replace, so a slice ending in " ;" keeps a trailing space: "ABC ;" becomes
            ' "ABC ".
            O3_DATE_CREATION = strLigne03.Substring(10, 8).Trim.Replace(";", "")
            O3_RAISON_SOCIALE_EMETTEUR = strLigne03.Substring(18, 35).Trim.Replace(";", "")
            O3_ADRESSE_EMETTEUR_1 = strLigne03.Substring(53, 35).Trim.Replace(";", "")
            O3_ADRESSE_EMETTEUR_2 = strLigne03.Substring(88, 35).Trim.Replace(";", "")
            O3_ADRESSE_EMETTEUR_3 = strLigne03.Substring(123, 35).Trim.Replace(";", "")
            O3_NUMERO_SIRET_EMETTEUR = strLigne03.Substring(158, 14).Trim.Replace(";", "")
            O3_REFERENCE_REMISE = strLigne03.Substring(172, 16).Trim.Replace(";", "")
            O3_BIC_BANQUE_EMETTRICE = strLigne03.Substring(188, 11).Trim.Replace(";", "")
            O3_TYPE_IDENTIFIANT_COMPTE_A_DEBITER = strLigne03.Substring(199, 1).Trim.Replace(";", "")
            O3_IDENTIFIANT_COMPTE_A_DEBITER = strLigne03.Substring(200, 34).Trim.Replace(";", "")
            O3_CODE_DEVISE_COMPTE_A_DEBITER = strLigne03.Substring(234, 3).Trim.Replace(";", "")
            O3_IDENTIFICATION_CONTRAT_CLIENT = strLigne03.Substring(237, 16).Trim.Replace(";", "")
            O3_TYPE_IDENTIFIANT_COMPTE_DE_FRAIS = strLigne03.Substring(253, 1).Trim.Replace(";", "")
            O3_IDENTIFIANT_COMPTE_DE_FRAIS = strLigne03.Substring(254, 34).Trim.Replace(";", "")
            O3_CODE_DEVISE_COMPTE_DE_FRAIS = strLigne03.Substring(288, 3).Trim.Replace(";", "")
            O3_CODE_SERVICE = strLigne03.Substring(291, 4).Trim.Replace(";", "")
            O3_INSTRUCTION_PRIORITAIRE = strLigne03.Substring(295, 1).Trim.Replace(";", "")
            O3_QUALIFIANT_DATE = strLigne03.Substring(296, 3).Trim.Replace(";", "")
            ' Indices 299 to 306 are not read: O3_QUALIFIANT_DATE ends at 298 and this
            ' one-character field starts at 307.
            O3_INDICE_TYPE_DEBIT_REMISE = strLigne03.Substring(307, 1).Trim.Replace(";", "")
            O3_INDICE_TYPE_DE_REMISES = strLigne03.Substring(308, 1).Trim.Replace(";", "")
            O3_DATE_REMISE = strLigne03.Substring(309, 8).Trim.Replace(";", "")
            O3_CODE_DEVISE_ORDRES_DE_PAIEMENT = strLigne03.Substring(317, 3).Trim.Replace(";", "")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Permet de récuperer les informations relatives aux ordres de paiements
    ''' </summary>
    Private Sub RecupInfo04()
        Try
            ' Record 04 also needs at least 320 characters to fill every field, and four ranges
            ' are not read: 194 to 201, 221 to 224, 240, and 287 to 305.
            O4_TYPE_IDENTIFIANT_COMPTE_BENEFICIAIRE = strLigne04.Substring(10, 1).Trim.Replace(";", "")
            O4_IDENTIFIANT_COMPTE_BENEFICIAIRE = strLigne04.Substring(11, 34).Trim.Replace(";", "")
            O4_NOM_BENEFICIAIRE = strLigne04.Substring(45, 35).Trim.Replace(";", "")
            O4_ADRESSE_BENEFICIAIRE_1 = strLigne04.Substring(80, 35).Trim.Replace(";", "")
            O4_ADRESSE_BENEFICIAIRE_2 = strLigne04.Substring(115, 35).Trim.Replace(";", "")
            O4_ADRESSE_BENEFICIAIRE_3 = strLigne04.Substring(150, 35).Trim.Replace(";", "")
            O4_IDENTIFICATION_NATIONALE_BENEFICIAIRE = strLigne04.Substring(185, 9).Trim.Replace(";", "")
            O4_CODE_PAYS_BENEFICIAIRE = strLigne04.Substring(202, 2).Trim.Replace(";", "")
            O4_REFERENCE_OPERATION = strLigne04.Substring(204, 16).Trim.Replace(";", "")
            O4_QUALIFIANT_MONTANT_ORDRE = strLigne04.Substring(220, 1).Trim.Replace(";", "")
            ' Covers indices 225 to 238, and the digit count read next sits at 239; an amount
            ' slice of "00000000012345" with a count of "2" is stored as exactly those two
            ' strings, nothing is divided.
            O4_MONTANT_ORDRE = strLigne04.Substring(225, 14).Trim.Replace(";", "")
            O4_NOMBRE_DECIMALES = strLigne04.Substring(239, 1).Trim.Replace(";", "")
            O4_CODE_MOTIF_ECONOMIQUE = strLigne04.Substring(241, 3).Trim.Replace(";", "")
            O4_CODE_PAYS_BDF = strLigne04.Substring(244, 2).Trim.Replace(";", "")
            O4_MODE_REGLEMENT = strLigne04.Substring(246, 1).Trim.Replace(";", "")
            O4_CODE_IMPUTATION_FRAIS = strLigne04.Substring(247, 2).Trim.Replace(";", "")
            O4_TYPE_IDENTIFIANT_COMPTE_DE_FRAIS = strLigne04.Substring(249, 1).Trim.Replace(";", "")
            O4_IDENTIFIANT_COMPTE_DE_FRAIS = strLigne04.Substring(250, 34).Trim.Replace(";", "")
            O4_CODE_DEVISE_COMPTE_DE_FRAIS_BENEFICIAIRE = strLigne04.Substring(284, 3).Trim.Replace(";", "")
            ' A 300-character record 04 fills every field through
            ' O4_CODE_DEVISE_COMPTE_DE_FRAIS_BENEFICIAIRE at 284 to 286 but throws here, since
            ' index 306 lies past the end, leaving the date qualifier, date and transfer currency
            ' empty.
            O4_QUALIFIANT_DATE = strLigne04.Substring(306, 3).Trim.Replace(";", "")
            O4_DATE = strLigne04.Substring(309, 8).Trim.Replace(";", "")
            O4_CODE_DEVISE_TRANSFERT_BENEFICIAIRE = strLigne04.Substring(317, 3).Trim.Replace(";", "")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Permet de récuperer les informations concernant la banque du bénéficiaire (Additional option)
    ''' </summary>
    Private Sub RecupInfo05()
        Try
            ' Records 05 and 06 share one layout: four 35-character text fields from 10 to 149, an
            ' 11-character code at 150 and a 2-character country at 161, so a full line needs 163
            ' characters.
            O5_NOM_BANQUE_BENEFICIAIRE = strLigne05.Substring(10, 35).Trim.Replace(";", "")
            O5_LOCALISATION_AGENCE_BENEFICIAIRE_1 = strLigne05.Substring(45, 35).Trim.Replace(";", "")
            O5_LOCALISATION_AGENCE_BENEFICIAIRE_2 = strLigne05.Substring(80, 35).Trim.Replace(";", "")
            O5_LOCALISATION_AGENCE_BENEFICIAIRE_3 = strLigne05.Substring(115, 35).Trim.Replace(";", "")
            O5_CODE_BIC_BANQUE_BENEFICIAIRE = strLigne05.Substring(150, 11).Trim.Replace(";", "")
            O5_CODE_PAYS_BANQUE_BENEFICIAIRE = strLigne05.Substring(161, 2).Trim.Replace(";", "")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Permet de récuperer les informations de la banque intermédiaire (Additional option)
    ''' </summary>
    Private Sub RecupInfo06()
        ' If strLigne06 is Nothing, this first Substring throws NullReferenceException, the empty
        ' Catch absorbs it, and all six O6 fields stay String.Empty.
        Try
            O6_NOM_BANQUE_INTERMEDIAIRE = strLigne06.Substring(10, 35).Trim.Replace(";", "")
            O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_1 = strLigne06.Substring(45, 35).Trim.Replace(";", "")
            O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_2 = strLigne06.Substring(80, 35).Trim.Replace(";", "")
            O6_LOCALISATION_AGENCE_BANQUE_INTERMEDIAIRE_3 = strLigne06.Substring(115, 35).Trim.Replace(";", "")
            O6_CODE_BIC_BANQUE_INTERMEDIAIRE = strLigne06.Substring(150, 11).Trim.Replace(";", "")
            O6_CODE_PAYS_BANQUE_INTERMEDIAIRE = strLigne06.Substring(161, 2).Trim.Replace(";", "")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Permet de récuperer les informations du motif de réglement
    ''' </summary>
    Private Sub RecupInfo07()
        ' Record 07 runs contiguously from 10 to 291 with no skipped range, so a full line needs
        ' 292 characters; a 187-character line fills fields through O7_TAUX_CHANGE and leaves the
        ' three instruction lines empty.
        Try
            O7_MOTIF_REGLEMENT_1 = strLigne07.Substring(10, 35).Trim.Replace(";", "")
            O7_MOTIF_REGLEMENT_2 = strLigne07.Substring(45, 35).Trim.Replace(";", "")
            O7_MOTIF_REGLEMENT_3 = strLigne07.Substring(80, 35).Trim.Replace(";", "")
            O7_MOTIF_REGLEMENT_4 = strLigne07.Substring(115, 35).Trim.Replace(";", "")
            ' A single-character flag at 150, read between the four 35-character reason lines and
            ' the 16-character contract reference at 151.
            O7_ACHAT_DEVISES_EFFECTUE = strLigne07.Substring(150, 1).Trim.Replace(";", "")
            O7_REFERENCE_CONTRAT_DE_CHANGE = strLigne07.Substring(151, 16).Trim.Replace(";", "")
            O7_DATE_ACHAT_DEVISES = strLigne07.Substring(167, 8).Trim.Replace(";", "")
            ' Twelve characters, 175 to 186, kept as text, so any separator inside the rate is
            ' preserved unchanged and no culture-dependent conversion takes place.
            O7_TAUX_CHANGE = strLigne07.Substring(175, 12).Trim.Replace(";", "")
            O7_INSTRUCTIONS_PARTICULIERES_1 = strLigne07.Substring(187, 35).Trim.Replace(";", "")
            O7_INSTRUCTIONS_PARTICULIERES_2 = strLigne07.Substring(222, 35).Trim.Replace(";", "")
            O7_INSTRUCTIONS_PARTICULIERES_3 = strLigne07.Substring(257, 35).Trim.Replace(";", "")
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
