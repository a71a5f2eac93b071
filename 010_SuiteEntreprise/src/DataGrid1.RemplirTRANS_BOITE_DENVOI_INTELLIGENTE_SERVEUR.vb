' Fills two grids of the transmission screen from the database, the file system and bpeuro.ini:
' the outbox file list and the server list. The outbox routine first gathers candidate files from
' the path pattern of each retrieval operation and from the outbox folder. It drops .BAK and .SIG
' files and case-insensitive duplicates, filters by the profile's allowed company/account pairs,
' then parses each remaining file into one grid row with its signature, validation, attachment and
' TSS sync state. Both routines wrap row insertion in BeginLoadData/EndLoadData with
' blnGrilleEnCoursDeChargement raised, then show the empty panel or restore focus from
' General.gintIdElementSelectionne and write the focused id back to it. A non-empty outbox load
' then runs automatic conversion and file-splitting dialogs according to licences, global flags
' and ini values, and launches the TSS linker.
Imports SuiteEntreprise.Support
Imports SuiteEntreprise.Formulaires
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.SocieteComptes
Imports System.IO
Imports TurboDLL.Surcharge

Partial Module DataGrid1

#Region "Déclaration des objets"

    '// Grille Boite d'envoi
    '// =====================

    '// Grille Liste des serveurs
    '// =====================

#End Region

