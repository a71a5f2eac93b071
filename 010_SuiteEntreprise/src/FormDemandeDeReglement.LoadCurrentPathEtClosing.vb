' Shows the PDF files of a folder in lvBrowse so one can be picked as the attachment of a payment
' request, and handles closing, recipient and account combos of the same form. LoadCurrentPath is
' the single reload point: F5, the refresh button and both checkboxes call it, and it can rank and
' filter the PDFs through TrierFileParCorrespondance and Ressemblance against the recipient,
' account, company name and filter fields. The Closing handler validates and saves on OK, and on
' Cancel compares the form values with the donneesBase or donnees arrays before asking the user.
' The combo handlers share blnActiverEventCboSelectChanged and blnActiverEventCboLeave, which are
' switched off while code changes a selection itself.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.ChargementsDesControles
Imports ClassImpression
Imports TurboDLL.GestionDesFichiers
Imports ControlUtil
Imports DevExpress.XtraEditors

Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Gestion PJ Demande de reglement"

    ''' <summary>
    ''' Rebuilds the list from strCurrentPath, folders first, then PDFs. blnLoadEnCours stays True
    ''' while the list is being filled. With blnPreserveSelectedFile the previous selection is shown
    ''' and selected again if it is still listed.
    ''' </summary>
    Public Sub LoadCurrentPath(Optional ByVal blnPreserveSelectedFile As Boolean = False)
        blnLoadEnCours = True

        ' Kept before the list is rebuilt, so the reselect at the end uses the path as it was on
        ' entry.
        Dim strSelection As String = strSelectedFile

        Dim blnWritePermission As Boolean = False
        ' Only a successful listing sets the flag, so any exception (missing folder, access
        ' refused, bad path) leads into the fallback below even when the folder exists.
        Try
            Dim listDirs As String() = IO.Directory.GetDirectories(strCurrentPath)
            blnWritePermission = True
        Catch ex As Exception

        End Try
        'check if the path exists
        If Not IO.Directory.Exists(strCurrentPath) OrElse blnWritePermission = False Then
            ' Message 89750 is shown once before the path is changed.
            Alerte1.AlerteAfficherMessage(89750, "", "", "")
            ' Climb to the nearest existing parent, stopping at a three-character root or at a
            ' path that has no parent. Example:
            ' if "D:\A\B" is missing this gives "D:\A", then "D:\" if that is missing too.
            Do
                If String.IsNullOrWhiteSpace(strCurrentPath) Then Exit Do
                Dim dirParent As IO.DirectoryInfo = IO.Directory.GetParent(strCurrentPath)
                If dirParent Is Nothing Then Exit Do
                strCurrentPath = dirParent.FullName
            Loop While strCurrentPath.Length > 3 AndAlso Not IO.Directory.Exists(strCurrentPath)
            If Not IO.Directory.Exists(strCurrentPath) Then
                'charger le repertoire de l'application
                strCurrentPath = My.Application.Info.DirectoryPath
                ' Only in the last fallback, when no existing parent was found, is the application
                ' folder used and LoadCurrentPathLetter called.
                LoadCurrentPathLetter()
            End If
        End If

        'Afficher le repertoire courant
        TextEditCurrentPath.Text = strCurrentPath

        'Effacer les items affichés de l'objet ListView
        lvBrowse.Items.Clear()

        '---------------------------------
        ' Afficher les dossiers
        intNbDir = 0
        ' The "Directory" image is added to both collections on the first folder only. intNbDir
        ' ends as the number of folders listed.
        For Each diretory As String In IO.Directory.GetDirectories(strCurrentPath)
            'Ajouter une nouvelle icone a l'image liste si ' l'icone n'y existe pas
            If Not ImageCollectionIconSmall.Images.Keys.Contains("Directory") Then ImageCollectionIconSmall.Images.Add("Directory", My.Resources.folder_closed)
            If Not ImageCollectionIconLarge.Images.Keys.Contains("Directory") Then ImageCollectionIconLarge.Images.Add("Directory", My.Resources.folder_closed)
            Dim ItemDir As New ListViewItem(IO.Path.GetFileName(diretory), ImageCollectionIconSmall.Images.IndexOfKey("Directory"))
            Dim dirinfo As New IO.DirectoryInfo(diretory)
            ' The item key is the bare name, which the reselect at the end of the method relies on
            ' when it looks the item up by name.
            ItemDir.Name = IO.Path.GetFileName(diretory)
            ItemDir.SubItems.Add(dirinfo.LastWriteTime.ToString("yyyy/MM/dd H:mm:ss"))
            ItemDir.SubItems.Add("Répertoire")
            ' Folders get an empty last column so that every row has date, type or size, and
            ' extension columns in the same order as the files.
            ItemDir.SubItems.Add("")
            lvBrowse.Items.Add(ItemDir)
            intNbDir += 1
        Next

        ' END : Afficher les dossiers
        '---------------------------------

        '----------------------------
        ' Afficher les fichiers
        intNbFile = 0

        ' Ranking uses only the fields that IsEmpty does not reject, in the order recipient code,
        ' account, company name, filter text.
        Dim bIsRemplirArrChkFiltre As Boolean = CheckEditTrierCorrespondance.Checked
        ' Only the top folder is searched, and only names matching "*.pdf".
        Dim lstPDF As New List(Of String)(IO.Directory.GetFiles(strCurrentPath, "*.pdf"))
        If bIsRemplirArrChkFiltre Then
            Dim lstTri As New List(Of String)
            If Not IsEmpty(cbosCodeDest.Text, True) Then lstTri.Add(cbosCodeDest.Text)
            If Not IsEmpty(cbosCompte.Text, True) Then lstTri.Add(cbosCompte.Text)
            If Not IsEmpty(txtRaisonSociale.Text, True) Then lstTri.Add(txtRaisonSociale.Text.Trim)
            If Not IsEmpty(cboFiltre.Text, True) Then lstTri.Add(cboFiltre.Text.Trim)
            ' The list is changed in place, and ranking also drops PDFs that share nothing with
            ' any term.
            TrierFileParCorrespondance(lstPDF, lstTri)
        End If

        For Each file As String In lstPDF
            ' AndAlso makes the hash computed only when CheckEditHide is checked. A file is hidden
            ' when its CalculHashRapideFichier value is already a key of dicHashRapide.
            If CheckEditHide.Checked AndAlso dicHashRapide.ContainsKey(CalculHashRapideFichier(file, "")) Then
                'ne pas afficher le fichier
            Else
                'Ajouter une nouvelle icone a l'image liste si l'icone n'y existe pas
                If Not ImageCollectionIconSmall.Images.Keys.Contains(IO.Path.GetExtension(file)) Then ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(file), Icon.ExtractAssociatedIcon(file).ToBitmap())
                If Not ImageCollectionIconLarge.Images.Keys.Contains(IO.Path.GetExtension(file)) Then ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(file), Icon.ExtractAssociatedIcon(file).ToBitmap())
                Dim strInfos As IO.FileInfo = New IO.FileInfo(file)
                Dim ItemFile As New ListViewItem(IO.Path.GetFileName(file), ImageCollectionIconSmall.Images.IndexOfKey(IO.Path.GetExtension(file)))
                ItemFile.Name = IO.Path.GetFileName(file)
                ItemFile.SubItems.Add(strInfos.LastWriteTime.ToString("yyyy/MM/dd H:mm:ss"))
                ' Sizes use decimal steps: 999 gives "999 bytes", 1500 gives "1.5 Ko", 2345678
                ' gives "2.35 Mo".
                If strInfos.Length < 1000 Then
                    ItemFile.SubItems.Add(strInfos.Length & " bytes")
                ElseIf strInfos.Length >= 1000 AndAlso strInfos.Length < 1000000 Then
                    ItemFile.SubItems.Add(Math.Round(strInfos.Length / 1000, 2) & " Ko")
                Else
                    ItemFile.SubItems.Add(Math.Round(strInfos.Length / 1000000, 2) & " Mo")
                End If
                ' Extension column without the dot, e.g. "pdf".
                ItemFile.SubItems.Add(IO.Path.GetExtension(file).Replace(".", ""))
                lvBrowse.Items.Add(ItemFile)
                intNbFile += 1
            End If
        Next

        ' END : Afficher les fichiers
        '----------------------------
        blnLoadEnCours = False
        ' The reselect happens only when the file still exists and its folder equals the shown
        ' folder, compared case-insensitively; the shown folder may have climbed above. A file
        ' hidden by the hash test or dropped by ranking has no item, so the lookup returns Nothing
        ' and the exception is swallowed.
        If blnPreserveSelectedFile Then
            'le fichier sélectionné est il toujours a l'écran?
            If IO.File.Exists(strSelection) Then
                If IO.Path.GetDirectoryName(strSelection).ToUpper = strCurrentPath.ToUpper Then
                    Try
                        lvBrowse.Items(IO.Path.GetFileName(strSelection)).EnsureVisible()
                        lvBrowse.SelectedIndices.Add(lvBrowse.Items.IndexOf(lvBrowse.Items(IO.Path.GetFileName(strSelection))))
                    Catch ex As Exception

                    End Try
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Leaves the list untouched when there are no terms, no list, or fewer than two files, so a
    ''' single file stays even if it matches nothing. Otherwise it keeps only files whose name
    ''' without extension matched at least one term, ordered by the summed Ressemblance score,
    ''' lowest first.
    ''' </summary>
    Private Sub TrierFileParCorrespondance(ByRef lstFile As List(Of String), lstParam As List(Of String))
        If lstParam IsNot Nothing Then
            If lstParam.Count = 0 Then Return
            If lstFile Is Nothing Then Return
            If lstFile.Count < 2 Then Return
            Dim lstFileMark As New List(Of FileMark)
            Dim lstScore As New List(Of Integer)
            For Each strF As String In lstFile
                Dim intNumber As Integer = 0
                ' Reset for each file, since Ressemblance only ever sets it to True and it is
                ' shared by all terms of one file.
                Dim bPointCommun As Boolean = False
                For Each strP As String In lstParam
                    intNumber += Ressemblance(strP, IO.Path.GetFileNameWithoutExtension(strF), bPointCommun)
                Next
                ' One matching term is enough to keep a file; files with no common point are
                ' dropped. Kept files are ordered by score, closest first, ties keeping their
                ' GetFiles order, with their score stored in FileMark.
                If bPointCommun Then
                    lstFileMark.Add(New FileMark(strF, intNumber))
                    lstScore.Add(intNumber)
                End If
            Next
            ' Rebuilt by insertion, with lstScoreTrie holding the score of the file at the same
            ' position in lstFile.
            lstFile.Clear()
            Dim lstScoreTrie As New List(Of Integer)
            Dim intIndex As Integer = 0
            For Each F As FileMark In lstFileMark
                Dim intPos As Integer = lstScoreTrie.Count
                ' The walk back stops on an equal score, which keeps ties in input order. Scores
                ' 2, 0, 2, 1 give [2], then [0,2], then [0,2,2], then [0,1,2,2].
                While intPos > 0 AndAlso lstScoreTrie(intPos - 1) > lstScore(intIndex)
                    intPos -= 1
                End While
                lstScoreTrie.Insert(intPos, lstScore(intIndex))
                lstFile.Insert(intPos, F.FileName)
                intIndex += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lower result means closer, case-insensitively. A term found whole in the name scores 0 and
    ''' sets the flag. Otherwise the term is split on single spaces, and the result is the number of
    ''' pieces not found, where pieces of two characters or fewer always count as not found.
    ''' Example: term "Dupont et Fils" against name "facture dupont": "dupont" is found, "et" is too
    ''' short, "fils" is missing, so the flag is set and the score is 3 - 1 = 2.
    ''' </summary>
    Private Function Ressemblance(strStr1 As String, strStr2 As String, ByRef blnPointCommun As Boolean) As Integer
        strStr1 = strStr1.ToLower
        strStr2 = strStr2.ToLower
        If strStr2.Contains(strStr1) Then
            blnPointCommun = True
            Return 0
        End If
        Dim intNumber As Integer = 0
        Dim lst As New List(Of String)
        For Each str As String In strStr1.Split(" "c)
            lst.Add(str)
        Next
        For Each s As String In lst
            If s.Length > 2 Then
                If strStr2.Contains(s) Then intNumber += 1
            End If
        Next
        ' Sets the flag only to True and never clears it, so a match from an earlier term of the
        ' same file is kept.
        If intNumber <> 0 Then If blnPointCommun = False Then blnPointCommun = True
        intNumber = lst.Count - intNumber
        Return intNumber
    End Function

    ''' <summary>
    ''' Only ".pdf" is accepted for preview, in any letter case; a path with no extension gives ""
    ''' and is refused.
    ''' </summary>
    Function IsApercuFichierSupporte(strPath As String) As Boolean
        Dim lstExt As New List(Of String)
        lstExt.Add(".pdf")
        Return lstExt.Contains(IO.Path.GetExtension(strPath).ToLower)
    End Function

    ''' <summary>
    ''' Bound to the list, the path box and the form. F5 reloads and keeps the selection. Escape
    ''' sets Cancel before closing, so the Closing handler runs its Cancel comparison.
    ''' </summary>
    Private Sub FormTurboBrowser_KeyPress(sender As Object, e As KeyEventArgs) Handles lvBrowse.KeyDown, TextEditCurrentPath.KeyDown, Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            LoadCurrentPath(True)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub sbRefresh_Click(sender As Object, e As EventArgs) Handles sbRefresh.Click
        ' The typed text becomes the folder to show; LoadCurrentPath then climbs to an existing
        ' parent if it is missing.
        strCurrentPath = TextEditCurrentPath.Text
        LoadCurrentPathLetter()
        LoadCurrentPath(True)
    End Sub

    Private Sub CheckEditHide_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditHide.CheckedChanged
        ' LoadCurrentPath reads this checkbox, so the list is rebuilt at once.
        LoadCurrentPath(True)
    End Sub

    Private Sub CheckEditTrierCorrespondance_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTrierCorrespondance.CheckedChanged
        ' Same reload, for the ranking checkbox.
        LoadCurrentPath(True)
    End Sub

    Private Sub sbSupprimer_Click(sender As Object, e As EventArgs) Handles sbSupprimer.Click
        Dim dResult As DialogResult = XtraMessageBox.Show("Souhaitez-vous supprimer cette pièce jointe ?", "Supprimer la pièce jointe", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dResult = System.Windows.Forms.DialogResult.Yes Then
            If drPieceJointe IsNot Nothing Then
                ' The stored attachment is removed only when drPieceJointe is set, and the
                ' association id is then cleared.
                SMRSupprimerPieceJointe(strIdDREAssociee)
                strIdDREAssociee = Nothing
            End If
            ' Runs on every Yes, even when no attachment row was loaded, clearing the link of
            ' request intDREAModifier.
            ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ID_PIECE_JOINTE = NULL WHERE DRE_NUM = " & intDREAModifier, ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing)
            drPieceJointe = Nothing

            lblType_Value.Text = "PDF (obligatoire)"
            lblTaille_Value.Text = ""
            sbSupprimer.Visible = False
            sbVisualiser.Visible = False
            lblMsg.Text = "Veuillez sélectionner une pièce jointe"
            peImagePJ.Image = My.Resources.ajouter_mandat_demat
            lblMsg.Visible = True
            peImagePJ.Visible = True
            WebBrowserVisu.Visible = False
            ' Cleared so that a later reload with blnPreserveSelectedFile has nothing to select
            ' again.
            strSelectedFile = Nothing
        End If
    End Sub


#End Region

#Region "Boutons validation et annulation"

    ''' <summary>
    ''' On OK, validates, checks the BIC and saves; a new entry then keeps the form open for the
    ''' next one. On Cancel, compares fields with the stored values and may jump back to the OK
    ''' path. Setting e.Cancel keeps the form open.
    ''' </summary>
    Private Sub FormDemandeDeReglement_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Tag = Nothing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
' Also reached from the Cancel branch when the user answers Yes to save the changes.
ValidationForcee:
            Dim intCodeAlerte As Integer = TestValidationChamps()
            If intCodeAlerte <> 0 Then
                Alerte1.AlerteAfficherMessage(intCodeAlerte, "", "", "")
                e.Cancel = True
                ' Jumps to the end, so blnNouveau is still reset.
                GoTo AnnulerForcee
            End If

            Dim strRequeteBic As String = ""
            strRequeteBic = RequeteIsBicSEPABLE(txtCodeBic.Text)

            If Not IsEmpty(strRequeteBic, True) Then
                Dim dt As New DataTable
                dt = RecupererDonneesBase(strRequeteBic, ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)

                If dt IsNot Nothing Then
                    ' Only an existing transfer (intIdVir not -1) whose BIC query returns no row
                    ' is refused. The early Exit Sub skips the reset of blnNouveau.
                    If dt.Rows.Count = 0 AndAlso intIdVir <> -1 Then
                        Alerte1.AlerteAfficherMessage(8727, "", "", "")
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

            If Enregistrer() = False Then
                e.Cancel = True
            Else
                ' After a successful save the saved id becomes the selected element before the
                ' search panel is refreshed.
                gintIdElementSelectionne = intIdVir
                RechercheMAJPanelRecherche(False, Nothing, False, True)

                If blnNouveau Then
                    VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

                    If chkFiltre.Checked Then
                        SMRRemplirComboDest(objTableDestinataire, cbosCodeDest, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
                    Else
                        SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
                    End If

                    ViderChamps(True)
                    SauvegarderDonnees(False, False)
                    PreRemplirChampsDemandeReglement(demandeReglementSMR, True)

                    ' Focus goes to the first field not showing couleurVerr as its back colour:
                    ' recipient, then account, then amount.
                    If Equals(cbosCodeDest.BackColor, couleurVerr) Then
                        If Equals(cbosCompte.BackColor, couleurVerr) Then
                            txtMontant.Focus()
                        Else
                            cbosCompte.Focus()
                        End If
                    Else
                        cbosCodeDest.Focus()
                    End If
                    ' The close is cancelled so the emptied, prefilled form stays open for another
                    ' new request.
                    e.Cancel = True
                End If

                RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            'verif destinataire
            Dim strIban As String = RecupererIban.Trim
            Dim strQXBAN As String = RecupererQXBAN.Trim

            ' Slot order matters, because it is compared by index with donneesBase or donnees.
            ' Slot 12 is the BIC and slot 15 holds txtMotif1.Text. Only slots 0 to 18 are
            ' compared, so the last three values never raise an alert.
            Dim donneesForm() As String = {cbosCodeDest.Text,
                                           txtRaisonSociale.Text,
                                           txtAdresse1.Text,
                                           txtAdresse2.Text,
                                           cboCodePays.SelectedValue,
                                           txtMail.Text,
                                           txtReferenceDest.Text,
                                           cbosCompte.Text,
                                           strIban,
                                           txtNomBanque.Text,
                                           strQXBAN,
                                           cboCodePaysBanque.SelectedValue,
                                           txtCodeBic.Text,
                                           txtMontant.getMontant,
                                           txtReferencePaiement.Text,
                                           txtMotif1.Text,
                                           dtpDateExecution.DateTime,
                                           chkDateExecution.Checked,
                                           dtpDateExpiration.DateTime,
                                           chkDateExpiration.Checked,
                                           cboPaysBDF.SelectedValue,
                                           cboEco.SelectedValue}

            Dim intTestModif As Integer = 0 'verif modifs par rapport au fichier
            Dim intAlerteTestModif As Integer = -1
            ' A new entry is compared with donneesBase: any difference except slot 15 gives 7200.
            ' An existing one is compared with donnees: BIC gives 7115; slot 15 gives 7115 only
            ' when a stored value exists and differs; any other slot gives 7108.
            If intIdVir = -1 Then 'nouveau
                For intTestModif = 0 To 18
                    If intTestModif = 12 Then 'BIC
                        If donneesBase(intTestModif) = donneesForm(intTestModif) Then
                            'OK
                        Else
                            intAlerteTestModif = 7200 'info code Bic modifié... Voulez vous valider?
                            Exit For
                        End If
                    ElseIf intTestModif = 15 Then  'ref du paiement
                        'OK
                    ElseIf donneesBase(intTestModif) <> donneesForm(intTestModif) Then
                        intAlerteTestModif = 7200
                        Exit For
                    End If
                Next
            Else
                ' Exit For makes the first differing slot decide the message: if slots 3 and 12
                ' both differ, slot 3 gives 7108, not 7115.
                For intTestModif = 0 To 18
                    If intTestModif = 12 Then 'BIC
                        If donnees(intTestModif) = donneesForm(intTestModif) Then
                            'OK
                        Else
                            intAlerteTestModif = 7115  'Code Bic modifié. Voulez-vous revenir sur les modifications?
                            Exit For
                        End If
                    ElseIf intTestModif = 15 Then 'ref du paiement
                        If donnees(15) = "" Then
                            'Ok
                        ElseIf donnees(15) = donneesForm(15) Then
                            ' Ok
                        Else
                            intAlerteTestModif = 7115
                            Exit For
                        End If
                    ElseIf donnees(intTestModif) <> donneesForm(intTestModif) Then
                        intAlerteTestModif = 7108
                        Exit For
                    End If
                Next
            End If
            ' Yes runs the OK path even though DialogResult is Cancel, No lets the form close, and
            ' any other answer keeps it open on the recipient field.
            If intAlerteTestModif <> -1 Then 'si différence
                Dim MesgResultProchain As MsgBoxResult = Alerte1.AlerteAfficherMessage(intAlerteTestModif, "", "", "")
                Me.Refresh()
                Select Case MesgResultProchain
                    Case MsgBoxResult.Yes 'Voulez-vous sauvegarder?
                        GoTo ValidationForcee
                    Case MsgBoxResult.No 'Voulez-vous abandonner les modifications??
                        GoTo AnnulerForcee
                    Case Else
                        'Retour formulaire
                        e.Cancel = True
                        cbosCodeDest.Focus()
                End Select
            End If
AnnulerForcee:
        End If
        ' Reached even after a new entry was saved and the form kept open, so that form is no
        ' longer treated as new.
        blnNouveau = False

    End Sub


#End Region

#Region "Gestion du chargement des COMBOS"

    ''' <summary>
    ''' Ignored while blnActiverEventCboSelectChanged is off, which the handler itself does while it
    ''' restores the selection. Selecting nothing, or the last item with the filter off and at least
    ''' two items, clears everything. Otherwise the chosen recipient is locked and loaded.
    ''' </summary>
    Private Sub cbosCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged


        ' Stays 0 when the lock is refused, so that path also falls into the block that restores
        ' the previous recipient.
        Dim intMesg As Integer

        If Not blnActiverEventCboSelectChanged Then Exit Sub

        'Le destinataire n'est plus modifié par la selection d'un autre code destinataire
        blnActiverEventCboLeave = False

        'Apres validation de la fiche, Ajouter lié ou non le destinataire a la societé selectionnée?
        blnAjouterDestASocieteSelectionnee = False

        ' Verifier si l'element selectionné est la valeur <Tous les elements>
        If cbosCodeDest.SelectedIndex = -1 OrElse (Not chkFiltre.Checked AndAlso (cbosCodeDest.Items.Count >= 2 And Not cbosCodeDest.SelectedIndex <> cbosCodeDest.Items.Count - 1)) Then
            ViderChamps(True)
            ' Set before chkFiltre is unchecked.
            blnActionChkFiltre = False
            chkFiltre.Checked = False
            SauvegarderDonnees(False, False)
        Else
            ' Verifier si l'element selectionne est disponible et le verrouiler

            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeDest.SelectedValue, intIdDest, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SMR, -1, -1)


            ' Decision si destinataire verrouillé et voulez-vous consulter comme même ?
            If blnModifAutorisee Then
                ViderChamps(False)

                ' Charger les informations dans les differentes zones
                intMesg = RemplirChampsDest(cbosCodeDest.SelectedValue)
                ' A non-zero result means the recipient was loaded. Zero calls the lock function
                ' again with the two ids swapped.
                If intMesg <> 0 Then
                    SauvegarderDonnees(False, False)
                Else
                    'Libérer le destinataire deverrouillé
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, cbosCodeDest.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SMR, -1, -1)
                End If

            Else
                Alerte1.AlerteAfficherMessage(8601, "", "", "")

            End If

            ' After a refused lock or a failed load, intIdDest is selected again with events off;
            ' -1 empties the text.
            If intMesg = 0 Then
                ' Afficher le destinataire dans la zone destinataire
                blnActiverEventCboSelectChanged = False
                cbosCodeDest.SelectedValue = intIdDest
                If intIdDest = -1 Then cbosCodeDest.ResetText()

                blnActiverEventCboSelectChanged = True
                cbosCodeDest.Focus()
            End If
        End If

        ' Puts the cursor after the text.
        If Not chkFiltre.Checked AndAlso cbosCodeDest.Focused Then cbosCodeDest.SelectionStart = cbosCodeDest.Text.Length()

        'Charger les ultimcreditors pour etre paré lorsque l'utilisateur souhaite saisir un ultimecrditor: select dédoublonné
        If gintUltimate = 1 Then
            SMRRemplirComboUltimateCreditorDest(objTableCodesUltimateDebtor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdDest)
            cbosUltimateCreditor.ResetText()
            ' With more than one item, index 1 is selected, not index 0.
            If cbosUltimateCreditor.Items.Count > 1 Then cbosUltimateCreditor.SelectedIndex = 1

        End If

    End Sub


    ''' <summary>
    ''' Runs once per arming of blnActiverEventCboLeave, which it clears at once; a list selection
    ''' also clears it, so only typed text is handled here. Empty text or "Nouveau....." resets the
    ''' form; other text is treated as a new recipient.
    ''' </summary>
    Private Sub cbosCodeDest_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave

        If Not blnActiverEventCboLeave Then Exit Sub
        blnActiverEventCboLeave = False

        'Apres validation de la fiche, Ajouter lié ou non le destinataire a la societé selectionnée?
        blnAjouterDestASocieteSelectionnee = False

        ' Verifier si l'element selectionné est la valeur <Tous les elements>
        If cbosCodeDest.Text = "" Or cbosCodeDest.Text = "Nouveau....." Then
            ViderChamps(True)
            blnActionChkFiltre = False
            chkFiltre.Checked = False
            SauvegarderDonnees(False, False)

        Else
            'Charger les informations dans les differentes zones
            ViderChamps(False)

            'Verifier si le destinataire est vérouillée pour annuler la sauvegarde
            ConnexionLiberrerElements(gintIdUtilisateur, True)

            'Afficher le destinataire dans la zone destinataire
            intIdDest = -1
            txtRaisonSociale.Focus()
            SauvegarderDonnees(False, False)

        End If

    End Sub


    ''' <summary>
    ''' Same pattern as the recipient combo, for the account. The DOD_CODE read at the end runs even
    ''' while events are disabled.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then

            'Le compte n'est plus modifié par la selection d'un autre compte
            blnActiverEventCboLeave = False

            ' Verifier si l'element selectionne est la valeur <Tous les elements>
            If cbosCompte.SelectedIndex = -1 OrElse (Not chkFiltre.Checked AndAlso (cbosCompte.Items.Count >= 2 And Not cbosCompte.SelectedIndex <> cbosCompte.Items.Count - 1)) Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)
            Else
                ' Afficher le compte selectionné dans la zone correspondante
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False)
            End If

            If Not chkFiltre.Checked AndAlso cbosCompte.Focused Then cbosCompte.SelectionStart = cbosCompte.Text.Length()
        End If

        'Lorsque une ligne est selectionnée dans la dao on garde l'id de la ligne selectionnée 
        intDodCodeSelectionne = -1
        If Not IsNothing(cbosCompte) AndAlso Not IsNothing(cbosCompte.SelectedItem) AndAlso TypeOf (cbosCompte.SelectedItem) Is DataRowView Then
            ' TryParse sets 0 when the value is not numeric, so intDodCodeSelectionne is -1 only
            ' when no DataRowView is selected.
            Integer.TryParse(DirectCast(cbosCompte.SelectedItem, DataRowView)("DOD_CODE"), intDodCodeSelectionne)
        End If
    End Sub

    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            ' Verifier si l'element selectionne est la valeur <Tous les elements>
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False)
            End If
        End If

        ' Runs whatever the state of the Leave flag, whenever IsEmpty does not reject the text.
        If Not IsEmpty(cbosCompte.Text, True) Then blnEditionManuelleDom = True

    End Sub
#End Region

    Private Sub txtNomBanque_EditValueChanged(sender As Object, e As EventArgs) Handles txtNomBanque.EditValueChanged
        ' The assignment changes the text and raises this event again; that pass finds no
        ' apostrophe, so it stops there.
        txtNomBanque.Text = txtNomBanque.Text.Replace("'"c, " "c)
    End Sub

    Private Sub txtCodeBic_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodeBic.EditValueChanged
        ' A full BIC of 8 or 11 characters runs the Leave logic at once; an emptied box clears the
        ' bank name; other lengths do nothing.
        If Not blnActiverEventCboLeave Then Exit Sub
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If
    End Sub
End Class
