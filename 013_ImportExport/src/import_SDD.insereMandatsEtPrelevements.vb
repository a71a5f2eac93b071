' Imports SEPA direct debit mandates and debits from the parsed import records
' (gListeEnregistrements), reading each record's columns by header name and writing a per-record
' outcome to Main.gRapport at the same index. insereMandats resolves each record's recipient and
' its domiciliation (by IBAN) in the in-memory tables. It then either creates the mandate or, for
' a known mandate, refreshes its signature date and, under automatic lifecycle management,
' advances its state once. Every query is queued with AddRequeteTransaction and committed at the
' end for the B2C or B2B module. inserePrelevements, skipped for recipient-only imports, builds
' one DEBIT_DIRECT insert per valid record and runs them together over gConnexionBase. It reads
' mandate state from the in-memory mandate table that insereMandats fills and updates, and it
' skips records that insereMandats marked incorrect, so insereMandats is run first.
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees

Public Module import_SDD

#Region " Champs "

    ''' <summary>
    ''' OleDb connection handed to Fonctions_gestion_bdd.ExecuterTransaction when inserePrelevements
    ''' runs its batch of debit inserts.
    ''' </summary>
    Public gConnexionBase As OleDbConnection

#End Region
    ''' <summary>
    ''' Creates or updates mandates for every correct record, mirrors each change into the in-memory
    ''' mandate table so later records in the same import see it, and commits all queued queries in
    ''' one transaction for the selected SEPA module before adding the creation count to the
    ''' summary.
    ''' </summary>
    Sub insereMandats()

        ' on récupère la liste des mandats déjà insérés
        Dim lstIdMandatsConnus As List(Of String) = getListeChampFromTable("MANDAT_REF", "MANDAT", "")

        ' on récupère la liste des destinataires déjà insérés
        Dim dicDest As Dictionary(Of String, String) = getDictionaryFromTable("ID_DEST", "DEST_CODE", "DESTINATAIRE", False)

        ' liste des mandats à insérer
        Dim lstMandat As New List(Of clsMandat)

        ' Récupération des noms des champs 
        Dim I_MANDAT_REF As String = "MANDAT_REF"
        ' Header names used with Array.IndexOf to find each value's position in the record. If a
        ' name is absent from the header array, IndexOf returns -1, indexing tabEnreg throws, and
        ' the record's Catch marks it incorrect.
        Dim I_MANDAT_TYPE As String = "MANDAT_TYPE"
        Dim I_MANDAT_DATE_SIGN As String = "MANDAT_DATE_SIGN"
        Dim I_MANDAT_DEMAT As String = "MANDAT_DEMAT"
        Dim I_MANDAT_FIRST As String = "MANDAT_FIRST"
        Dim I_MANDAT_LAST_DATE_USE As String = "MANDAT_LAST_DATE_USE"
        Dim I_MANDAT_TERMINE As String = "MANDAT_TERMINE"
        Dim I_ETAT_MANDAT As String = "ETAT_MANDAT"
        Dim I_MIGRATION As String = "MIGRATION"
        Dim I_MIGRATION_EFFECTUEE As String = "MIGRATION_EFFECTUEE"
        Dim I_MANDAT_ICS As String = "MANDAT_ICS"

        Dim tabChamps As String()
        Dim strChampIban As String
        Dim strModuleSEPA As String = String.Empty
        Dim strNomTableSDD_MANDAT As String = String.Empty
        Dim strNomTableSDD_DOMICILIATION_DESTINATAIRE As String = String.Empty
        ' The two debit-import modules use the remittance header array, whose IBAN column is
        ' DD_IBAN. Every other module uses the standard header array with DOD_IBAN.
        Select Case Main.gstrModuleImp
            Case "Prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Business"
                tabChamps = Main.gstrChampsFichierRem
                strChampIban = "DD_IBAN"
            Case Else
                tabChamps = Main.gstrChampsFichier
                strChampIban = "DOD_IBAN"
        End Select
        ' Chooses the commit module and the B2C or B2B memory tables. For a module name matching
        ' neither case, all three names stay empty.
        Select Case Main.gstrModuleImp
            Case "Destinataires de prélèvements SEPA Business to Client", "Prélèvements SEPA Business to Client"
                strModuleSEPA = ModuleSEPADebitDirect.BDD
                strNomTableSDD_MANDAT = ListeBDDMemoire.SDD_MANDAT
                strNomTableSDD_DOMICILIATION_DESTINATAIRE = ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE
            Case "Destinataires de Prélèvements SEPA Business to Business", "Prélèvements SEPA Business to Business"
                strModuleSEPA = ModuleSEPADebitDirectB2B.BDD
                strNomTableSDD_MANDAT = ListeBDDMemoire.SDD_B2B_MANDAT
                strNomTableSDD_DOMICILIATION_DESTINATAIRE = ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE
        End Select

        ' on purge la base de données mémoire pour s'assurer de charger l'ensemble des prélèvements déjà existants
        BaseDeDonnees.PurgeBddMemoire(strNomTableSDD_MANDAT)

        ' Starts at -1 and is incremented first thing in each iteration, before any Continue For.
        ' It therefore always equals the record's index in gListeEnregistrements and in
        ' Main.gRapport, whether the record is processed or skipped.
        Dim iDossier As Integer = -1
        ' Récupération des valeurs saisis par l'util
        For Each tabEnreg As String() In gListeEnregistrements

            Try

                iDossier += 1

                ' Records already flagged incorrect by earlier checks are not imported.
                If Not Main.gRapport(iDossier).isCorrect Then Continue For

                ' association des champs
                Dim clsMandat As New clsMandat

                ' Each property takes the raw text at its header's position. Conversion to dates
                ' and booleans happens later in the CLSRequeteInsert add methods.
                clsMandat.ETAT_MANDAT = tabEnreg(Array.IndexOf(tabChamps, I_ETAT_MANDAT))
                clsMandat.MANDAT_DATE_SIGN = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_DATE_SIGN))
                clsMandat.MANDAT_DEMAT = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_DEMAT))
                clsMandat.MANDAT_FIRST = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_FIRST))
                clsMandat.MANDAT_LAST_DATE_USE = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_LAST_DATE_USE))
                clsMandat.MANDAT_TERMINE = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_TERMINE))
                clsMandat.ETAT_MANDAT = tabEnreg(Array.IndexOf(tabChamps, I_ETAT_MANDAT))
                clsMandat.MIGRATION = tabEnreg(Array.IndexOf(tabChamps, I_MIGRATION))
                clsMandat.MIGRATION_EFFECTUEE = tabEnreg(Array.IndexOf(tabChamps, I_MIGRATION_EFFECTUEE))
                clsMandat.MANDAT_ICS = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_ICS))
                clsMandat.MANDAT_REF = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_REF))
                clsMandat.MANDAT_TYPE = tabEnreg(Array.IndexOf(tabChamps, I_MANDAT_TYPE))

                ' recherche de l'id du destinataire
                Dim intIdDest As String = String.Empty
                ' The recipient is looked up by DEST_CODE in the B2B or B2C memory recipient
                ' table, chosen by blnIsB2B. A missing row leaves intIdDest empty.
                Dim strNumeroUnique As String = tabEnreg(Array.IndexOf(tabChamps, "DEST_CODE"))
                Dim rowViewDest As DataRowView
                rowViewDest = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {strNumeroUnique}, {"DEST_CODE"}, If(blnIsB2B, ListeBDDMemoire.SDD_B2B_DESTINATAIRE, ListeBDDMemoire.SDD_DESTINATAIRE))

                If rowViewDest IsNot Nothing Then intIdDest = rowViewDest("ID_DEST")

                ' An unknown recipient code marks the record incorrect and moves to the next
                ' record.
                If General.IsEmpty(intIdDest, True) Then
                    Main.gRapport(iDossier).ajouterMessage("le destinataire de code '" + strNumeroUnique + "' est introuvable")
                    Main.gRapport(iDossier).isCorrect = False
                    Continue For
                End If

                ' recherche de l'id de la domiciliation à partir de l'IBAN du fichier d'import                
                Dim rowViewDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {intIdDest, tabEnreg(Array.IndexOf(tabChamps, strChampIban))}, {"ID_DEST", "DOD_IBAN"}, strNomTableSDD_DOMICILIATION_DESTINATAIRE)
                ' The domiciliation must match both the recipient ID and the record's IBAN. A
                ' matching row whose DOD_CODE is empty is reported exactly like a missing row.
                If rowViewDomiciliation IsNot Nothing Then
                    ' la domiciliation associée au destinataire de l'import a été trouvée, pas d'erreur et on continue le traitement
                    If General.IsEmpty(rowViewDomiciliation("DOD_CODE"), True) Then
                        Main.gRapport(iDossier).ajouterMessage("Erreur lors de l'ajout du mandat " & clsMandat.MANDAT_REF & " : la domiciliation n'a pas été trouvée pour ce destinataire")
                        Main.gRapport(iDossier).isCorrect = False
                        Continue For
                    Else
                        clsMandat.DOD_CODE = rowViewDomiciliation("DOD_CODE")
                    End If
                Else
                    ' domiciliation non trouvée, erreur et on passe à l'enregistrement suivant
                    Main.gRapport(iDossier).ajouterMessage("Erreur lors de l'ajout du mandat " & clsMandat.MANDAT_REF & " : la domiciliation n'a pas été trouvée pour ce destinataire")
                    Main.gRapport(iDossier).isCorrect = False
                    Continue For
                End If

                ' A mandate is identified by the pair of reference and ICS. The same reference
                ' under a different ICS counts as a new mandate.
                Dim rowViewMandat As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {clsMandat.MANDAT_REF, clsMandat.MANDAT_ICS}, {"MANDAT_REF", "MANDAT_ICS"}, strNomTableSDD_MANDAT)
                If rowViewMandat Is Nothing Then

                    ' Création de la requete de création d'un mandat s'il n'existe pas encore
                    ' A partir de la version 2.2, on ajoute des mandats en masse depuis l'import de destinataires : s'il s'agit d'un des mandats en cours de création
                    ' (et que le passage à l'état d'utilisation auto est actif), alors on passe le mandat à l'état "première utilisation" même si l'état indiqué dans le fichier est un autre
                    If _blnGestionAutoCycleVieMandat AndAlso clsMandat.ETAT_MANDAT <> "OOFF" Then
                        ' With automatic lifecycle management, every new mandate except a one-off
                        ' (OOFF) starts at first use. For example, a file state of RCUR is stored
                        ' as FRST with MANDAT_FIRST True, while OOFF is kept as given.
                        clsMandat.MANDAT_FIRST = "True"
                        clsMandat.ETAT_MANDAT = "FRST"
                    End If
                    ' The reference is written both as MANDAT_REF and as REFERENCE_FIXE, each with
                    ' the same limit of 35 passed to add.
                    Dim requete1 As New CLSRequeteInsert("MANDAT")
                    With requete1
                        .add("SOC_CODE", Main.gstrNumSocImp)
                        .addDate("DATE_CREATION", clsMandat.DATE_CREATION)
                        .add("DOD_CODE", clsMandat.DOD_CODE)
                        .add("ETAT_MANDAT", clsMandat.ETAT_MANDAT)

                        .addDate("MANDAT_DATE_SIGN", clsMandat.MANDAT_DATE_SIGN)
                        .addBoolean("MANDAT_DEMAT", clsMandat.MANDAT_DEMAT)
                        .addBoolean("MANDAT_FIRST", clsMandat.MANDAT_FIRST)

                        .add("MANDAT_ICS", clsMandat.MANDAT_ICS)
                        .addDate("MANDAT_LAST_DATE_USE", clsMandat.MANDAT_LAST_DATE_USE)
                        .add("MANDAT_REF", clsMandat.MANDAT_REF, 35)
                        .add("REFERENCE_FIXE", clsMandat.MANDAT_REF, 35)

                        .addBoolean("MANDAT_TERMINE", clsMandat.MANDAT_TERMINE)

                        ' Only "ponctuel", in any letter case, gives "Ponctuel". Any other text,
                        ' including an empty one, is stored as "Récurrent".
                        If clsMandat.MANDAT_TYPE.ToLower = "ponctuel" Then
                            .add("MANDAT_TYPE", "Ponctuel")
                        Else
                            .add("MANDAT_TYPE", "Récurrent")
                        End If
                        .addBoolean("MIGRATION", clsMandat.MIGRATION)
                        .addBoolean("MIGRATION_EFFECTUEE", clsMandat.MIGRATION_EFFECTUEE)
                    End With

                    ' mise à jour BDD mémoire 
                    If Not BaseDeDonnees.AddRequeteTransaction(requete1.ToRequeteString, strNomTableSDD_MANDAT) Then
                        ' When queuing the insert fails, the record is marked incorrect and
                        ' nothing is mirrored in memory or added to the history.
                        Main.gRapport(iDossier).ajouterMessage("Erreur lors de l'ajout du mandat " & clsMandat.MANDAT_REF)
                        Main.gRapport(iDossier).isCorrect = False
                    Else
                        ' Counted when the insert is queued successfully, before CommitTransaction
                        ' runs.
                        _intNbMandatCrees += 1
                        Main.gRapport(iDossier).ajouterMessage("Ajout du mandat " & clsMandat.MANDAT_REF)
                        ' Takes the ID of the row last inserted in the mandate table. That ID keys
                        ' both the memory mirror and the HISTO_MANDAT row below.
                        Dim intIdDernierMandat As Integer = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(strNomTableSDD_MANDAT)
                        ' Mirrors the new mandate into the memory table so that a later record
                        ' with the same reference and ICS takes the existing-mandate branch
                        ' instead of inserting it again. If the mirror fails, that memory table is
                        ' purged.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_MANDAT", "DOD_CODE", "MANDAT_REF", "MANDAT_ICS", "ETAT_MANDAT"}, {intIdDernierMandat, clsMandat.DOD_CODE, clsMandat.MANDAT_REF, clsMandat.MANDAT_ICS, clsMandat.ETAT_MANDAT}, strNomTableSDD_MANDAT) Then
                            BaseDeDonnees.PurgeBddMemoire(strNomTableSDD_MANDAT)
                        End If
                        lstMandat.Add(clsMandat)
                        lstIdMandatsConnus.Add(clsMandat.MANDAT_REF)
                        ' A FRST state gets a readable label followed by its code. Any other state
                        ' is shown by its code alone.
                        Dim strLibelleEtat As String = String.Empty
                        If clsMandat.ETAT_MANDAT = "FRST" Then
                            strLibelleEtat = "Ajout du mandat à l'état 'Première utilisation du mandat' (" & clsMandat.ETAT_MANDAT & ")"
                        Else
                            strLibelleEtat = "Ajout du mandat à l'état " & clsMandat.ETAT_MANDAT
                        End If
                        ' on échappe les apostrophes si le libellé en contient
                        strLibelleEtat = strLibelleEtat.Replace("'", "''")
                        ' The profile and label are concatenated into SQL text literals, so their
                        ' apostrophes are doubled first. The history row is queued in the same
                        ' transaction as the mandate, with CONVERSION fixed at 2.
                        Dim strRequeteSql = String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',2)", intIdDernierMandat, Replace(Main.gstrProfil, "'", "''"), strLibelleEtat)
                        BaseDeDonnees.AddRequeteTransaction(strRequeteSql, strNomTableSDD_MANDAT)
                    End If

                Else

                    ' Si le mandat trouvé est rattaché à une autre domiciliation que celle du fichier à importer, on ne traite pas l'enregistrement
                    If Not General.IsEmpty(rowViewMandat("DOD_CODE"), True) Then
                        ' A known mandate stored with a non-empty DOD_CODE different from the
                        ' record's domiciliation is rejected. When the stored DOD_CODE is empty,
                        ' this check is skipped and the record goes on.
                        If clsMandat.DOD_CODE <> rowViewMandat("DOD_CODE") Then
                            Main.gRapport(iDossier).ajouterMessage("Le mandat existe déjà mais il est rattaché à une autre domiciliation")
                            Main.gRapport(iDossier).isCorrect = False
                            Continue For
                        End If
                    End If

                    ' The existing mandate's database ID, used by every update below.
                    Dim intIdMandatBDD As Integer = rowViewMandat("ID_MANDAT")

                    ' le mandat est associé au bon destinataire, on met à jour le statut si besoin (cf plus bas)
                    Main.gRapport(iDossier).ajouterMessage("Mandat " & clsMandat.MANDAT_REF & " déjà inséré")

                    ' La date de signature du mandat est mise à jour (on la force même, le client renseigne cette info, 
                    ' l'importer évite qu'il aie à effectuer une seconde manipulation de saisie).
                    Try
                        ' Runs whenever the file gives a signature date. A value CDate cannot
                        ' parse throws into the inner Catch, which only adds a message and leaves
                        ' the record correct.
                        If Not String.IsNullOrEmpty(clsMandat.MANDAT_DATE_SIGN) AndAlso Not IsDBNull(clsMandat.MANDAT_DATE_SIGN) Then
                            Main.gRapport(iDossier).ajouterMessage("Date de signature du mandat modifiée à " & clsMandat.MANDAT_DATE_SIGN)
                            ' on met à jour la date de de signature seulement
                            Dim strRequeteUpdateMandat As String = "UPDATE MANDAT SET MANDAT_DATE_SIGN = " & General.FormaterDate(CDate(clsMandat.MANDAT_DATE_SIGN)) & " WHERE ID_MANDAT = " & intIdMandatBDD
                            If Not BaseDeDonnees.AddRequeteTransaction(strRequeteUpdateMandat, strNomTableSDD_MANDAT) Then
                                Main.gRapport(iDossier).ajouterMessage("Erreur lors de la mise à jour de la date de signature du mandat")
                            End If
                        End If
                    Catch ex As Exception
                        Main.gRapport(iDossier).ajouterMessage("Erreur lors de la mise à jour de la date de signature du mandat : " + ex.Message)
                    End Try

                    ' ne lancer cette partie que si on n'a pas encore traité le mandat (on amende 1 fois max si le mandat a déja été traité)
                    If _blnGestionAutoCycleVieMandat AndAlso Not _lstMandatsAmendes.Contains(intIdMandatBDD) Then
                        _lstMandatsAmendes.Add(intIdMandatBDD)
                        Dim strEtatActuelMandat As String = rowViewMandat("ETAT_MANDAT")
                        Dim blnMandatTermine As Boolean = rowViewMandat("MANDAT_TERMINE")
                        Dim strRequeteUpdateEtatMandat As String = String.Empty
                        Dim strLibellePasageEtat As String = String.Empty
                        Dim strReference As String = clsMandat.MANDAT_REF

                        ' FRST moves to RCUR. FNAL that is not yet terminated gets MANDAT_TERMINE
                        ' True and keeps its state. Any other state builds no query, so nothing
                        ' below runs for it.
                        Select Case CStr(rowViewMandat("ETAT_MANDAT"))

                            ' Cas de mandat à l'état 'Première utilisation du mandat'
                            ' => passage à l'état 'Mandat en cours d'utilisation'
                            Case "FRST"
                                ' The ID is a number read from the database row, so it is
                                ' concatenated directly into the query.
                                strRequeteUpdateEtatMandat = "UPDATE MANDAT SET ETAT_MANDAT = 'RCUR' WHERE ID_MANDAT = " & intIdMandatBDD
                                ' passage à l'état suivant d'utilisation
                                strLibellePasageEtat = "Passage à l'état 'Mandat en cours d'utilisation' (RCUR)."

                                ' Cas où le dernier prél a été effectué
                                ' => finalisation du mandat
                            Case "FNAL"
                                ' A FNAL mandate that is already terminated is left unchanged.
                                If Not blnMandatTermine Then
                                    ' mandat obsolète, pas de dernier prélèvement
                                    strRequeteUpdateEtatMandat = "UPDATE MANDAT SET MANDAT_TERMINE = True WHERE ID_MANDAT = " & intIdMandatBDD
                                    strLibellePasageEtat = "Finalisation du mandat, celui-ci est désormais obsolète."
                                End If

                        End Select

                        ' on lance les requetes de passage à l'état suivant, seulement s'il n'y a pas eu d'erreurs
                        ' de traitement lors de l'import
                        If strRequeteUpdateEtatMandat <> String.Empty Then
                            ' A failed state update only adds a message. Neither the memory table
                            ' nor the history is touched.
                            If Not BaseDeDonnees.AddRequeteTransaction(strRequeteUpdateEtatMandat, strNomTableSDD_MANDAT) Then
                                Main.gRapport(iDossier).ajouterMessage("Erreur lors de la mise à jour de l'état du mandat")
                            Else
                                ' Mise à jour bdd mémoire sur l'état du mandat
                                If Not BaseDeDonnees.UpdateDonneesMemoire(New String() {intIdMandatBDD}, {"ID_MANDAT"}, {"ETAT_MANDAT"}, New Object() {If(strEtatActuelMandat = "FRST", "RCUR", strEtatActuelMandat)}, strNomTableSDD_MANDAT) Then
                                    BaseDeDonnees.PurgeBddMemoire(strNomTableSDD_MANDAT)
                                End If
                                Main.gRapport(iDossier).ajouterMessage(strLibellePasageEtat)
                                ' On insère dans la table d'HISTO_MANDAT pour ajout dans historique
                                ' on échappe les apostrophes si le libellé en contient
                                strLibellePasageEtat = strLibellePasageEtat.Replace("'", "''")
                                ' Same escaping and CONVERSION value as the creation history,
                                ' keyed on the existing mandate's ID.
                                Dim strRequeteSql2 = String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',2)", intIdMandatBDD, Replace(Main.gstrProfil, "'", "''"), strLibellePasageEtat)
                                BaseDeDonnees.AddRequeteTransaction(strRequeteSql2, strNomTableSDD_MANDAT)

                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
                ' Any unexpected error logs the record index and marks the record incorrect.
                ' Queries already queued for this record are not withdrawn by this handler.
                General.wLog("Erreur lors de l'ajout d'un mandat sur l'enregistrement " & iDossier & ": " & ex.Message & ex.StackTrace)
                Main.gRapport(iDossier).isCorrect = False
            End Try

        Next

        ' Ajout des mandats en bdd externe
        Dim lstRequetes As New List(Of String)
        ' Builds, for each mandate created above, the same insert text with ToRequeteString(True)
        ' and collects it in lstRequetes.
        For Each clsMandat As clsMandat In lstMandat
            Dim requete As New CLSRequeteInsert("MANDAT")
            With requete
                .add("SOC_CODE", Main.gstrNumSocImp)
                .addDate("DATE_CREATION", clsMandat.DATE_CREATION)
                .add("DOD_CODE", clsMandat.DOD_CODE)
                .add("ETAT_MANDAT", clsMandat.ETAT_MANDAT)

                .addDate("MANDAT_DATE_SIGN", clsMandat.MANDAT_DATE_SIGN)
                .addBoolean("MANDAT_DEMAT", clsMandat.MANDAT_DEMAT)
                .addBoolean("MANDAT_FIRST", clsMandat.MANDAT_FIRST)

                .add("MANDAT_ICS", clsMandat.MANDAT_ICS)
                .addDate("MANDAT_LAST_DATE_USE", clsMandat.MANDAT_LAST_DATE_USE)
                .add("MANDAT_REF", clsMandat.MANDAT_REF, 35)
                .add("REFERENCE_FIXE", clsMandat.MANDAT_REF, 35)

                .addBoolean("MANDAT_TERMINE", clsMandat.MANDAT_TERMINE)

                If clsMandat.MANDAT_TYPE.ToLower = "ponctuel" Then
                    .add("MANDAT_TYPE", "Ponctuel")
                Else
                    .add("MANDAT_TYPE", "Récurrent")
                End If
                .addBoolean("MIGRATION", clsMandat.MIGRATION)
                .addBoolean("MIGRATION_EFFECTUEE", clsMandat.MIGRATION_EFFECTUEE)
            End With
            lstRequetes.Add(requete.ToRequeteString(True))
        Next

        ' Commits, for the module chosen at the top, everything queued since the purge: mandate
        ' inserts, signature dates, state changes and history rows.
        BaseDeDonnees.CommitTransaction(strModuleSEPA)

        ' Adds the creation count to the import summary.
        Dim recap As New clsRecapRapport
        With recap
            .cle = "Nombre de mandats créés"
            .valeur = _intNbMandatCrees
        End With
        gRecapitulatif.Add(recap)

    End Sub


    ' Insérer les données prélèvements
    Sub inserePrelevements(ByRef FormAttenteImport As FormAttenteUtilisateur)

        ' Recipient-only imports create no debits, so the whole body, including the summary line,
        ' is skipped for them.
        If Main.gstrModuleImp <> "Destinataires de Prélèvements SEPA Business to Business" AndAlso _
        Main.gstrModuleImp <> "Destinataires de prélèvements SEPA Business to Client" Then

            ' Table names come from blnIsB2B here rather than from the module name, as they do in
            ' insereMandats.
            Dim strNomTableSDD_MANDAT As String = If(blnIsB2B, ListeBDDMemoire.SDD_B2B_MANDAT, ListeBDDMemoire.SDD_MANDAT)

            ' liste des requêtes à effectuer
            Dim lstRequetes As New List(Of String)

            Dim strNomTableSDD_DOMICILIATION_DESTINATAIRE As String = If(blnIsB2B, ListeBDDMemoire.SDD_B2B_DOMICILIATION_DESTINATAIRE, ListeBDDMemoire.SDD_DOMICILIATION_DESTINATAIRE)


            ' on récupère la liste des destinataires déjà insérés
            Dim dicDest As Dictionary(Of String, String) = getDictionaryFromTable("ID_DEST", "DEST_CODE", "DESTINATAIRE", False)

            ' on récupère la liste des banques déjà insérés
            Dim dicBanques As Dictionary(Of String, String) = getDictionaryFromTable("ID_BANQUE", "BQE_BIC", "BANQUE", False)

            ' on récupère la liste des destinataires déjà insérés
            Dim dicDestinataires As Dictionary(Of String, String) = getDictionaryFromTable("ID_DEST", "DEST_CODE", "DESTINATAIRE", False)

            ' Starts at 0 and is incremented by hand on every exit path, including each Continue
            ' For and the Catch, to stay aligned with Main.gRapport. Any new early exit must
            ' increment it too.
            Dim iDossier As Integer = 0

            For Each tabEnreg As String() In gListeEnregistrements

                ' Progress is reported with the record's index before it is processed.
                General.evoluerProgression(iDossier, gListeEnregistrements.Count, FormAttenteImport)

                Try

                    If Not Main.gRapport(iDossier).isCorrect Then
                        iDossier += 1
                        Continue For
                    End If

                    Dim strIdDom As String = String.Empty

                    ' Indexing the dictionary with an unknown DEST_CODE throws
                    ' KeyNotFoundException. The Catch below then marks the record incorrect.
                    Dim intIdDest As String = dicDest(tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DEST_CODE")))

                    ' recherche de l'id de la domiciliation à partir de l'IBAN du fichier d'import
                    Dim rowViewDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {intIdDest, tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_IBAN"))}, {"ID_DEST", "DOD_IBAN"}, strNomTableSDD_DOMICILIATION_DESTINATAIRE)
                    ' The domiciliation code found from recipient and IBAN is written to DOD_CODE
                    ' on the debit.
                    If rowViewDomiciliation IsNot Nothing Then
                        strIdDom = rowViewDomiciliation("DOD_CODE")
                    Else
                        Main.gRapport(iDossier).ajouterMessage("Erreur lors de l'ajout du prélèvement : la domiciliation n'a pas été trouvée pour ce destinataire")
                        Main.gRapport(iDossier).isCorrect = False
                        iDossier += 1
                        Continue For
                    End If

                    ' Contrôles champs obligatoires
                    If General.IsEmpty(General.TransformeCStr(tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_REF_ID")).Trim, False, True), True) Then
                        Main.gRapport(iDossier).ajouterMessage("Erreur lors de l'ajout du prélèvement : la référence est manquante (champ DD_REF_ID)")
                        Main.gRapport(iDossier).isCorrect = False
                        iDossier += 1
                        Continue For
                    End If

                    ' on ne crée pas les prélèvements dont le montant est à 0
                    Dim strMontantPrelevement As String = tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_MONTANT")).Trim
                    ' Only an empty amount or the exact text "0" is skipped, and such a record
                    ' stays correct. "0,00", for example, is not equal to "0" and is inserted.
                    If String.IsNullOrEmpty(strMontantPrelevement) OrElse strMontantPrelevement = "0" Then
                        Main.gRapport(iDossier).ajouterMessage("Le montant renseigné est à 0, pas d'insertion du prélèvement")
                        iDossier += 1
                        Continue For
                    End If

                    ' One DEBIT_DIRECT insert per record. Text fields are trimmed and passed with
                    ' their length limits, and the currency is always EUR.
                    Dim requete1 As New CLSRequeteInsert("DEBIT_DIRECT")
                    With requete1
                        .addInteger("SOC_CODE", Main.gstrNumSocImp)
                        .addInteger("DOD_CODE", strIdDom)
                        .add("DEST_CODE", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DEST_CODE")).Trim, 70)
                        ' The recipient ID comes from the DESTINATAIRE table by DEST_CODE, and the
                        ' bank ID from the BANQUE table by BIC. An unknown code or BIC throws and
                        ' is caught below.
                        .addInteger("ID_DEST", dicDestinataires(tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DEST_CODE"))))

                        ' Mise à jour des champs
                        .add("DD_RS", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_RS")).Trim, 70)
                        .add("DD_AD1", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_AD1")).Trim, 70)
                        .add("DD_AD2", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_AD2")).Trim, 70)
                        .add("DD_IBAN", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_IBAN")).Trim, 34)
                        .add("DD_AGENCE", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_AGENCE")).Trim, 70)
                        .add("ID_BANQUE", dicBanques(tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_BQE_BIC"))))
                        .add("DD_BQE_NOM", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_BQE_NOM")).Trim, 70)
                        .add("DD_BQE_CODEPAYS", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_BQE_CODEPAYS")).Trim, 2)
                        .add("DD_BQE_BIC", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_BQE_BIC")).Trim, 11)
                        .addMail("DD_DEST_MAIL", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_MAIL")).Trim)

                        .add("DD_DEST_REF", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_REF")).Trim, 255)
                        .addMontant("DD_MONTANT", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_MONTANT")).Trim)
                        .add("DD_DEVISE", "EUR")
                        ' The execution date is added only when the file gives one.
                        If tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_EXECUTION")).Trim <> "" Then
                            .addDate("DD_EXECUTION", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_EXECUTION")).Trim)
                        End If

                        .add("DD_RI", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_RI")).Trim, 140)
                        ' The reference goes in with a limit of 35 and False as the extra argument
                        ' of add.
                        .add("DD_REF_ID", If(tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_REF_ID")) = "", "' '", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_REF_ID"))).Trim, 35, False)
                        .add("DD_CODEPAYS_BDF", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_CODEPAYS_BDF")).Trim, 2)
                        .add("DD_DEST_CODEPAYS", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_CODEPAYS")).Trim, 2)

                        Dim strEtatMandat As String
                        ' With automatic lifecycle management, the state comes from the memory
                        ' mandate row matching domiciliation and reference, which insereMandats
                        ' created or advanced (for example, FRST after creation, RCUR after
                        ' advancing). The file's ETAT_MANDAT is used when no row matches or when
                        ' management is off.
                        If _blnGestionAutoCycleVieMandat = True Then
                            strEtatMandat = General.TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(strNomTableSDD_MANDAT, "ETAT_MANDAT", New String() {strIdDom, tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "MANDAT_REF")).Trim}, {"DOD_CODE", "MANDAT_REF"}), False, True)
                            ' ligne ajoutée si aucune entrée dans la table mandat
                            If General.IsEmpty(strEtatMandat, True) Then strEtatMandat = tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "ETAT_MANDAT")).Trim
                            .add("DD_ETAT_MANDAT", strEtatMandat)
                        Else
                            .add("DD_ETAT_MANDAT", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "ETAT_MANDAT")).Trim)
                        End If


                        .add("DD_MANDAT_REF", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "MANDAT_REF")).Trim, 35)
                        .addDate("DD_MANDAT_DATE_SIGN", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "MANDAT_DATE_SIGN")))
                        .add("DD_DEST_TYPE_JURIDIQUE", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "DD_DEST_TYPE_JURIDIQUE")).Trim)

                        .addBoolean("DD_MIGRATION", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "MIGRATION")).Trim)
                        .addBoolean("DD_MIGRATION_EFFECTUEE", tabEnreg(Array.IndexOf(Main.gstrChampsFichierRem, "MIGRATION_EFFECTUEE")).Trim)


                        ' The query is only collected here. All inserts run together after the
                        ' loop.
                        lstRequetes.Add(.ToRequeteString(True))

                    End With

                    Main.gRapport(iDossier).ajouterMessage("Ajout du prélèvement pour ce destinataire")

                    iDossier += 1

                Catch ex As Exception
                    General.wLog("Erreur lors de l'ajout d'un prélèvement SDD sur l'enregistrement " & iDossier & ": " & ex.Message & ex.StackTrace)
                    Main.gRapport(iDossier).isCorrect = False
                    iDossier += 1
                End Try


            Next

            ' All collected inserts run in one call over gConnexionBase, and the count it returns
            ' becomes the summary value.
            Dim nbreInserts As Integer = Fonctions_gestion_bdd.ExecuterTransaction(lstRequetes.ToArray, gConnexionBase)

            Dim recap As New clsRecapRapport
            With recap
                .cle = "Nombre de prélèvements ajoutés"
                .valeur = nbreInserts
            End With
            gRecapitulatif.Add(recap)

        End If

    End Sub

End Module