#Region "DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE"

    '// =============================================================================================================
    '// Procédure permettant de remplir ou rafraichir la grille avec l'ensemble des fichiers disponibles
    '// en s'aidant de la base de données pour boucler sur l'ensemble des dossiers et sous dossiers de la boite
    '// =============================================================================================================
    Public Sub DatagridRemplirRafraichirDatagridTRANS_BOITE_DENVOI_INTELLIGENTE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim strCheminComplet As String

        ' Counts the rows actually added to the grid: it becomes each row's ID_LIGNE and the
        ' number shown in the status bar, and it is not advanced for files rejected by the profile
        ' filter.
        Dim intCpt As Integer = 0
        Dim intIndiceGrille As Integer
        Dim blnTrouve As Boolean = False
        Dim intIndiceLigne As Integer = 0
        Dim LigneEnCours As DataRow = Nothing
        Dim dt As DataTable = Nothing
        ' The files found, in the case of their path (a file system may tell case), each once
        ' whatever its case.
        Dim fichiersOk As New List(Of String)
        Dim stIban As String

        ' bpeuro.ini in the application folder; it is read here for whether to scan operation
        ' paths and whether to show full paths in the NOM_FILE column.
        Dim GestFichierIniDossiers As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))


        '********************************
        '*** CHARGEMENT FICHIERS ETEBAC
        '********************************
        If GestFichierIniDossiers.LireINI("TRANSMISSION", "AfficherOperations", "1") = 1 Then
            '**** Requete retournant toutes les opérations
            Dim requete As String = "SELECT * FROM (((OPERATION LEFT JOIN OPE_ETEBAC ON OPE_ETEBAC.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_EBICS ON OPE_EBICS.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_FTP ON OPE_FTP.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR=SERVEUR.ID_SERVEUR ORDER BY NOM_OPERATION;"

            ' Returns every operation with its ETEBAC, EBICS, FTP and server details; only
            ' SENS_TRANSFERT and NOM_FICHIER are used below, NOM_FICHIER holding a folder plus a
            ' file pattern.
            dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            Dim newDr As DataRow
            ' An extra row of direction "A" whose pattern is the outbox folder plus "*.*", so the
            ' outbox is scanned by the same loop as the retrieval operations.
            newDr = dt.NewRow
            newDr("SENS_TRANSFERT") = "A"
            newDr("NOM_FICHIER") = TurboDLL.General.gstrCheminRemises + "\*.*"
            dt.Rows.Add(newDr)
            Dim LigneEnCoursOperation As DataRow
            If dt IsNot Nothing Then
                For Each LigneEnCoursOperation In dt.Rows
                    '*** Si opération de récupération fichiers ****
                    If DirectCast(LigneEnCoursOperation("SENS_TRANSFERT"), String) = "A" Then
                        ' An operation's folder is only read when both the folder and the pattern
                        ' pass the read-permission checks; otherwise it is skipped without notice.
                        If General.isLectureRepertoireAuthorisee(IO.Path.GetDirectoryName(CStr(LigneEnCoursOperation("NOM_FICHIER")))) AndAlso General.isLectureFichierAuthorisee(CStr(LigneEnCoursOperation("NOM_FICHIER"))) Then

                            If Directory.Exists(IO.Path.GetDirectoryName(CStr(LigneEnCoursOperation("NOM_FICHIER")))) Then
                                ' The stored value is split into folder and pattern: for
                                ' "<outbox>\*.*", GetDirectoryName gives the outbox folder and
                                ' GetFileName gives "*.*", which GetFiles uses as its search
                                ' pattern.
                                If IO.Directory.GetFiles(IO.Path.GetDirectoryName(CStr(LigneEnCoursOperation("NOM_FICHIER"))), IO.Path.GetFileName(CStr(LigneEnCoursOperation("NOM_FICHIER")))).Length > 0 Then
                                    Dim fichiersImportés() As String = IO.Directory.GetFiles(IO.Path.GetDirectoryName(CStr(LigneEnCoursOperation("NOM_FICHIER"))), IO.Path.GetFileName(CStr(LigneEnCoursOperation("NOM_FICHIER"))))
                                    Dim fichier As String
                                    For Each fichier In fichiersImportés
                                        '// On ne prend pas les fichiers BAK et SIG
                                        If Not fichiersOk.Contains(fichier, StringComparer.OrdinalIgnoreCase) AndAlso _
                                           UCase(IO.Path.GetExtension(fichier)) <> ".BAK" AndAlso _
                                           UCase(IO.Path.GetExtension(fichier)) <> ".SIG" Then
                                            ' Duplicates are tested with OrdinalIgnoreCase, so a
                                            ' file reached through two operations, or through
                                            ' differently cased paths, is kept once under the
                                            ' first spelling seen.
                                            fichiersOk.Add(fichier)
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If


        ' The outbox is scanned a second time on its own; files already taken from the operations
        ' loop are not added again because of the same case-insensitive test.
        If General.isLectureRepertoireAuthorisee(TurboDLL.General.gstrCheminRemises) Then
            '// Importer tous les fichiers du dossier Boite d'envoi
            For Each fichierEnvoi As String In IO.Directory.GetFiles(TurboDLL.General.gstrCheminRemises, Path.GetFileName("*.*"))
                ' Each file is checked separately, so one unreadable file is skipped while the
                ' others in the folder are still listed.
                If General.isLectureFichierAuthorisee(fichierEnvoi) Then
                    If Not fichiersOk.Contains(fichierEnvoi, StringComparer.OrdinalIgnoreCase) Then
                        '// On ne prend pas les fichiers BAK et SIG
                        If UCase(Path.GetExtension(fichierEnvoi)) <> ".BAK" AndAlso _
                        UCase(IO.Path.GetExtension(fichierEnvoi)) <> ".SIG" Then
                            fichiersOk.Add(fichierEnvoi)
                        End If
                    End If
                End If
            Next
        End If

        strCheminComplet = ""
        stIban = ""

        '*******************************************************************************
        '// Dernière méthode: Boucle ET Import d'un fichier à la fois
        '*******************************************************************************
        If fichiersOk.Count > 0 Then

            ' BeginLoadData suspends notifications, index upkeep and constraints while many rows
            ' are added; EndLoadData below restores them. The flag is raised for exactly the same
            ' span.
            TryCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            '*** Parapheur valideur : affichage
            If Parapheur_fct_Parapheur_Active() Then
                ' The signature column is shown first when the validation parapheur is active and
                ' hidden otherwise; its cell values are only filled under the same condition plus
                ' the Parapheur licence.
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_SIGNE").VisibleIndex = 0
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_SIGNE").Visible = True
            Else
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_SIGNE").Visible = False
            End If

            '*** TSS : affichage
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                ' The TSS validity column takes position 1 only when the TSS licence is present
                ' and the suite is active; each row's FLUX_VALIDE is filled under the same test.
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_VALIDE").VisibleIndex = 1
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_VALIDE").Visible = True
            Else
                gvFrame2TransmissionBoiteEnvoi.Columns("FLUX_VALIDE").Visible = False
            End If

            '*** fin Parapheur
            Dim SocComptesRestriction As New List(Of SOCIETE_COMPTE)
            Dim IsRestrainSocComptes As Boolean = False

            ' Profile restrictions apply only when the decrypted GESTION_DES_PROFILS setting is
            ' exactly "oui" and the current user's profile has RESTREINDRE_SOCIETES_COMPTES set;
            ' its allowed pairs are then copied into SocComptesRestriction.
            If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                Dim unProfils As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))
                IsRestrainSocComptes = unProfils.RESTREINDRE_SOCIETES_COMPTES
                If IsRestrainSocComptes Then
                    For Each itmUnSocCompte As SOCIETE_COMPTE In unProfils.LISTE_SOCIETES_COMPTES
                        SocComptesRestriction.Add(itmUnSocCompte)
                    Next
                End If
            End If

            For Each unFichier As String In fichiersOk
                ' Each file is parsed once here; its content (issuing account, remises, amounts,
                ' hash) and its signature and validation states feed every column of the row.
                Dim objParapheurValideur As ClassParapheurValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(unFichier)
                Dim CategoryPurpose As String = If(TurboDLL.General.IsEmpty(objParapheurValideur.Contenu_Fichier.Category_Purpose, True), "", objParapheurValideur.Contenu_Fichier.Category_Purpose.ToString)

                ' A file passes only when its DOS code and its SOC code belong to the same allowed
                ' profile entry.
                If Not IsRestrainSocComptes OrElse SocComptesRestriction.Exists(Function(sc) CInt(sc.DOS_CODE) = objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Dos_Code AndAlso CInt(sc.SOC_CODE) = objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Soc_Code) Then
                    ' The row comes from the grid's own table so it carries that table's schema;
                    ' it is only added at the end of the block.
                    LigneEnCours = TryCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.NewRow

                    ' ID_LIGNE follows intCpt, so ids stay contiguous among kept files: with three
                    ' files where the second is filtered out, the rows get ids 0 and 1.
                    LigneEnCours("ID_LIGNE") = intCpt
                    LigneEnCours("CODE_PAYS") = objParapheurValideur.Contenu_Fichier.CodesPays
                    LigneEnCours("MONTANT_MAX") = objParapheurValideur.Contenu_Fichier.MontantMax

                    '*** Parapheur
                    If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso Parapheur_fct_Parapheur_Active() Then
                        If Not objParapheurValideur.FluxSigne Then
                            ' FLUX_SIGNE is 1 when the validator reports the flow as not signed
                            ' and 0 when it is signed.
                            LigneEnCours("FLUX_SIGNE") = 1
                        Else
                            LigneEnCours("FLUX_SIGNE") = 0
                        End If
                    End If

                    If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                        '*** TSS: affichage
                        LigneEnCours("FLUX_VALIDE") = CInt(objParapheurValideur.FluxValide)
                    End If

                    '*** DSP2
                    If objParapheurValideur.FluxValideWithPieceJointe = EtatValidationFlux.VALIDE_AVEC_PJ_SIGNE_AVEC_ERREUR OrElse _
                       objParapheurValideur.FluxValideWithPieceJointe = EtatValidationFlux.VALIDE_NON_SIGNE_AVEC_PJ OrElse _
                       objParapheurValideur.FluxValideWithPieceJointe = EtatValidationFlux.VALIDE_SIGNE_AVEC_PJ OrElse _
                       objParapheurValideur.FluxValideWithPieceJointe = EtatValidationFlux.VALIDE_SIGNE_AVEC_PJ_AVEC_ERREUR Then
                        ' Only these four states mark a file as carrying an attachment; every
                        ' other state, including unsigned-without-attachment, gives 0.
                        LigneEnCours("PIECE_JOINTE") = 1
                    Else
                        LigneEnCours("PIECE_JOINTE") = 0
                    End If

                    ' With AfficherCheminComplet at its default of "0", the visible name is only
                    ' the file name; CHEMIN_COMPLET always keeps the full path, which is what
                    ' identifies the file.
                    If CDbl(GestFichierIniDossiers.LireINI("TRANSMISSION", "AfficherCheminComplet", "0")) = 1 Then
                        LigneEnCours("NOM_FICHIER") = unFichier
                    Else
                        LigneEnCours("NOM_FICHIER") = System.IO.Path.GetFileName(unFichier)
                    End If
                    LigneEnCours("CHEMIN_COMPLET") = unFichier
                    LigneEnCours("TYPE_OPERATION") = objParapheurValideur.Contenu_Fichier.Type_Fichier_Complet

                    ' Values that are Nothing or one character or shorter after trimming are shown
                    ' as they are. Otherwise a value starting with a letter is formatted as
                    ' IBAN/BBAN, and one starting with a digit is formatted as a RIB.
                    LigneEnCours("RIB") = If(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1, objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte, If(Char.IsLetter(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte(0)), General.GeneralFormaterIbanBban(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, ""), General.GeneralFormaterRIB(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte)))
                    stIban = objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Numero_Compte
                    ' When the bank label is blank after ReplaceTiret, the row shows the issuer's
                    ' BIC code instead.
                    Dim BanqueNomEset As String = TurboDLL.General.ReplaceTiret(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)
                    If BanqueNomEset.Trim = "" Then
                        BanqueNomEset = objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Code_Bic
                    End If
                    LigneEnCours("BANQUE") = BanqueNomEset
                    LigneEnCours("SOCIETE") = TurboDLL.General.ReplaceTiret(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
                    LigneEnCours("DATE_ANALYSE") = objParapheurValideur.Contenu_Fichier.Date_Analyse
                    ' Files without any remise get Date.MinValue; otherwise the execution date of
                    ' the first remise is shown.
                    LigneEnCours("DATE_REMISE") = If(objParapheurValideur.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, objParapheurValideur.Contenu_Fichier.RemiseCollection(0).DateExecution)

                    LigneEnCours("MONTANT_TOTAL") = objParapheurValideur.Contenu_Fichier.Montant_Global.Value
                    LigneEnCours("LIBELLE") = TurboDLL.General.ReplaceTiret(objParapheurValideur.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)
                    LigneEnCours("COMMENTAIRE") = objParapheurValideur.Contenu_Fichier.Commentaire


                    ' The TSS sync record is looked up by the file's validated hash; single quotes
                    ' are doubled so the hash stays inside the SQL literal.
                    Dim objSyncDrGridBoiteEnvoi As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT DATE_ACTION, DATE_DERNIER_ENVOI FROM SYNC_FILE_TSS " & _
                                                                          "WHERE HASH_B64 = '" & Replace(objParapheurValideur.Contenu_Fichier.Hash_Fichier_Valide, "'", "''") & "'", _
                                                                          TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD, Nothing, True, -1, Nothing, Nothing)

                    ' With no sync record, SYNCHRO is left unset for this row.
                    If objSyncDrGridBoiteEnvoi IsNot Nothing Then
                        ' A null DATE_DERNIER_ENVOI means the file was never sent through TSS. If
                        ' its state is unsigned-without-attachment or unknown, the last action
                        ' date is shown, or an empty text when there is none; every other state
                        ' shows "En cours". Once sent, the last send date and time are shown.
                        If objSyncDrGridBoiteEnvoi("DATE_DERNIER_ENVOI") Is DBNull.Value Then
                            '*** Cela veut dire que le fichier n'a pas encore été envoyé via TSS
                            If objParapheurValideur.FluxValide = EtatValidationFlux.VALIDE_NON_SIGNE_SANS_PIECE_JOINTE OrElse _
                                    objParapheurValideur.FluxValide = EtatValidationFlux.INCONNU Then
                                If objSyncDrGridBoiteEnvoi("DATE_ACTION") IsNot DBNull.Value Then
                                    LigneEnCours("SYNCHRO") = DirectCast(objSyncDrGridBoiteEnvoi("DATE_ACTION"), Date).ToShortDateString & " " & DirectCast(objSyncDrGridBoiteEnvoi("DATE_ACTION"), Date).ToShortTimeString
                                Else
                                    LigneEnCours("SYNCHRO") = ""
                                End If
                            Else
                                LigneEnCours("SYNCHRO") = "En cours"
                            End If
                        Else
                            LigneEnCours("SYNCHRO") = DirectCast(objSyncDrGridBoiteEnvoi("DATE_DERNIER_ENVOI"), Date).ToShortDateString & " " & DirectCast(objSyncDrGridBoiteEnvoi("DATE_DERNIER_ENVOI"), Date).ToShortTimeString
                        End If
                    End If

                    ' The row joins the grid only after every column is set; intCpt is advanced
                    ' only here, so rejected files leave no gap in the ids.
                    TryCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Add(LigneEnCours)
                    intCpt += 1
                End If
            Next

            ' Ends the bulk load started above and lowers the loading flag.
            TryCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        ' An empty grid shows the "no element" panel, resets the shared selection to -1, still
        ' launches the TSS linker, and leaves early. This skips the selection, status count,
        ' detail refresh, conversion and splitting steps below.
        If TryCast(gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2TransmissionBoiteEnvoi, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            TurboDLL.TSS.LancementTSS_Linker(Nothing)

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2TransmissionBoiteEnvoi, "Aucun élément sélectionné.", True)
        End If

        '//************************************************************************
        '// On vérifie s'il y a une ligne à sélectionner sur la grille
        '// Mise à jour du FocusedRowHandle avec l'Id_Element s'il existe
        '//************************************************************************
        If General.gintIdElementSelectionne = -1 Then
            ' With no remembered selection, focus goes to the first visible row.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2TransmissionBoiteEnvoi)
        Else
            If blnTrouve Then
                ' GetRowHandle turns the table index into a grid handle so focus and selection
                ' land on the same row.
                gvFrame2TransmissionBoiteEnvoi.FocusedRowHandle = gvFrame2TransmissionBoiteEnvoi.GetRowHandle(intIndiceGrille)
                gvFrame2TransmissionBoiteEnvoi.SelectRow(gvFrame2TransmissionBoiteEnvoi.GetRowHandle(intIndiceGrille))
            End If
        End If

        ' The focused row's ID_LIGNE is written back to the shared selection, so later code and
        ' the next refresh see the row now focused.
        General.gintIdElementSelectionne = CInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("ID_LIGNE"))

        ' The message choice tests DataTableGrid, the module-level table filled by
        ' DatagridRemplirRafraichirDatagridTRANS_SERVEUR; the count shown is intCpt from this
        ' pass.
        Dim strMessage20340 As String

        '// StatusBarChangerTexte
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
            '// "fichier(s) en attente d'être remis. "
            strMessage20340 = intCpt & " " & TurboDLL.General.Traduire("fichier(s) en attente d'être remis. ")
        Else
            '// "Aucun fichier en attente."
            strMessage20340 = TurboDLL.General.Traduire("Aucun fichier en attente.")
        End If

        StatusBar.StatusBarChangerTexte(strMessage20340, Brushes.Black, Nothing, False, False)

        '// Si le panel est afficher on le raffraichit en cochant checkboxMultiVue
        Details.DetailMAJDetail()

        '// Si on utilise la fonction Convertir automatiquement au moment de la transmission
        '// Ou que la licence SEPA, pour faire la conversion dès le chargement
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert OrElse General.gblnCorrectionBicIbanAutomatique OrElse _
           ((TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT OrElse TurboDLL.AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD) AndAlso _
            (General.gblnConversionAutomatique160 OrElse General.gblnConversionAutomatique320 OrElse General.gblnConversionAutomatiqueAVP)) Then

            '*** Conversion automatique
            If Not General.gblnConversionEffectuee Then
                ' Conversion runs when a SEPA licence or automatic BIC/IBAN correction is on, or
                ' when a converter licence is present together with one of the automatic
                ' conversion flags. It is skipped once while gblnConversionEffectuee is set.
                Convertisseur.ConvertirToutFichierBoiteEnvoi()
            End If
        End If

        ' The flag is cleared after every non-empty refresh, so a set flag suppresses conversion
        ' for exactly one refresh.
        General.gblnConversionEffectuee = False

        '// Si la gestion automatique permettant de couper les fichiers au-delà d'un certains nombre de remises est configurée dans Bpeuro.ini
        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "GENERAL", "NBRemiseDecoupeFichier", "0")) > 0 Then
            '// On effectue la vérification pour couper les fichiers qui comportent trop de remises
            If Not General.gblnDecoupeEffectuee Then
                ' When NBRemiseDecoupeFichier is above 0 and splitting has not been flagged as
                ' done, a modal wait form runs the remise-count check; ShowDialog blocks the
                ' refresh until the form closes.
                Dim frmAttenteUtilisateur As New FormAttenteUtilisateur(724, False, False)
                frmAttenteUtilisateur.lblTitreAttente.Text = "Vérification des fichiers à découper"
                frmAttenteUtilisateur.lblDescriptionTache.Text = "Traitement en cours ..."
                frmAttenteUtilisateur.ShowDialog()
            End If
        End If

        '// Si la gestion automatique permettant de couper les fichiers au-delà d'un certains nombre de remises ou d'une taille trop importantes
        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRNbMaxMissives", "0")) > 0 OrElse CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRTailleMaxFichier", "0")) > 0 Then
            '// On effectue la vérification pour couper les fichiers qui comportent trop de remises ou d'une taille trop importante
            If Not General.gblnDecoupeSMREffectuee Then
                ' The SMR check runs when either the maximum number of missives or the maximum
                ' file size in the SMR section is above 0, unless gblnDecoupeSMREffectuee is set;
                ' it is also shown modally.
                Dim frmAttenteUtilisateur As New FormAttenteUtilisateur(726, False, False)
                frmAttenteUtilisateur.lblTitreAttente.Text = "Vérification des fichiers à découper"
                frmAttenteUtilisateur.lblDescriptionTache.Text = "Traitement en cours ..."
                frmAttenteUtilisateur.ShowDialog()
            End If
        End If

        '//*********************************************************
        '// On remet à jour le panel de recherche avec les filtres
        '//*********************************************************
        Recherche.RechercheMAJPanelRechercheTRANS_BOITE_ENVOI()
        ' The TSS linker is launched with Nothing at the end of a non-empty load, as it is on the
        ' empty path above.
        TurboDLL.TSS.LancementTSS_Linker(Nothing)

    End Sub

