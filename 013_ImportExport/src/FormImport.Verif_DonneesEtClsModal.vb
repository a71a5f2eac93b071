' Checks and prepares the inputs of an import, handles the form's file drop, keys, panels and
' check lists, and lets worker threads show modal dialogs on the UI thread. Verif_Donnees checks
' that the target database, the import file and the company choice exist. Renseigne_Var_Globales
' then fills the shared import globals and maps the chosen import label to a module name and a
' database file. A background thread calls XtraMessageBoxModal or ClsModalForm.ShowDialog. The
' dialog is posted to the UI thread with BeginInvoke, and the thread sleeps until
' blnAttenteMsgBoxModal or blnAttenteFormModal is cleared there.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports TurboDLL

Partial Public Class FormImport
    Inherits DevExpress.XtraEditors.XtraForm

#Region " DECLARATIONS "

#Region " Structure "
    ''' <summary>
    ''' Structure de Données pour Déterminer le Type Ficher Sélectionné Pour Importation
    ''' </summary>
    Enum EnumTypeImportFichier
        ''' <summary>
        ''' Detail types mostly equal their header type plus 20: ClientPortefeuille 1 pairs with
        ''' EffetsPortefeuille 21, and BeneficiairesVirements 2 pairs with VirementsDomestiques 22.
        ''' EcrituresReleves 3 has no 23, and SocComptesEmetteurs 29 has no header partner.
        ''' </summary>
        Aucun = 0
        ClientPortefeuille = 1
        EffetsPortefeuille = 21
        BeneficiairesVirements = 2
        VirementsDomestiques = 22
        EcrituresReleves = 3
        BeneficiairesVirInt = 4
        VirementsInt = 24
        DestinatairesAVP = 5
        PrelevementsAVP = 25
        BeneficiairesSCT = 6
        VirementsSCT = 26
        DestinataireSDDB2C = 7
        PrelSDDB2C = 27
        DestinataireSDDB2B = 8
        PrelSDDB2B = 28
        SocComptesEmetteurs = 29
    End Enum

    ''' <summary>
    ''' Bundles the settings of a folder import. By default every extension is matched ("*.*"),
    ''' subfolders are searched and remittances are inserted.
    ''' </summary>
    Public Class clsParametresImportationDossier
        ''' <summary>
        ''' Left as Nothing by default, so a caller must assign a list before iterating it.
        ''' </summary>
        Public lstTypesImportDossier As List(Of EnumTypeImportFichier) = Nothing
        Public strCheminDossierImport As String = String.Empty
        Public blnInsererRemises As Boolean = True
        Public extensionFichier As String = "*.*"
        Public isRechercheRecursive As Boolean = True
        Public strCheminBDD As String = String.Empty
        ''' <summary>
        ''' -1 is the same marker that Verif_Donnees treats as no company selected, in its string
        ''' form "-1".
        ''' </summary>
        Public intSocCode As Integer = -1

    End Class
#End Region
#End Region

#Region " CONTROLES "

#Region " _Renseigne_Var_Globales() "
    ''' <summary>
    ''' Splits the import path into folder, name and extension, copies the database folder and
    ''' company, then sets the module and database file from the label. The database name first
    ''' takes strBaseCibleSelec, and every matched label overwrites it with its own file. An unknown
    ''' label throws and the catch shows it and returns False, but by then the path, folder and
    ''' company globals have already been overwritten.
    ''' </summary>
    Private Function Renseigne_Var_Globales(ByVal strChoix As String) As Boolean
        'Valeurs Retournées 
        'True : Alimentée Avec Succès
        'False : Echec Lors De l'Alimentation
        'Description : Alimente Les Variables Globales en Fonction de la Sélection Utilisateur.
        Try
            '#CHEMIN DU FICHIER À IMPORTER
            gstrCheminFichierImp = System.IO.Path.GetDirectoryName(Me.txtFichierImport.Text)
            gstrNomFichierSource = System.IO.Path.GetFileName(Me.txtFichierImport.Text)
            gstrExtFichierSource = System.IO.Path.GetExtension(Me.txtFichierImport.Text)
            '#CHEMIN DE LA BASE-DE-DONNEES
            gstrCheminDonneesImp = Me.txtCheminBasesDeDonnees.Text
            gstrNomBaseImp = strBaseCibleSelec
            gstrNumSocImp = strCodeSocSelec
            ' Several labels share one database file: "Effets" and "Clients" both use
            ' SE_PtfW.accdb, and three labels use SE_VIRW.accdb.
            Select Case strChoix
                Case "Destinataires SEPAmail"
                    gstrModuleImp = "Destinataires SEPAmail"
                    gstrNomBaseImp = "SE_SMR.accdb"
                Case "Demandes de règlement SEPAmail"
                    gstrModuleImp = "Demandes de règlement SEPAmail"
                    gstrNomBaseImp = "SE_SMR.accdb"
                Case "Effets"
                    gstrModuleImp = "Effets"
                    gstrNomBaseImp = "SE_PtfW.accdb"
                Case "Clients"
                    gstrModuleImp = "Clients"
                    gstrNomBaseImp = "SE_PtfW.accdb"
                Case "Virements"
                    gstrModuleImp = "Virements"
                    gstrNomBaseImp = "SE_VIRW.accdb"
                Case "Virements Internationaux"
                    gstrModuleImp = "Virements Internationaux"
                    gstrNomBaseImp = "SE_VIRINTW.accdb"
                Case "Bénéficiaires"
                    gstrModuleImp = "Bénéficiaires"
                    gstrNomBaseImp = "SE_VIRW.accdb"
                Case "bénéficiaires depuis fichier BIC/IBAN"
                    gstrModuleImp = "bénéficiaires depuis fichier BIC/IBAN"
                    gstrNomBaseImp = "SE_VIRW.accdb"
                Case "Bénéficiaires Internationaux"
                    gstrModuleImp = "Bénéficiaires Internationaux"
                    gstrNomBaseImp = "SE_VIRINTW.accdb"
                Case "Prélèvements"
                    gstrModuleImp = "Prélèvements"
                    gstrNomBaseImp = "SE_PREW.accdb"
                Case "Destinataires"
                    gstrModuleImp = "Destinataires"
                    gstrNomBaseImp = "SE_PREW.accdb"
                Case "bénéficiaires SEPA"
                    gstrModuleImp = "bénéficiaires SEPA"
                    gstrNomBaseImp = "SE_SEPA_CT.accdb"
                Case "Virements SEPA"
                    gstrModuleImp = "Virements SEPA"
                    gstrNomBaseImp = "SE_SEPA_CT.accdb"
                Case "Destinataires de Prélèvements SEPA Business to Business"
                    gstrModuleImp = "Destinataires de Prélèvements SEPA Business to Business"
                    gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                Case "Destinataires de prélèvements SEPA Business to Client"
                    gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client"
                    gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Case "Prélèvements SEPA Business to Business"
                    gstrModuleImp = "Prélèvements SEPA Business to Business"
                    gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                Case "Prélèvements SEPA Business to Client"
                    gstrModuleImp = "Prélèvements SEPA Business to Client"
                    gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Case "Mandats SDD Business to Business"
                    gstrModuleImp = "Mandats SDD Business to Business"
                    gstrNomBaseImp = "SE_SEPA_DD_B2B.accdb"
                Case "Mandats SDD Business to Client"
                    gstrModuleImp = "Mandats SDD Business to Client"
                    gstrNomBaseImp = "SE_SEPA_DD.accdb"
                Case "Ecritures"
                    gstrModuleImp = "Ecritures"
                    gstrNomBaseImp = "SE_RELW.accdb"
                ' The only case whose module name differs from the label that selects it.
                Case "Sociétés et comptes émetteurs"
                    gstrModuleImp = "Informations relatives aux sociétés"
                    gstrNomBaseImp = "SE_SOCW.accdb"
                ' Any label not listed here ends in the catch below, so the function returns
                ' False.
                Case Else
                    Throw New Exception(MessErreur.MessageErreur(2006, "", ""))
            End Select
            Return True
        Catch ex As Exception
            Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Renseigne_Var_Globales. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return False
        End Try
    End Function
