' Validates and saves a user profile when the add/edit dialog closes with OK, and cancels the
' close whenever a check fails so the user can correct the form. It first rebuilds the list of
' locked company/account pairs from the selected grid rows and checks that the default company is
' among them. It then checks the name, directories and database path, and fills a new or existing
' PROFILS entry in the shared XML configuration with encrypted rights, paths, authorizations and
' SQL Server settings. After writing the file, it inserts or updates the profile row in the
' company database and logs the action. If the edited profile is the session's own, the live
' rights, paths, connections and menus are refreshed.
Partial Public Class FormAjoutModifProfils
    Inherits DevExpress.XtraEditors.XtraForm

    ' objets et variables utilisés pour la backup de données

    Private Sub FormAjoutModifProfils_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        Dim ProfilSocieteDefaut As Boolean
        Dim strDroitsAdministrateur As String = ""
        Dim strDroitsManagerRisque As String = ""
        Dim strInterdireGestionClients As String = ""

        ' Cette variable boolean nous permet de vérifié que le profil sauvegardé à bien un accès à une société
        ProfilSocieteDefaut = False

        ' Trimming before any test means a name made only of spaces counts as empty in the checks
        ' below, and the name used for lookup and storage carries no surrounding blanks.
        txtNomUtilisateur.Text = txtNomUtilisateur.Text.Trim()


        ' Any other DialogResult, such as Cancel or the close box, skips all validation and
        ' saving, so the form closes without touching the configuration.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            ' verrouillage sociétés
            If chkVerrouSociete.Checked = True Then
                With gvProfilListeSocCompte
                    If .RowCount > 0 Then
                        If chkVerrouSociete.Checked = True Then
                            If .GetSelectedRows.Length > 0 Then
                                Dim objInsertSOCIETE_COMPTE As TurboDLL.GestionFichierXML.SOCIETE_COMPTE
                                ' The locked list is replaced only on this path: lock box checked,
                                ' grid not empty and at least one row selected. In every other
                                ' case the field keeps its current contents, and those are what
                                ' get stored in LISTE_SOCIETES_COMPTES further down.
                                objListeSocietesComptesVerrouilles = New TurboDLL.GestionFichierXML.LISTE_SOCIETES_COMPTES
                                For J = 0 To .GetSelectedRows.Length - 1
                                    ' Selected rows whose DOS_CODE or SOC_CODE is -1 are skipped,
                                    ' so they are never stored and never count as the default
                                    ' company.
                                    If DirectCast(.GetDataRow(.GetSelectedRows(J))("DOS_CODE"), Integer) = -1 OrElse DirectCast(.GetDataRow(.GetSelectedRows(J))("SOC_CODE"), Integer) = -1 Then
                                        Continue For
                                    Else
                                        'On insert les données dans le fichier xml
                                        objInsertSOCIETE_COMPTE = New TurboDLL.GestionFichierXML.SOCIETE_COMPTE
                                        ' Both codes are stored as strings. For example, a row
                                        ' with SOC_CODE 12 and DOS_CODE 3 becomes the pair
                                        ' "12"/"3".
                                        objInsertSOCIETE_COMPTE.SOC_CODE = CType(.GetDataRow(.GetSelectedRows(J))("SOC_CODE"), String)
                                        objInsertSOCIETE_COMPTE.DOS_CODE = CType(.GetDataRow(.GetSelectedRows(J))("DOS_CODE"), String)
                                        objListeSocietesComptesVerrouilles.Add(objInsertSOCIETE_COMPTE)
                                        If chkVerrouSociete.Checked = True Then
                                            If DirectCast(cboSocDefaut.SelectedValue, Integer) > 0 Then
                                                ' The combo value is compared with the string code
                                                ' converted to Double, so "12" matches a default
                                                ' company of 12. A combo value of 0 or below never
                                                ' sets the flag because of the test above.
                                                If DirectCast(cboSocDefaut.SelectedValue, Integer) = CDbl(objInsertSOCIETE_COMPTE.SOC_CODE) Then
                                                    ProfilSocieteDefaut = True
                                                End If
                                            End If
                                        End If

                                    End If
                                Next
                            End If
                        End If
                    End If
                End With
            End If


            ' With locking on and a real default company chosen (value above 0), that company must
            ' be among the kept rows. Otherwise alert 8147 is shown, the grid gets focus and the
            ' close is cancelled. A default of 0 or -1 skips this rule.
            If chkVerrouSociete.Checked = True Then
                If DirectCast(cboSocDefaut.SelectedValue, Integer) > 0 Then
                    If ProfilSocieteDefaut = False Then
                        Alerte1.AlerteAfficherMessage(8147, "", "", "")
                        gvProfilListeSocCompte.Focus()
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

            ' Locking on with no selected rows is refused with alert 8148. Because the previous
            ' check runs first, a form with a default company set and nothing selected shows 8147
            ' instead.
            If chkVerrouSociete.Checked = True Then
                If gvProfilListeSocCompte.SelectedRowsCount = 0 Then
                    Alerte1.AlerteAfficherMessage(8148, "", "", "")
                    gvProfilListeSocCompte.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
            End If


            ' 1) Tester si les champs critiques sont bien disponibles
            If txtNomUtilisateur.Text <> "" And UCase(txtNomUtilisateur.Text) <> "_DEFAULT_" _
            And System.IO.Directory.Exists(txtFichiersBancaires.Text) _
            And System.IO.Directory.Exists(txtRemisesEnAttente.Text) _
            And TurboDLL.BaseDeDonnees.TestPresenceBaseDeDonnees(txtBasesDeDonnees.Text, False, False) Then

                ' The risk manager right requires a password. With both present, saving continues.
                ' With the right but an empty password, control jumps to the acces label, which
                ' reports the problem and cancels. Because the test above joins its checks with
                ' And rather than AndAlso, all of them, including the database presence test, run
                ' even when the name is empty.
                If chxDroitsManagerRisque.Checked AndAlso txtMDP.Text <> "" Then

                ElseIf chxDroitsManagerRisque.Checked Then
                    GoTo acces
                End If


                Dim objXMLProfils As TurboDLL.GestionFichierXML.PROFILS

                ' 2) regarder si c'est un nouvel utilisateur
                Dim blnInsert As Boolean
                ' RecupIndexProfils returns -1 for an unknown name, which selects insertion of a
                ' fresh PROFILS object.
                If TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(txtNomUtilisateur.Text) = -1 Then
                    blnInsert = True
                    objXMLProfils = New TurboDLL.GestionFichierXML.PROFILS
                Else
                    blnInsert = False
                    ' For an existing name, the object taken from the collection is edited in
                    ' place, so every assignment below changes the shared configuration directly.
                    ' The index lookup is repeated here to fetch it.
                    objXMLProfils = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(txtNomUtilisateur.Text))
                End If

                objXMLProfils.NOM = txtNomUtilisateur.Text
                ' The password is stored only in its Crypter form; an empty password is also
                ' passed through Crypter.
                objXMLProfils.PASSWORD = TurboDLL.General.Crypter(txtMDP.Text)

                ' DROITS ADMINISTRATEUR
                If chxDroitsAdministrateur.Checked Then
                    ' Rights are stored as the encrypted text "oui" or "non" rather than as
                    ' Booleans, and the same convention is used for the flags that follow.
                    strDroitsAdministrateur = TurboDLL.General.Crypter("oui")
                Else
                    strDroitsAdministrateur = TurboDLL.General.Crypter("non")
                End If

                If chxDroitsManagerRisque.Checked Then
                    strDroitsManagerRisque = TurboDLL.General.Crypter("oui")
                Else
                    strDroitsManagerRisque = TurboDLL.General.Crypter("non")
                End If

                objXMLProfils.DROITS_ADMINISTRATEUR = strDroitsAdministrateur
                objXMLProfils.DROITS_MANAGER_RISQUE = strDroitsManagerRisque


                ' IIf evaluates both Crypter calls on every pass and keeps one result. This field
                ' receives the "oui" form when the activation check box is checked.
                objXMLProfils.INTERDIRE_GESTION_CLIENT = IIf(chxActiverAccesGestionClients.Checked = True, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                objXMLProfils.INTERDIRE_HISTORIQUE = IIf(ceInterdireVisuHistorique.Checked = True, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                objXMLProfils.INTERDIRE_JOURNAL_ACTION = IIf(CheckEditInterdireVisuJournalAction.Checked = True, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                objXMLProfils.INTERDIRE_JOURNAL_TELETRANSMISSION = IIf(CheckEditInterdireVisuJournalTransmission.Checked = True, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))

                objXMLProfils.INTERDIRE_VISU_VIREMENTS_SALAIRE = IIf(CheckEditInterdireVisuVirementsSalaire.Checked = True, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))



                objXMLProfils.CHEMINDONNEES = txtBasesDeDonnees.Text
                objXMLProfils.CHEMINAFB = txtFichiersBancaires.Text
                objXMLProfils.CHEMINREMISES = txtRemisesEnAttente.Text

                ' When the combo has no selection, SOCIETE_DEFAUT keeps its previous value.
                ' Otherwise values under 1 are stored as "-1": for example, 0 gives "-1" and 7
                ' gives "7".
                If Not IsNothing(cboSocDefaut.SelectedValue) Then objXMLProfils.SOCIETE_DEFAUT = IIf(DirectCast(cboSocDefaut.SelectedValue, Integer) < 1, "-1", CStr(cboSocDefaut.SelectedValue))

                ' On peut maintenant affecte RESTREINDRE_SOCIETES_COMPTES L'état de la case à cocher nommée chkVerrouSociete
                objXMLProfils.RESTREINDRE_SOCIETES_COMPTES = chkVerrouSociete.Checked

                'ENREGISTREMENT DES CHAMPS SCHÉMAS DES SOCIETES VERROUILLEES POUR CE PROFIL
                objXMLProfils.LISTE_SOCIETES_COMPTES = objListeSocietesComptesVerrouilles

                ' 3) affecter les autorisations au profil
                Dim Autorisation As New TurboDLL.GestionFichierXML.AUTORISATIONS
                ' A new AUTORISATIONS object is built on every save, so each module flag is
                ' rewritten from its check box rather than merged with the old values.
                Autorisation.ACCES_PORT = IIf(chxPortefeuille.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_VIR = IIf(chxVirements.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_VIREUR = IIf(chxVirEur.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_PREL = IIf(chxPrelevements.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_REL = IIf(chxReleve.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_TRANS = IIf(chxTransmission.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_SOC = IIf(chxSociete.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_VIRINT = IIf(chxVirInt.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_OPESWIFT = IIf(chxOperationSWIFT.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))

                ' autorisations SEPA
                Autorisation.ACCES_SCT = IIf(chxEuroVirementsSEPA.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_SDD = IIf(chxEuroPrelevementsSEPA.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_SDD_B2B = IIf(chxEuroPrelevementsSEPAB2b.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))
                Autorisation.ACCES_SMR = IIf(chxSEPAmailRUBIS.Checked, TurboDLL.General.Crypter("oui"), TurboDLL.General.Crypter("non"))

                ' placement
                Autorisation.ACCES_PLACEMENT = TurboDLL.General.BooleanToCodeCrypte(chxPlacementExcedent.Checked)
                ' These last flags go through BooleanToCodeCrypte instead of the explicit IIf and
                ' Crypter pattern used above.
                Autorisation.ACCES_RAPPROCHEMENT = TurboDLL.General.BooleanToCodeCrypte(chxRapprochement.Checked)
                Autorisation.ACCES_VIR_EQUI = TurboDLL.General.BooleanToCodeCrypte(chxVirEqui.Checked)

                ' 4) insérer les autorisations dans le profil
                If blnInsert Then
                    '############################################################################################
                    ' MODULE DEMANDE 8195
                    '############################################################################################
                    If TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Count = 1 AndAlso TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(0).NOM = "_DEFAULT_" Then
                        ' When the only existing profile is _DEFAULT_, the session's current
                        ' profile name is set to the new profile's name. The comparison that
                        ' decides whether the live rights are refreshed uses this global.
                        TurboDLL.General.gstrNomUtilisateurProfilEnCours = objXMLProfils.NOM
                    End If
                    '############################################################################################
                    ' fin module demande 8195
                    '############################################################################################
                    objXMLProfils.AUTORISATIONSCollection.Add(Autorisation)
                    ' Only new profiles are appended to the collection; an edited profile is
                    ' already the collection's own object.
                    TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Add(objXMLProfils)
                Else
                    ' For an edit, the first authorization entry is replaced, so an existing
                    ' profile is expected to hold at least one entry.
                    objXMLProfils.AUTORISATIONSCollection(0) = Autorisation
                End If


                ' SQL Server Paramétrage partie 2
                Dim bddserveurdejalance As Boolean = False
                Try

                    ' An empty connection string clears both SQL Server fields to Nothing and
                    ' leaves bddserveurdejalance False, so no reconnection follows.
                    Dim SQLServer_ConnectionString As String = SQLServer_txtConnectionstring.Text

                    If Not String.IsNullOrEmpty(SQLServer_ConnectionString) Then

                        ' SqlConnectionStringBuilder throws on a malformed string; the Catch below
                        ' then logs the error, shows it and cancels the close. User ID and
                        ' password are blanked before encryption, so neither is written into the
                        ' profile.
                        Dim connectionStringBuilder As New SqlClient.SqlConnectionStringBuilder(SQLServer_ConnectionString)
                        connectionStringBuilder.UserID = ""
                        connectionStringBuilder.Password = ""
                        SQLServer_ConnectionString = TurboDLL.General.Crypter(connectionStringBuilder.ToString)

                        ' The backup string is normalized the same way, so the comparison ignores
                        ' credentials and sees only changes to the other keys.
                        Dim connectionStringBuilderBackup As New SqlClient.SqlConnectionStringBuilder(SQLServer_ConnectionStringBackup)
                        connectionStringBuilderBackup.UserID = ""
                        connectionStringBuilderBackup.Password = ""
                        Dim SQLServer_ConnectionStringBackupCrypter As String = TurboDLL.General.Crypter(connectionStringBuilderBackup.ToString)

                        ' The comparison is made on the encrypted strings. Any difference marks
                        ' the SQL Server configuration as changed, which later triggers a close
                        ' and reopen of the databases for the current user.
                        If SQLServer_ConnectionString <> SQLServer_ConnectionStringBackupCrypter Then
                            bddserveurdejalance = True
                        End If

                        objXMLProfils.SQL_SERVER_CONNECTION_STRING = SQLServer_ConnectionString
                        Dim liste As New List(Of String)
                        ' The list is built in a fixed order. For example, with only Connexion and
                        ' Releves checked, the joined text is "SE_CONNEXION,SE_RELW" before
                        ' encryption.
                        If SQLServer_chkBddConnexion.Checked Then liste.Add("SE_CONNEXION")
                        If SQLServer_chkBddLog.Checked Then liste.Add("SE_LOGW")
                        If SQLServer_chkBddTSS.Checked Then liste.Add("SE_TSS")
                        If SQLServer_chkBddReleves.Checked Then liste.Add("SE_RELW")
                        Dim SQLServer_ListeBdd As String = TurboDLL.General.Crypter(String.Join(",", liste.ToArray))
                        Dim SQLServer_ListeBddBackupCrypter As String = TurboDLL.General.Crypter(SQLServer_ListeBddBackup)

                        ' A changed database selection also counts as a changed configuration,
                        ' even if the connection string is the same.
                        If SQLServer_ListeBdd <> SQLServer_ListeBddBackupCrypter Then
                            bddserveurdejalance = True
                        End If
                        objXMLProfils.SQL_SERVER_LISTE_BDD = SQLServer_ListeBdd

                    Else
                        objXMLProfils.SQL_SERVER_CONNECTION_STRING = Nothing
                        objXMLProfils.SQL_SERVER_LISTE_BDD = Nothing
                    End If

                Catch ex As Exception
                    ' Any failure in this block is logged and shown, and the close is cancelled
                    ' so the SQL settings can be corrected.
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'enregistrement de la configuration SQL Server dans le config XML : " & ex.Message & ex.StackTrace)
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
                    SQLServer_txtConnectionstring.Focus()
                    e.Cancel = True
                    Exit Sub
                End Try

                Try
                    ' Serialize writes the whole XML configuration. By this point the in-memory
                    ' collection already holds the new or edited profile; a failure is logged,
                    ' alert 89790 is shown and the close is cancelled.
                    TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)
                Catch ex As Exception
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la sérialisation du fichier config xml : " & ex.Message & ex.StackTrace)
                    Alerte1.AlerteAfficherMessage(89790, "", "", "")
                    e.Cancel = True
                    Exit Sub
                End Try


                ' 0) gérer l'enregistrement dans la base de données

                Dim dr As DataRow = Nothing


                ' BddInaccessible is set only when the profile points at another database whose
                ' version number is not 6. In that case no database row is read or written, but
                ' the XML save above still stands.
                Dim BddInaccessible As Boolean = False

                '====================================================================
                'Si le profil est créer sur la même société que celle rattachée au profil
                If objXMLProfils.CHEMINDONNEES.ToUpper = TurboDLL.BaseDeDonnees.gstrCheminDonnees.ToUpper Then
                    'Procédure classique, utiliser la connexion déjà en place
                    dr = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT PROFIL_SE FROM PROFILS_SE WHERE PROFIL_SE = '" & TurboDLL.General.CleanSqlArgument(objXMLProfils.NOM, False) & "'", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), Nothing, True, -1, Nothing, Nothing)
                Else
                    'le profil est associé à une société différente de celle déjà en cours, on teste si l'on peut mettre à jour les infos
                    If TurboDLL.MiseAJourBases.RecupererNumVersion(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), objXMLProfils.CHEMINDONNEES, Nothing) <> 6 Then
                        'la base n'est pas dans la version attendue pour la table PROFILS_SE, on ne touche à rien
                        BddInaccessible = True
                    Else
                        'on est en version 6

                        'la base dispose de la table PROFILS_SE , on test si le profil est déjà référencé
                        dr = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT PROFIL_SE FROM PROFILS_SE WHERE PROFIL_SE = '" & TurboDLL.General.CleanSqlArgument(objXMLProfils.NOM, False) & "'", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), objXMLProfils.CHEMINDONNEES, True, -1, Nothing, Nothing)

                    End If

                End If

                '=========================================================================================

                If Not BddInaccessible Then
                    ' If no row matches the name, the profile is inserted; otherwise it is
                    ' updated. The name goes through CleanSqlArgument before being placed in the
                    ' query text.
                    If dr Is Nothing Then
                        'insertion d'un nouvel profil
                        General.InsererProfilDansBase(objXMLProfils, objXMLProfils.CHEMINDONNEES)
                    Else
                        'profil à mettre à jour
                        General.UpdateBaseWithProfilXML(objXMLProfils, objXMLProfils.CHEMINDONNEES)
                    End If
                End If

                If blnInsert Then
                    ' The log entry records Insertion or Modification according to blnInsert, with
                    ' the wording passed through Traduire.
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Gestion des profils"), TurboDLL.GestionLogs.CodeActionLog.Insertion, TurboDLL.GestionLogs.TypeElementLog.Profils, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Création du profil") & " '" & objXMLProfils.NOM & "'", True, Nothing, Nothing)
                Else
                    TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Gestion des profils"), TurboDLL.GestionLogs.CodeActionLog.Modification, TurboDLL.GestionLogs.TypeElementLog.Profils, "", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Modification du profil") & " '" & objXMLProfils.NOM & "'", True, Nothing, Nothing)
                End If


                ' l'utilisateur en cours est celui validé
                If StrComp(strNomUtilisateurAModifier, TurboDLL.General.gstrNomUtilisateurProfilEnCours, CompareMethod.Text) = 0 Then

                    ' met à jour les droits accèes
                    TurboDLL.AccesModules.AccesModule.Profil.Portefeuille = chxPortefeuille.Checked
                    ' This block runs only when the edited profile's name equals the session's
                    ' profile name, compared without regard to case. The live access flags then
                    ' mirror the check boxes, so the running session follows the saved rights.
                    TurboDLL.AccesModules.AccesModule.Profil.Virement = chxVirements.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.VirementEuropeen = chxVirEur.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.Prelevement = chxPrelevements.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.Releve = chxReleve.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.Transmission = chxTransmission.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.Societe = chxSociete.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.VirementInternational = chxVirInt.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.MT101 = chxOperationSWIFT.Checked

                    ' SEPA
                    TurboDLL.AccesModules.AccesModule.Profil.SEPACreditTransfert = chxEuroVirementsSEPA.Checked
                    TurboDLL.AccesModules.AccesModule.Profil.SEPADebitDirect = chxEuroPrelevementsSEPA.Checked


                    TurboDLL.AccesModules.AccesModule.Profil.SEPADebitDirectB2b = chxEuroPrelevementsSEPAB2b.Checked

                    ' SEPA mail RUBIS
                    TurboDLL.AccesModules.AccesModule.Profil.SEPAmailRUBIS = chxSEPAmailRUBIS.Checked


                    ' met à jour les chemins. 

                    Dim cheminDonneesBackup As String = TurboDLL.BaseDeDonnees.gstrCheminDonnees 'récupération de l'ancienne base de données
                    ' The old data path was saved just above so the check below can tell whether
                    ' the session's database changed.
                    TurboDLL.General.gstrCheminAFB = txtFichiersBancaires.Text
                    TurboDLL.BaseDeDonnees.gstrCheminDonnees = txtBasesDeDonnees.Text
                    TurboDLL.General.gstrCheminRemises = txtRemisesEnAttente.Text
                    ' Si le profil sélectionne il n'y à pas de société défaut
                    If cboSocDefaut.SelectedValue Is Nothing Then
                    Else
                        ' Si c'est bien une société défaut alors récupèré ça valeur
                        gintSocieteParDefaut = IIf(DirectCast(cboSocDefaut.SelectedValue, Integer) = 0, -1, cboSocDefaut.SelectedValue)
                    End If
                    ' Récupèration de la valeur checked de la case chkVerrouSociete
                    gblnRestreindreSociete = chkVerrouSociete.Checked
                    ' This comparison is case-sensitive, unlike the upper-cased one used before
                    ' the database write. A path that differs only in letter case therefore also
                    ' triggers the reopen.
                    If TurboDLL.BaseDeDonnees.gstrCheminDonnees <> cheminDonneesBackup Then
                        ' The order is: release the company connection, close, reopen read-write,
                        ' then release again for the same user id.
                        TurboDLL.BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                        TurboDLL.BaseDeDonnees.FermetureBasesDeDonnees()
                        TurboDLL.BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False)
                        TurboDLL.BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                    End If

                    If bddserveurdejalance Then
                        ' changement de la config 
                        TurboDLL.BaseDeDonnees.FermetureBasesDeDonnees()
                        ' On a SQL Server change, the databases are closed before the SQL Server
                        ' parameters are read again and reopened afterwards. The configuration
                        ' file has already been serialized at this point.
                        TurboDLL.SQLHelper.GetParametresSQLServer(Nothing)
                        TurboDLL.BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False)
                        TurboDLL.BaseDeDonnees.ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                    End If

                    ' The navigation bar and the menu are rebuilt only after the rights, paths and
                    ' connections have been updated.
                    mNavBarControl.NavBarControlMajGroupEtLink()

                    ' 5) mise à jour du Menu
                    MenuMAJMenu()

                End If

            Else

' This label is reached when the field test fails, or by GoTo when the risk manager right has no
' password. The checks run in order, and only the first failing one shows its message and sets
' focus.
acces:
                If txtNomUtilisateur.Text = "" Then
                    Alerte1.AlerteAfficherMessage(8116, "", "", "")
                    txtNomUtilisateur.Focus()
                ElseIf UCase(txtNomUtilisateur.Text) = "_DEFAULT_" Then
                    Alerte1.AlerteAfficherMessage(8152, "", "", "")
                    txtNomUtilisateur.Text = ""
                    txtNomUtilisateur.Focus()
                ElseIf Not TurboDLL.BaseDeDonnees.TestPresenceBaseDeDonnees(txtBasesDeDonnees.Text, True, False) Then
                    txtBasesDeDonnees.Focus()
                ElseIf Not System.IO.Directory.Exists(txtFichiersBancaires.Text) Then
                    Alerte1.AlerteAfficherMessage(8318, "", "", "")
                    txtFichiersBancaires.Focus()
                ElseIf Not System.IO.Directory.Exists(txtRemisesEnAttente.Text) Then
                    Alerte1.AlerteAfficherMessage(8317, "", "", "")
                    txtRemisesEnAttente.Focus()
                ElseIf chxDroitsManagerRisque.Checked AndAlso txtMDP.Text = "" Then
                    Alerte1.AlerteAfficherMessage(8205, "", "", "")
                    txtMDP.Focus()
                End If

                ' The close is cancelled on this path even if none of the conditions above
                ' matched.
                e.Cancel = True
            End If
        End If

    End Sub

End Class
