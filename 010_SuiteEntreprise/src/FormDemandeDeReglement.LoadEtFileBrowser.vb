' Sets up the payment-request form and its attachment browser. On load it fills the lookup combos
' and date limits, then either prepares an edit of an existing request or a blank new one, locks
' payee fields by user profile, shows the form and opens the browser on the last attachment
' folder. The browser keeps the folder being shown in strCurrentPath, the chosen file in
' strSelectedFile and its bytes in btFile. Double-clicking a list entry either enters a folder or
' previews a file, and the preview rejects files larger than TSS.gintTailleMaxPJ_SMR.
' blnChargement is set while the browser loads, and the field-change handler does nothing while it
' is True.
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The whole body is in one Try, so any failure is logged at severity 2 and the form keeps
    ''' whatever setup was done before it. Combo filling comes first because the edit and new
    ''' branches below select values in those combos.
    ''' </summary>
    Private Sub FormCreditTransfert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Remplissage des ComboBox Code destinataire et code pays
            Dim objImageList As New ImageList()
            objImageList.TransparentColor = Color.Transparent
            ' Reads the "images" resource set from the application folder. The new ImageList holds
            ' only what GeneralAjouterImage adds, so index 0 is taken to be the search icon.
            Dim objRessourcesImages As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
            General.GeneralAjouterImage("toolbar_rechercher", objRessourcesImages, objImageList)
            btnListeBanques.ImageList = objImageList
            btnListeBanques.ImageIndex = 0

            Call SEPAmailModule.SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
            Call SEPAmailModule.SMRRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
            Call VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            Call RemplirCombosDeclarationBDF()
            cboEco.SelectedIndex = 0
            cboPaysBDF.SelectedIndex = 0

            Call RemplirComboGroupe()
            ' Both date pickers refuse today or earlier. Execution defaults to tomorrow and
            ' expiration to 15 days out, so with today as day D the defaults are D+1 and D+15.
            dtpDateExecution.Properties.MinValue = Today.AddDays(1)
            dtpDateExpiration.Properties.MinValue = Today.AddDays(1)
            dtpDateExecution.DateTime = Today.AddDays(1)
            dtpDateExpiration.DateTime = Today.AddDays(15)

            cboFiltre.Visible = False

            txtQXBANQX.Text = "QX"

            ' The combo-event flag stays False through the mode-specific setup and is set back to
            ' True only after SauvegarderDonnees has run.
            blnActiverEventCboSelectChanged = False
            Dim strSqlSelectUE As String = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true;"
            Dim objTableUE As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlSelectUE, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            ' Each EU country code is appended with a leading space to whatever strListePaysUE
            ' already holds. Rows FR then DE starting from empty give " FR DE".
            For Each objLigneUE As DataRow In objTableUE.Rows
                strListePaysUE = strListePaysUE & " " & objLigneUE("FOR_CODE").ToString
            Next

            ' intIdVir -1 means a new request. Any other value opens the form on an existing one.
            If intIdVir <> -1 Then 'Si on est en modification
                Me.Text = TurboDLL.General.Traduire("Modification d'une demande de règlement")
                Dim intHeight As Integer = pnlGroupe.Size.Height
                cbosCodeDest.Visible = False
                txtCodeDest.TabStop = False
                'Masquer le panel du haut pour afficher le 2éme en bas
                btnEnrEtNouveau.Visible = False
                pnlBoutonsNouveau.Visible = False
                pnlBoutonsModifier.Visible = True
                ' The group panel is disabled so the group cannot be changed while an existing
                ' request is edited.
                pnlGroupe.Enabled = False


                'L'action du bouton Annuler est Cancel du Form.
                Me.CancelButton = btnAnnuler
                Call PreRemplirChampsDemandeReglement()

                txtMontant.Select()

            Else ' Nouveau ordre de virement

                ' The ultimate creditor combo is filled and set to its first entry only for a new
                ' request.
                Call SEPAmailModule.SMRRemplirComboUltimateDebtorDest(objTableCodesUltimateDebtor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdDest)
                cbosUltimateCreditor.SelectedIndex = 0
                Me.Text = TurboDLL.General.Traduire("Nouvelle Demande de règlement")
                txtCodeDest.Visible = False
                pnlBoutonsNouveau.Visible = True
                pnlBoutonsModifier.Visible = False

                'L'action du bouton Quitter est Cancel du Form.
                Me.CancelButton = btnQuitter

                blnActiverEventCboSelectChanged = False

                ' Clears the payee, account and country selections and the BIC so a new request
                ' starts with nothing preselected.
                cbosCodeDest.SelectedIndex = -1
                cbosCompte.SelectedIndex = -1
                cboCodePays.SelectedIndex = -1
                cboCodePaysBanque.SelectedIndex = -1
                txtCodeBic.ResetText()

                cbosCodeDest.Select()

                'Chargement des préférences
                intNbJoursExpiration = -1

                Dim blnPaiementImmediat As Boolean = False
                Dim blnModificationPaiementAcceptee As Boolean = False
                SEPAmailModule.SMRRecupererPreferencesParDefaut(intNbJoursExpiration, blnPaiementImmediat, blnModificationPaiementAcceptee)

                chkPaiementImmediat.Checked = blnPaiementImmediat
                chkModificationPaiementAcceptee.Checked = blnModificationPaiementAcceptee

                ' A stored expiration delay other than -1 ticks both date checkboxes and replaces
                ' the 15-day default with execution date plus that delay. With execution tomorrow
                ' and a delay of 10, expiration becomes 11 days from today.
                If intNbJoursExpiration <> -1 Then
                    chkDateExecution.Checked = True
                    chkDateExpiration.Checked = True
                    dtpDateExpiration.EditValue = CDate(dtpDateExecution.EditValue).AddDays(intNbJoursExpiration)
                End If

            End If

            ' On sauvegarde les Données pour verrouiller les boutons de recherche de destinataire et préremplir les données spécifiques
            Call SauvegarderDonnees(False, False)

            ' Activer la saisie
            blnActiverEventCboSelectChanged = True

            blnActiverEventCboLeave = False

            ' A payee passed in for prefilling is selected only after the combo-event flag is True
            ' again. blnIsModif is then set so the form counts as changed.
            If intIdDestPreremplissage <> -1 Then
                ' Un destinataire a été passé pour préremplir
                cbosCodeDest.SelectedValue = intIdDestPreremplissage
                txtMontant.Select()
                blnIsModif = True
            End If

            ' Gestion des droits : affichage bouton clients
            If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                ' Applies only when profile management is decrypted to "oui". A non-administrator
                ' whose profile decrypts INTERDIRE_GESTION_CLIENT to exactly "oui" gets the payee
                ' panel, BIC and IBAN/BBAN fields disabled, and every other case leaves them
                ' enabled.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not General.gblnProfilEnCoursAdministrateur Then
                    PanelControlDestinataire1.Enabled = False
                    txtCodeBic.Enabled = False
                    pnlIbanBban.Enabled = False
                Else
                    PanelControlDestinataire1.Enabled = True
                    txtCodeBic.Enabled = True
                    pnlIbanBban.Enabled = True
                End If
            Else
                PanelControlDestinataire1.Enabled = True
                txtCodeBic.Enabled = True
                pnlIbanBban.Enabled = True
            End If

            'on affiche la form 
            Call General.GeneralAfficherForm(Me)

            'remplissage des champs si on Modifie un ordre de Credit Transfer
            If intDREAModifier <> -1 Then
                ' The DREA fill runs after the form is shown, and only when intDREAModifier is not
                ' -1.
                RemplirDonneesDREAModifier()
            End If

            'AJOUT POUR IMPORTER PJ
            LoadFileBrowser()

            RemplirTableElementModifie()

            ' Pour acquérir chemin de la dernière PJ ajoutée et essayer de se positionner dans ce répertoire

            Dim strLettre As String = String.Empty
            Dim strDossier As String = String.Empty

            ' Any failure here is swallowed. getCheminDernierePJAjoutee already falls back to
            ' startup-path values for anything it cannot read.
            Try
                getCheminDernierePJAjoutee(strLettre, strDossier)

            Catch
            End Try

            Try
                'check if path exist
                If Not System.IO.Directory.Exists(strLettre + TurboDLL.General.CutString(System.IO.Path.GetDirectoryName(strDossier), 3, System.IO.Path.GetDirectoryName(strDossier).Length - 3)) Then
                    strLettre = TurboDLL.General.CutString(Application.StartupPath, 1) & ":\"
                    strDossier = System.IO.Path.GetDirectoryName(Application.StartupPath)
                End If
            Catch
                strLettre = TurboDLL.General.CutString(Application.StartupPath, 1) & ":\"
                strDossier = System.IO.Path.GetDirectoryName(Application.StartupPath)
            End Try

            If strLettre <> String.Empty Then
                Try
                    ' Picks the drive entry, sets the current folder when one is known and reloads
                    ' the list. Failures are logged and not shown to the user.
                    cbLecteur.SelectedItem = New LectureEtRaccourci(strLettre, strLettre)

                    If strDossier <> String.Empty Then
                        strCurrentPath = strDossier
                        TextEditCurrentPath.EditValue = strDossier
                    End If

                    LoadCurrentPath(True)
                Catch ex As Exception
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement des chemins de pièces jointes : " & ex.Message() & ex.StackTrace())
                End Try
            End If

            'FIN DE BLOC AJOUT  POUR IMPORTER PJ

        Catch ex As Exception
            Dim strMessageException As String = ex.Message + ex.StackTrace
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement de la form de demande de règlement : " & strMessageException)
        End Try

    End Sub

    ''' <summary>
    ''' One handler covers every editable field of the request. The amount reacts on Leave rather
    ''' than TextChanged, so it counts only when focus leaves the box. Nothing is recorded while
    ''' blnChargement is True.
    ''' </summary>
    Private Sub Events_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.TextChanged, _
                                                               txtRaisonSociale.TextChanged, txtReferenceDest.TextChanged, txtAdresse1.TextChanged, txtAdresse2.TextChanged, _
                                                               cboCodePays.TextChanged, txtCodeBic.TextChanged, txtMotif1.TextChanged, txtReferencePaiement.TextChanged, txtMail.TextChanged, _
                                                               cbosCodeDest.TextChanged, cbosCompte.TextChanged, txtMontant.Leave, _
                                                               txtIban1.TextChanged, txtIban2.TextChanged, txtIban3.TextChanged, txtIban4.TextChanged, txtIban5.TextChanged, txtIban6.TextChanged, txtIban7.TextChanged, txtIban8.TextChanged, txtIban9.TextChanged, txtIban10.TextChanged, _
                                                               txtDateExecution.TextChanged, chkPaiementImmediat.CheckedChanged, chkModificationPaiementAcceptee.CheckedChanged, _
                                                               txtDateExpiration.TextChanged, _
                                                               cboCodePaysBanque.TextChanged, cbosUltimateCreditor.TextChanged


        If blnChargement = True Then Exit Sub

        Call RemplirTableElementModifie()

    End Sub

    ''' <summary>
    ''' Reads PJ_LETTRE and PJ_DOSSIER from PARAM_DIVERS in the SEPAmail RUBIS module database, one
    ''' query each, and swallows any query failure. A ByRef argument is overwritten only when a row
    ''' is found, or when it is still empty and gets the startup-path fallback.
    ''' </summary>
    Public Sub getCheminDernierePJAjoutee(ByRef strLettre As String, ByRef strDossier As String)

        ' Récupération du chemin de la dernière PJ

        Try
            Dim strSqlSelect As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'PJ_LETTRE'"
            Dim objTable As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlSelect, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(objTable) AndAlso objTable.Rows.Count > 0 Then
                strLettre = objTable.Rows.Item(0)("VALEUR_PARAM").ToString
            End If
        Catch ex As Exception
        End Try

        ' For a startup path of C:\App\bin the fallback letter is "C:\".
        If TurboDLL.General.IsEmpty(strLettre, True) Then strLettre = System.IO.Directory.GetDirectoryRoot(System.Windows.Forms.Application.StartupPath)

        Try
            Dim strSqlSelect As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'PJ_DOSSIER'"
            Dim objTable As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSqlSelect, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(objTable) AndAlso objTable.Rows.Count > 0 Then
                strDossier = objTable.Rows.Item(0)("VALEUR_PARAM").ToString
            End If
        Catch ex As Exception
        End Try

        If TurboDLL.General.IsEmpty(strDossier, True) Then strDossier = System.Windows.Forms.Application.StartupPath

    End Sub

    ''' <summary>
    ''' Opens the selected file with its associated program. A Win32Exception, such as a missing
    ''' file or no associated program, shows alert 89696 with the file name. Any other start error
    ''' goes to the generic exception handler, and failures outside the start show alert 89693.
    ''' </summary>
    Private Sub sbVisuMandatDemat_Click(sender As System.Object, e As System.EventArgs) Handles sbVisualiser.Click

        Try
            Dim TestExe = strSelectedFile

            Try
                Dim objProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(TestExe)
            Catch w32 As System.ComponentModel.Win32Exception
                Alerte1.AlerteAfficherMessage(89696, System.IO.Path.GetFileName(TestExe), "", "")
            Catch ex As Exception
                Dim gestionException As New Alerte1.GestionDesExceptionsNonInterceptees(False)
                gestionException.OnException(Nothing, ex)
            End Try
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(89693, "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the browser: drive combo, starting folder, the known-attachment hash table and the
    ''' first listing. It also starts the refresh timer when the ini file allows it.
    ''' </summary>
    Private Sub LoadFileBrowser()

        ' Starts from the folder saved in user settings. A folder entered by double-click is
        ' written back to the same setting.
        strCurrentPath = My.Settings.Preference.LastPathPJ_SMRTurboBrowser

        CheckEditHide.Checked = My.Settings.Preference.CacherPieceJointeConnue

        Try
            blnChargement = True

            ' On remplit le combo avec la liste des lecteurs

            Dim arrLecteurs() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()

            For Each objLecteur As System.IO.DriveInfo In arrLecteurs
                ' Each drive is listed under its root name as both label and path. Two shortcut
                ' entries, Documents and Desktop, are appended after the drives.
                cbLecteur.Properties.Items.Add(New LectureEtRaccourci(objLecteur.Name, objLecteur.Name))
            Next

            ' On ajoute un accès direct au mes documents

            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("Mes Documents", Environment.GetFolderPath(Environment.SpecialFolder.Personal)))
            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("Bureau", Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)))


            cbLecteur.SelectedItem = New LectureEtRaccourci("C:\", "C:\")
            blnChargement = False

        Catch ex As Exception
            ' If listing the drives fails, a C:\ entry is added and any entries added before the
            ' failure stay. blnChargement is then left True, because the reset sits inside the
            ' Try.
            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("C:\", "C:\"))
        End Try


        LoadCurrentPathLetter()

        ' A saved folder that no longer exists is replaced by its nearest existing ancestor. Saved
        ' "D:\Old\Sub" climbs to "D:\Old", then to "D:\", where the search ends. If even the root
        ' is missing, the application folder is used.
        If Not System.IO.Directory.Exists(strCurrentPath) Then

            Dim objParentDirectory As System.IO.DirectoryInfo

            ' On cherche un répertoire qui existe à partir du répertoire enregistré
            Do
                ' Climbs one level per pass toward an existing ancestor. At a root, GetParent
                ' returns Nothing, the path is left as it is and the search stops.
                objParentDirectory = System.IO.Directory.GetParent(strCurrentPath)
                If Not objParentDirectory Is Nothing Then
                    strCurrentPath = objParentDirectory.FullName
                Else
                    Exit Do
                End If
            Loop While strCurrentPath.Length > 2 AndAlso Not System.IO.Directory.Exists(strCurrentPath)

            ' Si le répertoire n'existe pas et qu'il n'y a pas de répertoire enregistré, on prépositionne sur le répertoire de l'application
            If Not System.IO.Directory.Exists(strCurrentPath) Then
                ' Reached when neither the saved folder nor any ancestor exists.
                strCurrentPath = My.Application.Info.DirectoryPath
            End If

        End If

        TextEditCurrentPath.Text = strCurrentPath

        'Determine list of existing pj
        Dim objTable As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT ID, HASH_RAPIDE FROM SMR",
                                                        TurboDLL.BaseDeDonnees.ListeBDD.PJ_SMR,
                                                        True)

        ' Maps each stored quick hash, as a string, to its row ID. When two rows share a hash the
        ' first ID is kept, and keys already in dicHashRapide are not replaced.
        For Each objRow As DataRow In objTable.Rows
            If Not dicHashRapide.ContainsKey(TurboDLL.General.TransformeCStr(objRow.Item("HASH_RAPIDE"), False, True)) Then
                dicHashRapide.Add(TurboDLL.General.TransformeCStr(objRow.Item("HASH_RAPIDE"), False, True), TurboDLL.General.TransformeCInt(objRow("ID")))
            End If

        Next

        LoadCurrentPath(False)

        ' TimerCheck is started only when the GENERAL/MajAutoTurboBrowser entry of bpeuro.ini in
        ' the application folder compares equal to True.
        Dim objGestionFichierIniPJ As New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        If objGestionFichierIniPJ.LireINI("GENERAL", "MajAutoTurboBrowser", "True") = True Then
            TimerCheck.Start()
        End If

    End Sub

    ''' <summary>
    ''' Moves up one folder. An empty path does nothing. At a drive root GetParent returns Nothing,
    ''' so the path stays the same but the list is still reloaded.
    ''' </summary>
    Private Sub sbUp_Click(sender As System.Object, e As System.EventArgs) Handles sbUp.Click

        If TurboDLL.General.IsEmpty(strCurrentPath, True) Then Exit Sub
        Dim objParentDirectory As System.IO.DirectoryInfo

        objParentDirectory = System.IO.Directory.GetParent(strCurrentPath)
        If Not objParentDirectory Is Nothing Then
            strCurrentPath = objParentDirectory.FullName
        End If

        LoadCurrentPath(False)

    End Sub

    ''' <summary>
    ''' Sets blnIsPieceJointeModifiee before anything else, even when no item is selected. Only the
    ''' first selected item is used.
    ''' </summary>
    Private Sub lvBrowse_DoubleClick(sender As Object, e As System.EventArgs) Handles lvBrowse.DoubleClick

        'Si on double clique, on veut que les changements style visu  soient définitifs
        blnIsPieceJointeModifiee = True

        If lvBrowse.SelectedItems.Count > 0 Then

            Dim strFullSelectedPath As String

            strFullSelectedPath = strCurrentPath & "\" & lvBrowse.SelectedItems(0).Text
            ' The first character is kept out of the replacement so a network path keeps its
            ' leading double backslash.
            strFullSelectedPath = strFullSelectedPath.Substring(0, 1) & strFullSelectedPath.Substring(1).Replace("\\", "\")

            ' An existing file is previewed. An existing folder is entered and saved as the last
            ' browser path. A name that is neither, for example deleted since the listing, just
            ' refreshes the list.
            If System.IO.File.Exists(strFullSelectedPath) Then
                'Si c'est un fichier
                strSelectedFile = strFullSelectedPath
                LoadFilePreview(strSelectedFile)
            ElseIf System.IO.Directory.Exists(strFullSelectedPath) Then
                'Si c'est un dossier
                strCurrentPath = strFullSelectedPath
                LoadCurrentPath(False)
                My.Settings.Preference.LastPathPJ_SMRTurboBrowser = strCurrentPath
            Else
                LoadCurrentPath(False)
            End If
        End If

    End Sub

    Private Sub sbSelectionner_Click(sender As System.Object, e As System.EventArgs) Handles sbSelectionner.Click
        ' Reuses the double-click logic, including the flag it sets.
        lvBrowse_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows a preview for supported types or a placeholder message, then reads the whole file into
    ''' btFile for the size check and display. The view and delete buttons appear only when the read
    ''' succeeds and the size is within the limit.
    ''' </summary>
    Private Sub LoadFilePreview(ByVal strFilePath As String)

        If IsApercuFichierSupporte(strSelectedFile) = True Then
            ' Building a Uri from a local path gives a file: URI for the embedded browser.
            WebBrowserVisu.Url = New Uri(strSelectedFile)
            lblMsg.Visible = False
            peImagePJ.Visible = False
            WebBrowserVisu.Visible = True

        Else
            WebBrowserVisu.Visible = False
            lblMsg.Text = "Aperçu de ce type de fichier impossible" & vbNewLine & "Fichier : " & System.IO.Path.GetFileName(strFilePath)
            peImagePJ.Image = My.Resources.mandat_format_inconnu
            lblMsg.Visible = True
            peImagePJ.Visible = True
        End If

        ' The stream is closed in Finally even when the read fails. The read error is rethrown to
        ' the outer Catch, which shows the "select another attachment" message and hides the view
        ' button.
        Try
            ' encodage
            Dim strReader As New System.IO.FileStream(strFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            Try
                btFile = TurboDLL.General.ReadAllBytesFromStream2(strReader)

            Catch ex As Exception
                Dim resultTest As String = ""
                Throw
            Finally
                strReader.Close()
            End Try

            ' A file larger than the attachment limit shows alert 89699 and resets the preview to
            ' the empty "select an attachment" state. The view and delete buttons stay hidden.
            If btFile.Length > TSS.gintTailleMaxPJ_SMR Then
                Alerte1.AlerteAfficherMessage(89699, "", "", "")
                WebBrowserVisu.Visible = False
                lblTaille_Value.Text = ""
                lblMsg.Text = "Veuillez sélectionner une pièce jointe"
                peImagePJ.Image = My.Resources.ajouter_mandat_demat
                lblMsg.Visible = True
                peImagePJ.Visible = True
                sbVisualiser.Visible = False
                sbSupprimer.Visible = False
                Exit Sub
            Else
                ' Sizes use decimal units rounded to two places. 999 bytes shows "999 bytes",
                ' 2,500 shows "2.5 Ko" and 1,530,000 shows "1.53 Mo".
                If btFile.Length < 1000 Then
                    lblTaille_Value.Text = btFile.Length & " bytes"
                ElseIf btFile.Length >= 1000 AndAlso btFile.Length < 1000000 Then
                    lblTaille_Value.Text = Math.Round((btFile.Length / 1000), 2) & " Ko"
                Else
                    lblTaille_Value.Text = Math.Round((btFile.Length / 1000000), 2) & " Mo"
                End If

            End If

        Catch ex As Exception
            ' Any failure in reading or sizing also clears the type and size labels before
            ' leaving.
            WebBrowserVisu.Visible = False
            lblType_Value.Text = ""
            lblTaille_Value.Text = ""
            lblMsg.Text = "Veuillez sélectionner une autre pièce jointe"
            peImagePJ.Image = My.Resources.ajouter_mandat_demat
            lblMsg.Visible = True
            peImagePJ.Visible = True
            sbVisualiser.Visible = False
            Exit Sub
        End Try

        ' Reached only when the file was read and is within the size limit.
        sbVisualiser.Visible = True
        sbSupprimer.Visible = True

    End Sub

End Class