#End Region

#Region " _Verif_Donnees() "

    ''' <summary>
    ''' Runs three checks in order and stops at the first failure: the database file, then the
    ''' import file, then the company. For the first two, focus moves to the field at fault and its
    ''' text is selected, so the user can retype it once the message closes.
    ''' </summary>
    Private Function Verif_Donnees() As Boolean
        'Valeurs Retournées 
        'True : Vérification Effectuée avec Succès
        'False : Echec Lors de la Vérificaiton
        'Description : Vérifie La Validité Des Données Importées Avant de lancer la Vérification des données
        Try
            'Test Existence Bases De Données
            If System.IO.File.Exists(System.IO.Path.Combine(Me.txtCheminBasesDeDonnees.Text, strBaseCibleSelec)) = False Then
                txtCheminBasesDeDonnees.Focus()
                txtCheminBasesDeDonnees.SelectAll()
                Throw New Exception(MessErreur.MessageErreur(1004, strBaseCibleSelec, ""))
            End If
            'Vérification Existence Fichier Import
            If System.IO.File.Exists(txtFichierImport.Text) = False Then
                txtFichierImport.Focus()
                txtFichierImport.SelectAll()
                Throw New Exception(MessErreur.MessageErreur(1005, "", ""))
            End If
            'Vérification Sélection Société
            If strCodeSocSelec = "-1" AndAlso Me.XTC.SelectedTabPage.Name() <> Me.SOC_COMPTES_EMETTEURS.Name Then
                Throw New Exception(MessErreur.MessageErreur(2007, "", ""))
            End If
            Return True
        Catch ex As Exception
            Main.frmImport.XtraMessageBoxModal("Une erreur inconnue s'est produite dans Verif_Donnees. Détail : " & vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Only the first dropped path is kept and any others are ignored. A null or empty list leaves
    ''' the text unchanged.
    ''' </summary>
    Private Sub txtFichierImport_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtFichierImport.DragDrop
        Dim fileListBoard As String() = Nothing
        fileListBoard = CType(e.Data.GetData(DataFormats.FileDrop), String())
        If fileListBoard Is Nothing OrElse fileListBoard.Length <= 0 Then
            Return
        End If

        Me.txtFichierImport.Text = fileListBoard(0)
    End Sub

    ''' <summary>
    ''' Shows the copy cursor only for a file list. Any other data is refused, so DragDrop sees only
    ''' file drops.
    ''' </summary>
    Private Sub txtFichierImport_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtFichierImport.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub FormImport_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.btnQuitter.PerformClick()
        End If
    End Sub
#End Region

#Region "Methode Modale FenetreDevExpress"
    Private Delegate Sub ShowModalFormHandler(ByRef Clsmsgbox As ClsModalForm)
    ''' <summary>
    ''' Off the UI thread, the wait flag is set before posting this same call, so the polling caller
    ''' cannot see False before the dialog has run. On the UI thread, the report dialog is shown,
    ''' its result is stored in objClsModalForm.dr, and then the flag is cleared.
    ''' </summary>
    Public Sub ShowModalFormDialog(ByRef objClsModalForm As ClsModalForm)

        If Me.InvokeRequired Then
            blnAttenteFormModal = True
            ' The argument is a class instance, so the dr written by the posted call is visible to
            ' the caller that is still polling.
            Me.BeginInvoke(New ShowModalFormHandler(AddressOf ShowModalFormDialog), New Object() {objClsModalForm})
            Exit Sub
        End If
        Dim clsForm As Form = Nothing

        clsForm = New FormRapportImportation("")
        objClsModalForm.dr = clsForm.ShowDialog()
        clsForm.Dispose()


        ' Clearing the flag ends the Sleep loop in ClsModalForm.ShowDialog.
        blnAttenteFormModal = False
    End Sub

    ''' <summary>
    ''' Carries a message box's arguments to the UI thread and brings the button clicked back in
    ''' drResultat.
    ''' </summary>
    Private Class ClsModalMsgBox
        Public Sub New(ByVal Message As String, ByVal Titre As String, ByVal Optional Buttons As MessageBoxButtons = MessageBoxButtons.OK, ByVal Optional icons As MessageBoxIcon = MessageBoxIcon.Warning, ByVal Optional ButtonDefault As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1)
            Me.strCaptionMsgbox = Titre
            Me.StrContenuMsgBox = Message
            Me.MsgBoxButtons = Buttons
            Me.IconMsgBox = icons
            Me.MsgBoxDefaultButton = ButtonDefault
        End Sub
        ''' <summary>
        ''' Stays None until the UI thread has shown the box.
        ''' </summary>
        Public drResultat As DialogResult = Windows.Forms.DialogResult.None
        Public MyDevExpressMsgbox As DevExpress.XtraEditors.XtraMessageBox = Nothing
        Public strCaptionMsgbox As String
        Public StrContenuMsgBox As String
        Public MsgBoxButtons As MessageBoxButtons = MessageBoxButtons.OK
        Public IconMsgBox As MessageBoxIcon = MessageBoxIcon.Warning
        Public MsgBoxDefaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1
    End Class
    Private Delegate Function ShowModalMsgBoxHandler(ByRef Clsmsgbox As ClsModalMsgBox) As DialogResult
    ''' <summary>
    ''' Off the UI thread, it sets the wait flag, posts itself and returns None at once. The real
    ''' answer arrives later in Clsmsgbox.drResultat.
    ''' </summary>
    Private Function ShowModalMsgBoxDialog(ByRef Clsmsgbox As ClsModalMsgBox) As DialogResult
        If Me.InvokeRequired Then
            blnAttenteMsgBoxModal = True
            Me.BeginInvoke(New ShowModalMsgBoxHandler(AddressOf ShowModalMsgBoxDialog), New Object() {Clsmsgbox})
            Return System.Windows.Forms.DialogResult.None
        End If

        ' Now on the UI thread, where IsBackground is False, so XtraMessageBoxModal takes its
        ' direct Show path and does not post again.
        Clsmsgbox.drResultat = Main.frmImport.XtraMessageBoxModal(Clsmsgbox.StrContenuMsgBox, Clsmsgbox.strCaptionMsgbox, Clsmsgbox.MsgBoxButtons, Clsmsgbox.IconMsgBox, _
                                                                  Clsmsgbox.MsgBoxDefaultButton)

        blnAttenteMsgBoxModal = False

        Return Clsmsgbox.drResultat
    End Function
    ''' <summary>
    ''' Branches on IsBackground, not on InvokeRequired, so a foreground thread other than the UI
    ''' thread calls Show directly. Background threads go through Main.frmImport, and its wait flag
    ''' is the one they poll.
    ''' </summary>
    Public Function XtraMessageBoxModal(ByVal strMessage As String, ByVal Titre As String, Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icons As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal ButtonDefault As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        If System.Threading.Thread.CurrentThread.IsBackground = False Then
            Return DevExpress.XtraEditors.XtraMessageBox.Show(strMessage, Titre, Buttons, icons, ButtonDefault)
        Else
            Dim Message = New ClsModalMsgBox(strMessage, Titre, Buttons, icons, ButtonDefault)
            Main.frmImport.ShowModalMsgBoxDialog(Message)
            ' Blocks the worker until the UI thread clears the flag. It checks every 100 ms, so
            ' the result can arrive up to 100 ms after the box closes.
            Do While Main.frmImport.blnAttenteMsgBoxModal
                System.Threading.Thread.Sleep(100)
            Loop

            Return Message.drResultat

        End If

    End Function

    ''' <summary>
    ''' The form counterpart of ClsModalMsgBox: it holds the requested form and receives the dialog
    ''' result in dr.
    ''' </summary>
    Public Class ClsModalForm

        Enum Type_Form
            FormRapport = 2
        End Enum

        Public Sub New(ByVal _Formulaire As Type_Form, ByRef _frmImportModal As FormImport, ByVal _strContenu As String, ByVal _strTitre As String)
            Me.Formulaire = _Formulaire
            Me.frmImportModal = _frmImportModal
            Me.strContenu = _strContenu
            Me.strTitre = _strTitre
        End Sub
        Private frmImportModal As FormImport
        ''' <summary>
        ''' A null owner form returns Nothing, which converts to DialogResult.None (0). On the UI
        ''' thread the dialog runs synchronously and the flag is already False, so the loop is
        ''' skipped.
        ''' </summary>
        Public Function ShowDialog() As DialogResult
            If IsNothing(frmImportModal) Then
                Return Nothing
            End If
            frmImportModal.ShowModalFormDialog(Me)
            Do While frmImportModal.blnAttenteFormModal
                System.Threading.Thread.Sleep(100)
            Loop

            Return Me.dr
        End Function
        Public tag As Object
        Public dr As DialogResult = DialogResult.None
        Public Formulaire As Type_Form
        Public strContenu As String = String.Empty
        Public strTitre As String = String.Empty
        Private intProgression As Integer = -1
    End Class
#End Region

#Region " CONTROLES "
#Region " cboSociete "
    ''' <summary>
    ''' EditValue is converted to a string, and Verif_Donnees compares it with "-1".
    ''' </summary>
    Private Sub cboSocieteImport_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSocieteImport.EditValueChanged
        strCodeSocSelec = Me.cboSocieteImport.EditValue
    End Sub
#End Region

    ''' <summary>
    ''' Opens the paste form with the current import folder, the active tab name and the company
    ''' table. On OK, the company returned in frmAjout.Tag is applied, and any failure there is
    ''' ignored. If a file name is waiting in strNomFichierImportParCopierColler, the form switches
    ''' to single-file mode and starts the import. Exceptions from the whole sequence are swallowed
    ''' silently.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles sbImportParCopierColler.Click
        Using frmAjout As New FormAjoutParCopierColler(System.IO.Path.GetDirectoryName(Me.txtFichierImport.Text), Me.XTC.SelectedTabPage.Name, DataTableSoc)
            Try
                Dim drResultat = frmAjout.ShowDialog()
                If drResultat = Windows.Forms.DialogResult.OK Then
                    Try
                        Me.cboSocieteImport.EditValue = frmAjout.Tag
                        Main.gstrNumSocImp = Me.cboSocieteImport.EditValue
                    Catch
                    End Try
                    If Not IsNothing(strNomFichierImportParCopierColler) AndAlso strNomFichierImportParCopierColler <> String.Empty Then
                        Me.chkImportFichier.Checked = True
                        Me.txtFichierImport.Text = strNomFichierImportParCopierColler
                        ' Cleared before the import is triggered, so a later OK with no new file
                        ' does not import the same file again.
                        strNomFichierImportParCopierColler = ""
                        Me.BtnImport.PerformClick()
                    End If
                End If
            Catch ex As Exception
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' txtFichierImport holds either a file or a folder, depending on this box. The extension and
    ''' recursive-search options apply only to folder mode.
    ''' </summary>
    Private Sub chkImportFichier_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkImportFichier.CheckedChanged
        panImportDossier.Visible = Not chkImportFichier.Checked
        panImportFichier.Visible = chkImportFichier.Checked
        chkGestionAutoCycleVieMandat.Location = New Point(171, 447)

        lblExtension.Visible = Not chkImportFichier.Checked
        strExtension.Visible = Not chkImportFichier.Checked
        chkRechercheRecursive.Visible = Not chkImportFichier.Checked

        If chkImportFichier.Checked = False Then
            ' On switching to folder mode, if the current value is not an existing folder, it is
            ' prefilled with the profile's remittance folder, or else StartupPath\REMISES. If
            ' neither exists, the value is left as it was.
            If Not IO.Directory.Exists(txtFichierImport.EditValue) Then

                If gProfil IsNot Nothing AndAlso IO.Directory.Exists(gProfil.CHEMINREMISES) Then
                    txtFichierImport.EditValue = gProfil.CHEMINREMISES
                ElseIf IO.Directory.Exists(IO.Path.Combine(Application.StartupPath(), "REMISES")) Then
                    txtFichierImport.EditValue = IO.Path.Combine(Application.StartupPath(), "REMISES")
                End If
            End If
        End If

        ' The mandate life-cycle option is shown only in single-file mode on the SDD_B2C or
        ' SDD_B2B tabs. In that case it moves up to y = 403.
        chkGestionAutoCycleVieMandat.Visible = False
        If panImportDossier.Visible Then
            chkGestionAutoCycleVieMandat.Location = New Point(171, 447)
        Else
            If Me.XTC.SelectedTabPage.Name = "SDD_B2C" OrElse Me.XTC.SelectedTabPage.Name = "SDD_B2B" Then
                chkGestionAutoCycleVieMandat.Visible = True
                chkGestionAutoCycleVieMandat.Location = New Point(171, 403)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Item 0 works as "all": checking it checks every enabled item and unchecks the disabled ones,
    ''' and unchecking it clears the whole list. _blnActiverEvenement is turned off during the bulk
    ''' change so the handler does not react to its own changes.
    ''' </summary>
    Private Sub clbTypeElementsImportes_ItemChecking(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckingEventArgs) Handles clbTypeElementsImportes.ItemChecking
        If Not _blnActiverEvenement Then Exit Sub
        If e.Index = 0 Then
            If e.NewValue = CheckState.Checked Then
                _blnActiverEvenement = False
                For Each item As CheckedListBoxItem In clbTypeElementsImportes.Items
                    If item.Enabled Then
                        item.CheckState = CheckState.Checked
                    Else
                        item.CheckState = CheckState.Unchecked
                    End If

                Next
                _blnActiverEvenement = True
            Else
                _blnActiverEvenement = False
                clbTypeElementsImportes.UnCheckAll()
                _blnActiverEvenement = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the report form directly on the calling thread, with no marshalling, and disposes it
    ''' when it closes.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        Dim frm As New FormRapportImportation("")
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub chkGestionAutoCycleVieMandat_CheckedChanged(sender As Object, e As EventArgs) Handles chkGestionAutoCycleVieMandat.CheckedChanged
        ' Writes the new state at once to the INI section IMPEXP, key GestionAutoCycleMandat, as
        ' the text "True" or "False".
        GestionDesFichiersIni.EcrireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "IMPEXP", "GestionAutoCycleMandat", chkGestionAutoCycleVieMandat.Checked.ToString)
    End Sub

    Private Sub chkSMRGroupe_CheckedChanged(sender As Object, e As EventArgs) Handles chkSMRGroupe.CheckedChanged
        ' The group name can be edited only while grouping is checked.
        txtSMRNomGroupe.Enabled = chkSMRGroupe.Checked
    End Sub
#End Region

End Class