#End Region

#Region "DatagridRemplirRafraichirDatagridTRANS_SERVEUR"

    ''' <summary>
    ''' Fills the server grid from a caller-supplied query, or by default from the servers
    ''' left-joined with their ETEBAC, EBICS and FTP settings, ordered by name. The row whose
    ''' ID_SERVEUR matches the shared selection is kept focused.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridTRANS_SERVEUR(Optional ByVal strRequeteSQL As String = Nothing)

        Dim intIndiceGrille As Integer
        Dim blnTrouve As Boolean


        intIndiceGrille = 0
        blnTrouve = False


        '********************************
        '*** CHARGEMENT 
        '********************************

        '// Seulement si une requete a été passée en paramétre on ne remet pas le ID_SERVEUR et le ID_OPERATION dans la grille
        If strRequeteSQL <> Nothing Then
            ' VB compares a string with Nothing as an empty string, so both Nothing and "" use the
            ' default query. A supplied query must return the four columns copied below.
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            '**** Requete retournant toutes les opérations
            strRequeteSQL = "SELECT * FROM ((SERVEUR left join SERV_ETEBAC on " & _
                                           " SERV_ETEBAC.ID_SERVEUR=SERVEUR.ID_SERVEUR) left join SERV_EBICS on " & _
                                           " SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR) left join SERV_FTP on" & _
                                           " SERV_FTP.ID_SERVEUR=SERVEUR.ID_SERVEUR ORDER BY NOM_SERVEUR;"
            ' DataTableGrid is module-level, so the result stays available after this call and is
            ' also read by the outbox routine's status message.
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        '********************************
        '*** AFFICHAGE 
        '********************************
        If Not DataTableGrid Is Nothing Then
            '// Charge la base de données
            TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.BeginLoadData()
            ' Rows are appended inside BeginLoadData/EndLoadData with the loading flag raised, as
            ' in the outbox grid.
            blnGrilleEnCoursDeChargement = True

            For Each LigneEnCours As DataRow In DataTableGrid.Rows
                Dim drDataGridNouvelleLigne As DataRow = TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.NewRow
                ' The join returns ID_SERVEUR from several tables, so the value is read by its
                ' table-qualified name.
                drDataGridNouvelleLigne("ID_SERVEUR") = LigneEnCours("SERVEUR.ID_SERVEUR")
                drDataGridNouvelleLigne("NOM_SERVEUR") = LigneEnCours("NOM_SERVEUR")
                drDataGridNouvelleLigne("CODE_BANQUE") = LigneEnCours("CODE_BANQUE")
                drDataGridNouvelleLigne("TYPE_SERVEUR") = LigneEnCours("TYPE_SERVEUR")

                TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.Rows.Add(drDataGridNouvelleLigne)
                '-----------------
                '// TRAITEMENT POUR METTRE EN SURBRILLANCE LA LIGNE SI EST PARAMETREE
                If CInt(drDataGridNouvelleLigne("ID_SERVEUR")) = General.gintIdElementSelectionne Then
                    ' The index is recorded after the row is added. If several rows matched, the
                    ' last one would win.
                    intIndiceGrille = TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.Rows.IndexOf(drDataGridNouvelleLigne)
                    blnTrouve = True
                End If
            Next

            TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' With no servers, the empty panel is shown, the selection is reset to -1 and the routine
        ' leaves before the status count and detail refresh.
        If TryCast(gcFrame2TransmissionServeurs.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2TransmissionServeurs, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2TransmissionServeurs, "Aucun élément sélectionné.", True)
        End If

        '//************************************************************************
        '// On vérifie s'il y a une ligne à sélectionner sur la grille
        '// Mise à jour du FocusedRowHandle avec l'Id_Element s'il existe
        '//************************************************************************
        If General.gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2TransmissionServeurs)
        Else
            If blnTrouve Then
                ' Focus is restored only when the remembered server was found; otherwise the grid
                ' keeps its current focus.
                gvFrame2TransmissionServeurs.FocusedRowHandle = gvFrame2TransmissionServeurs.GetRowHandle(intIndiceGrille)
                gvFrame2TransmissionServeurs.SelectRow(gvFrame2TransmissionServeurs.GetRowHandle(intIndiceGrille))
            End If
        End If

        ' The focused server's id becomes the shared selection used by the next refresh and by the
        ' detail panel.
        General.gintIdElementSelectionne = CInt(gvFrame2TransmissionServeurs.GetFocusedRowCellValue("ID_SERVEUR"))

        ' The count shown is the number of rows returned by the query, which equals the rows added
        ' here.
        Dim strMessage20231 As String

        '// StatusBarChangerTexte
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
            '// "serveur(s) paramétré(s)."
            strMessage20231 = DataTableGrid.Rows.Count & " " & TurboDLL.General.Traduire("serveur(s) paramétré(s).")
        Else
            '// "Aucun serveur paramétré."
            strMessage20231 = TurboDLL.General.Traduire("Aucun serveur paramétré.")
        End If
        '// StatusBarChangerTexte
        StatusBar.StatusBarChangerTexte(strMessage20231, Brushes.Black, Nothing, False, False)

        '// On réaffiche juste eventuellement le panel du bas pour mettre à jour les infos
        Details.DetailMAJDetail()

    End Sub

#End Region

End Module
