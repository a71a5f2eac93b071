' Looks up fixed import rules for one field name and returns them through four ByRef parameters:
' whether the field is mandatory, whether its value may be modified, a short type code and a size.
' Everything is driven by a single Select Case on the name, and nothing is read from a database or
' file. Each Case groups the aliases of one field under its different prefixes (DOD_, REDD_, DD_,
' DEST_, BQE_, MANDAT_), so those aliases always get identical rules. For an unknown name an error
' dialog is shown and the four ByRef arguments keep whatever the caller passed in, so callers must
' initialise them before calling.
Imports System.Data.OleDb

Partial Public Module import_SDD

#Region "Fonctions"

#Region "Recup_Info_Champ_SDD"

    ''' <summary>
    ''' Récupère les informations d'un champ
    ''' </summary>
    ''' <param name="strTypeDonnee">Type de donnée : s, dt, mt, mn, cp, bi, i, mail, swithplus</param>
    Private Sub Recup_Info_Champ_SDD(ByVal strNomChamp As String, _
                                     ByRef bChampOblig As Boolean, _
                                     ByRef bDonneeModifiable As Boolean, _
                                     ByRef strTypeDonnee As String, _
                                     ByRef intTailleChamp As Integer)

        ' Matching is on the whole string. A name with surrounding spaces, an extra prefix or a
        ' typo matches no Case and falls through to Case Else.
        Select Case strNomChamp

            '-- Chaine N1
            Case "DOD_AGENCE", "REDD_AGENCE", "DD_AGENCE"
                ' Every matched branch assigns all four ByRef parameters, so a caller's previous
                ' values are never left in place. Keep this when adding a branch, or stale values
                ' will leak through for the new name.
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- N° COMPTE BANCAIRE, IDENTIFIANT INTERNATIONAL (IBAN)
            Case "DOD_IBAN", "REDD_IBAN", "DD_IBAN"
                ' The IBAN aliases are mandatory but not modifiable, with 34 as their size.
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 34

                '-- PAYS
            Case "BQE_CODEPAYS", "DEST_CODEPAYS", "DEST_CODEPAYS_BDF", "DD_BQE_CODEPAYS", "DD_DEST_CODEPAYS_BDF", "DD_CODEPAYS_BDF"
                ' DD_DEST_CODEPAYS is not in this list. It has its own branch below with type code
                ' "cp" instead of "s", though both are sized 2.
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 2

                '-- Chaine N3
            Case "BQE_NOM", "DD_BQE_NOM"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- CODE BIC (Bank Identifier Code)
            Case "BQE_BIC", "DD_BQE_BIC"
                bChampOblig = True
                bDonneeModifiable = False
                ' The BIC is the only entry typed "bi". Its size is 11, while the other bank
                ' fields use "s".
                strTypeDonnee = "bi"
                intTailleChamp = 11

                '-- MONTANT
            Case "DD_MONTANT", "DEST_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mt"
                ' Both amount aliases are mandatory, not modifiable and typed "mt", with a size of
                ' 13.
                intTailleChamp = 13

                '-- CODE
            Case "DEST_CODE"
                bChampOblig = True
                bDonneeModifiable = True
                ' DEST_CODE is the only name mapped to "swithplus". The DOD_CODE/DEST_REPERE
                ' branch just below has the same flags and size but type "s".
                strTypeDonnee = "swithplus"
                intTailleChamp = 70

                '-- Repère unique
            Case "DOD_CODE", "DEST_REPERE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- Repère dans le fichier
            Case "DD_REPERE"
                ' DD_REPERE is optional and not modifiable, unlike DEST_REPERE above, even though
                ' both have size 70.
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- Débiteur ultime
            Case "ULTDBT_RS"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- Bénéficiaire ultime
            Case "DEST_RS", "DD_RS", "ULTCDT_RS"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- DEVISE
            Case "DEST_DEVISE", "DD_DEVISE"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mn"
                ' The currency aliases are typed "mn" with a size of 2, and they are mandatory and
                ' not modifiable.
                intTailleChamp = 2

                '-- releve d'identité bancaire
            Case "DEST_RI", "DD_RI"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 140

                '-- DEST_AUTO
            Case "DEST_AUTO"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                ' CInt("3") converts the literal when the line runs and yields 3.
                intTailleChamp = CInt("3")

                '-- DEST_TYPE_JURIDIQUE
            Case "DEST_TYPE_JURIDIQUE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 50

                '-- DD_MAIL_ENVOYE
            Case "DD_MAIL_ENVOYE", "DD_MIGRATION_EFFECTUEE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 50

                '-- DD_MIGRATION
            Case "DD_MIGRATION"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 50

                '-- Date du 1er avis de prélèvement
            Case "DEST_PREMIER_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                ' Date entries do not share one size. It is 10 here and for the mandate dates, 255
                ' for DEST_FIN_AVP, and 500 for DEST_TOP_DATE and DD_EXECUTION, so any size check
                ' the caller makes depends on the exact name.
                intTailleChamp = 10

                '-- Nombre d'avis de prélèvement restant
            Case "DEST_NB_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 255

                '-- Date du dernier avis de prélèvement
            Case "DEST_FIN_AVP"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                intTailleChamp = 255

                '-- Topicage des champs DERNIER AVIS et DEPART
                '-- Date d’exécution
            Case "DEST_TOP_DATE", "DD_EXECUTION"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                ' DEST_TOP_DATE and DD_EXECUTION share this branch, so changing the rules here
                ' changes both.
                intTailleChamp = 500

                '-- Périodicité de remise
            Case "DEST_PERIODICITE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 255

                '-- AD1 AD2 Adresse 1 et Adresse 2
            Case "DEST_AD1", "DEST_AD2", "DD_AD1", "DD_AD2"
                ' Address lines are optional but modifiable, sized 70, and identical for the DEST_
                ' and DD_ prefixes.
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

                '-- Code pays
            Case "DD_DEST_CODEPAYS"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "cp"
                intTailleChamp = 2

                '-- Mail
            Case "DEST_MAIL", "DD_DEST_MAIL"
                bChampOblig = False
                bDonneeModifiable = False
                ' Both mail aliases use type "mail" with 255 as size.
                strTypeDonnee = "mail"
                intTailleChamp = 255

                '-- Référence à l'ordre
            Case "DD_DEST_REF", "DEST_REF"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 255

                '-- Référence bancaire
            Case "DEST_REF_ID", "DD_REF_ID"
                bChampOblig = False
                ' The bank reference aliases are optional and modifiable, with a size of 35.
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 35

                '-- Référence compte client
            Case "DEST_ECO", "DD_ECO"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                ' The customer account reference aliases are sized 3.
                intTailleChamp = 3

                '-- DateSign du mandat (pour le MAJ)
            Case "DD_MANDAT_DATE_SIGN", "MANDAT_DATE_SIGN", "MANDAT_LAST_DATE_USE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "dt"
                ' The signature date and last-use date share this branch, so both are optional
                ' "dt" fields of size 10.
                intTailleChamp = 10

                '-- type juriduqe du mandat (pour le MAJ)
            Case "DD_DEST_TYPE_JURIDIQUE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 10

                '-- réference du mandat (pour le MAJ)
            Case "DD_MANDAT_REF", "MANDAT_REF"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 35

                '-- Id du mandat (pour le MAJ)
            Case "ID_MANDAT"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                ' ID_MANDAT is typed "i" with size 500, the same size used by DEST_TOP_DATE and
                ' DD_EXECUTION.
                intTailleChamp = 500

                '-- etat du mandat à la creation
            Case "DD_ETAT_MANDAT", "ETAT_MANDAT"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                ' The mandate state aliases are optional but modifiable, with a size of 255.
                intTailleChamp = 255

                '-- ICS à la creation
            Case "MANDAT_ICS"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 255

                '-- Mandat Type à la creation
            Case "MANDAT_TYPE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10

                '-- MANDAT_DEMAT MANDAT_FIRST à la creation
            Case "MANDAT_DEMAT", "MANDAT_FIRST", "MANDAT_TERMINE", "MIGRATION", "MIGRATION_EFFECTUEE"
                ' These five names share one optional, modifiable "s" rule of size 10.
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 10

            ' Any name not listed above lands here, including an empty string.
            Case Else

                ' The message is shown modally through Main.frmImport, and the method then returns
                ' normally without raising an error. The caller gets no signal other than the
                ' dialog, and the ByRef arguments are left unchanged.
                Main.frmImport.XtraMessageBoxModal("Erreur lors de la récupération des informations du champ " & strNomChamp, _
                                              "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Select

    End Sub

#End Region

#End Region

End Module
