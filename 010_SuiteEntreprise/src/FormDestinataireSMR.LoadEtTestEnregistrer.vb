Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Identifiant de la table temporaire"
#End Region
#Region "Tables"


#End Region
#Region "Booléens"
#End Region

    Private Const GROUPE_DETAIL As Integer = 10

#Region "Evènement de la forme"

#Region "Fermer la forme (F4)"
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '--- récupération de la touche [Entrée] dans l'objet Me.tlbMain
        If e.KeyCode = Keys.Enter Or e.KeyCode = 13 Then SendKeys.Send("{TAB}")

        '--- pose flag si le dernier objet ayant le focus était une combo
        If (e.KeyCode <> Keys.Enter And e.KeyCode <> 13) Then
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = System.Windows.Forms.Keys.Cancel Then

            '--- annulation du pose du flag si le dernier objet ayant le focus était une combo
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = False

        End If
    End Sub
#End Region

    Private Sub FormDestinataireSMR_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        If intIdDest = -1 Then
            AideMajParametres(ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, "#Creer", "")
        Else
            AideMajParametres(ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, "#Modifier", "")
        End If

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub


#Region "Création forme"
    Private Sub FormDestinataireSMR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '--- Initialiser le format d'un texte
        RepositoryItemTextEditCFONB.Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)

        '--- Initialise le format d'un montant
        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(GROUPE_DETAIL, 2)

        '--- Déclaration de la liste d'images
        Dim objImageList As New ImageList
        ' mis pour afficher la transparence des icones
        objImageList.TransparentColor = System.Drawing.Color.Transparent

        '--- Ajout de l'image via la procédure
        Dim resmanAffichageImages As System.Resources.ResourceManager
        resmanAffichageImages = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        General.GeneralAjouterImage("toolbar_rechercher", resmanAffichageImages, objImageList)

        '--- Determination de l'image à afficher sur le bouton
        btnListeBanques.ImageList = objImageList
        btnListeBanques.ImageIndex = 0

        '--- Remplissage du code DESTINATAIRE
        SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")


        '--- Remplissage du combo pays banque
        SMRRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)

        '--- Remplissage du combo pays destinataire
        VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

        blnActiverEventCboSelectChanged = False

        If intIdDest <> -1 Then        'Destinataire existant 

            Me.Text = Traduire("Modification d'un destinataire")

            '--- Recherche du profil correspondant à l'utilisateur en cours
            '--- Si l'utilisateur est sous profil GRC
            If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                btnHistorique.Enabled = False
            Else
                btnHistorique.Enabled = True
            End If

            '--- Remplir le tableau de GRCDESTINATAIRE en fonction de l'ID dest
            cbosCodeDest.SelectedValue = intIdDest
            RemplirChampsDest(cbosCodeDest.SelectedValue)
            Afficher(GROUPE_DETAIL)

        Else

            Me.Text = Traduire("Nouveau Destinataire")
            cbosCodeDest.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            txtCodeBic.ResetText()

            PreremplirDataGridGroupe()

            Afficher(GROUPE_DEFAUT)

        End If

        '--- Initialise les valeurs par défaut pour comparer pour l'enregistrement
        SauvegarderDonnees(False, False, False)

        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        If intIdDest = -1 Then
            cboCodePays.SelectedValue = "FR"
            cboCodePaysBanque.SelectedValue = "FR"
        End If

        If gintUltimate = 1 Then
            btnMontrerUltimate.Visible = True
        End If

        If Me.GridViewGroupe.RowCount = 0 Then
            AfficherPanelGroupeVide()
        End If


        txtQXBANQX.Text = "QX"

    End Sub
#End Region


#Region "Tests avant enregistrement"
    Private Function TestEnregistrerdestinataire() As Integer

        '--- Test la présence de la base destinataire
        If SMRTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text) = False Then
            '--- Annule 
            Call AlerteAfficherMessage(8124, "", "", "")
            Return cTestEnregistrerAnnuler
        End If

        '==================================================================================
        '   Vérifier s'il y a eu modification dans un des champs du destinatre
        '==================================================================================

        If objTableTemp.Rows.Count = 0 Then   'donc destinataire absent de la base
            Return cTestEnregistrerExisteEtOKPourEnregistrer
        Else
            If intIdDest <> -1 Then ' dest existant
                Dim strIbanModif As String
                Dim strQXBANIdentifiantInterneBICModif As String

                strIbanModif = RecupererIban.Trim
                strQXBANIdentifiantInterneBICModif = RecupererQXBAN.Trim

                '--- Remplissage du tableau de données contenant les informations actuelles de l'écran
                'donnees(i) --> correspond à la ieme case du tableau dans lequel a été sauvegardé les données avant toute modif.
                Dim donneesAenreg(12) As String

                donneesAenreg(0) = cbosCodeDest.Text
                donneesAenreg(1) = txtRaisonSociale.Text
                donneesAenreg(2) = txtAdresse1.Text
                donneesAenreg(3) = txtAdresse2.Text
                donneesAenreg(4) = CStr(cboCodePays.SelectedValue)
                donneesAenreg(5) = txtIdentification.Text
                donneesAenreg(6) = txtMail.Text
                donneesAenreg(7) = cbosCompte.Text
                donneesAenreg(8) = strIbanModif
                donneesAenreg(9) = txtNomBanque.Text
                donneesAenreg(10) = strQXBANIdentifiantInterneBICModif
                donneesAenreg(11) = CStr(cboCodePaysBanque.SelectedValue)
                donneesAenreg(12) = txtCodeBic.Text


                Dim i As Integer
                For i = 0 To 6     '<< debut groupes
                    If donnees(i) <> donneesAenreg(i) Then

                        If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                        Return cTestEnregistrerExiste
                    End If
                Next


            Else        '--- Pour l'ajout d'un nouveau destinataire


                Dim strFiltre As String
                Dim strTri As String
                Dim dvrTempo() As DataRow
                Dim enumReponse As DialogResult
                strFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                strTri = "SOC_CODE ASC"

                dvrTempo = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)

                If Not dvrTempo Is Nothing AndAlso dvrTempo.Length <> 0 Then

                    'Alerte destinataire existant dans table SMR_Destinataire avec code et nom de société
                    enumReponse = AlerteAfficherMessage(7301, "", "", "")
                    Refresh()

                    Select Case enumReponse

                        Case Windows.Forms.DialogResult.Yes  'modifier destinataire existant ?

                            If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then

                                'Modifier
                                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                                intIdDest = objTableTemp.Rows(0)("ID_DEST") 'Recup id dest pour transfert dans la suite
                                TestEnregistrerdestinataire = cTestEnregistrerExiste
                                Exit Function
                            Else
                                Call AlerteAfficherMessage(8832, "", "", "")
                                Return cTestEnregistrerAnnuler
                            End If

                        Case Windows.Forms.DialogResult.No

                            Return cTestEnregistrerAnnulerEtAfficherFormulaireSuivant

                        Case Else
                            Return cTestEnregistrerAnnuler

                    End Select


                Else

                    '--- Récupération du nom de la société ou est le destinataire existant
                    Dim dvrLigneDest As DataRow = objTableTemp.Rows(0)
                    Dim strNomSociete As String = "(inconnue)"
                    If dvrLigneDest("SOC_CODE") IsNot DBNull.Value Then

                        Dim strRequete As String
                        strRequete = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " + dvrLigneDest("SOC_CODE").ToString + ";"

                        Dim dtbRecherche As DataTable = Nothing
                        dtbRecherche = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If Not dtbRecherche Is Nothing AndAlso dtbRecherche.Rows.Count <> 0 Then _
                            strNomSociete = dtbRecherche.Rows(0)("SOC_NOM")
                    End If

                    'Alerte destinataire existant 
                    Dim enumReponseSociete As MsgBoxResult = AlerteAfficherMessage(6512, strNomSociete, "", "")
                    If enumReponseSociete = MsgBoxResult.Yes Then

                        If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_DEST"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then

                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                            'Modifier
                            intIdDest = objTableTemp.Rows(0)("ID_DEST") 'Recup id dest pour transfert dans la suite
                            blnAjouterDestASocieteSelectionnee = True
                            TestEnregistrerdestinataire = cTestEnregistrerExiste
                            Exit Function
                        Else
                            Call AlerteAfficherMessage(8832, "", "", "")
                            Return cTestEnregistrerAnnuler
                        End If
                    Else
                        'Alerte SUB
                        Return cTestEnregistrerAnnuler
                    End If

                End If
            End If
        End If

        Return cTestEnregistrerPasAFaire
    End Function


    Private Function TestEnregistrerCompte() As Integer

        '===============================================================================================

        '                      test si compte sélectionné

        '===============================================================================================

        If cbosCompte.Text = "" Then
            Return cTestEnregistrerPasAFaire
        End If

        '===============================================================================================

        ' test si changement dans compte sélectionné, on s'appuie sur donnees(7) 

        '===============================================================================================

        '--- Récupération de l'IBAN comme clé unique pour cette table
        Dim strIbanModif As String = RecupererIban.Trim

        Dim strQXBANIdentifiantInterneBICModif As String = RecupererQXBAN.Trim

        If intIdCompte <> -1 Then 'compte sélectionné existant 

            '--- Création du second tableau de donnes contenants les modifications (pre-enregistrement) des informations contenues dans l'écran
            Dim donneesAenreg(12) As String
            donneesAenreg(0) = cbosCodeDest.Text
            donneesAenreg(1) = txtRaisonSociale.Text
            donneesAenreg(2) = txtAdresse1.Text
            donneesAenreg(3) = txtAdresse2.Text
            donneesAenreg(4) = CStr(cboCodePays.SelectedValue)
            donneesAenreg(5) = txtIdentification.Text
            donneesAenreg(6) = txtMail.Text
            donneesAenreg(7) = cbosCompte.Text
            donneesAenreg(8) = strIbanModif
            donneesAenreg(9) = txtNomBanque.Text
            donneesAenreg(10) = strQXBANIdentifiantInterneBICModif
            donneesAenreg(11) = cboCodePaysBanque.SelectedValue
            donneesAenreg(12) = txtCodeBic.Text

            Dim i As Integer
            For i = 7 To 10        '<<end compte
                If donnees(i) <> donneesAenreg(i) Then

                    Dim enumReponse As DialogResult = AlerteAfficherMessage(7101, "", "", "")

                    Refresh()

                    Select Case enumReponse
                        Case Windows.Forms.DialogResult.Yes

                            '--- Confirmation si changement de compte qui est partagé avec des changements dans d'autres sociétés
                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                            ''------------------------------
                            '--- si compte sélectionné (donc existant) 
                            ''--- ATTENTION iiban peut avoir été modifié donc test existence
                            ''------------------------------

                            If (strIbanModif <> txtIban1.Text) AndAlso Not SMREnregistrerSiDoublonIban(strIbanModif, intIdCompte) Then
                                Return cTestEnregistrerAnnuler

                            End If

                            If (strQXBANIdentifiantInterneBICModif <> "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text) AndAlso Not SMREnregistrerSiDoublonQXban(strQXBANIdentifiantInterneBICModif, intIdCompte) Then
                                Return cTestEnregistrerAnnuler

                            End If
                            Return cTestEnregistrerExiste


                        Case Windows.Forms.DialogResult.No
                            Return cTestEnregistrerAnnulerEtAfficherFormulaireSuivant

                        Case Else
                            Return cTestEnregistrerAnnuler

                    End Select
                End If
            Next

        Else    '--- intIdCompte=-1

            'compte non sélectionné, chercher s'il existe
            'Remarque: il est posible que le dest ait déjà ce compte dans une société différente <> de la société sélectionnée

            If objTableTemp.Rows.Count <> 0 Then
                '--- Récupération de la rubrique destinataire dans le dataset pour vérification si un compte existe avec le même destinatraire
                Dim strFiltre As String = "DOD_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                Dim strTri As String = "DOD_AGENCE"
                Dim dvrTempo() As DataRow
                dvrTempo = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                If Not dvrTempo Is Nothing AndAlso dvrTempo.Length <> 0 Then

                    Dim enumReponse As DialogResult = AlerteAfficherMessage(7305, "", "", "")
                    Refresh()

                    Select Case enumReponse

                        Case Windows.Forms.DialogResult.Yes  'modifier compte ?

                            '--- Confirmation si changement de compte qui est partagé avec des changements dans d'autres sociétés
                            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                            'id codeoupeninterest inutile car unique
                            intIdCompte = dvrTempo(0)("DOD_CODE")

                            'Exercice de   " si rubrique a changé tester si doublon sur nouvelle rubrique"
                            'attention nouveau test d'unicité  que si modif sur le champ testé

                            If strIbanModif <> txtIban1.Text Then  '(iban) Then

                                If Not SMREnregistrerSiDoublonIban(strIbanModif, intIdCompte) Then '-----identifiant unique de "Compte" sans RIB
                                    Return cTestEnregistrerAnnuler

                                Else
                                    Return cTestEnregistrerExiste
                                End If
                            Else
                                Return cTestEnregistrerExiste
                            End If

                        Case Windows.Forms.DialogResult.No

                            intIdCompte = dvrTempo(0)("DOD_CODE")

                            Return cTestEnregistrerAnnulerEtAfficherFormulaireSuivant

                        Case Else

                            Return cTestEnregistrerAnnuler

                    End Select

                Else

                    '--- Confirmation si changement de compte qui est partagé avec des changements dans d'autres sociétés
                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

                    'Exercice de sortir "RIB" et chercher si doublon sur la rubrique IBAN

                    If strIbanModif <> txtIban1.Text Then  '(iban) Then

                        If Not SMREnregistrerSiDoublonIban(strIbanModif, intIdCompte) Then '-----identifiant unique de "Compte" sans RIB}
                            Return cTestEnregistrerAnnuler

                        Else
                            'Ajouter compte
                            Return cTestEnregistrerExisteEtOKPourEnregistrer
                        End If
                    Else
                        'Ajouter compte
                        Return cTestEnregistrerExisteEtOKPourEnregistrer
                    End If

                End If

            Else

                If strIbanModif <> txtIban1.Text Then  '(iban) Then

                    If Not SMREnregistrerSiDoublonIban(strIbanModif, intIdCompte) Then '-----identifiant unique de "Compte" sans RIB}
                        Return cTestEnregistrerAnnuler

                    Else
                        'Ajouter compte
                        Return cTestEnregistrerExisteEtOKPourEnregistrer
                    End If
                ElseIf strQXBANIdentifiantInterneBICModif <> "QX" & txtQXBANCle.Text & txtQXBANBIC.Text & txtQXBANIdentifiantInterneBIC.Text Then  '(iban) Then

                    If Not SMREnregistrerSiDoublonQXban(strQXBANIdentifiantInterneBICModif, intIdCompte) Then '-----identifiant unique de "Compte" sans RIB}
                        Return cTestEnregistrerAnnuler

                    Else
                        'Ajouter compte
                        Return cTestEnregistrerExisteEtOKPourEnregistrer
                    End If
                Else

                    'Ajouter compte
                    Return cTestEnregistrerExisteEtOKPourEnregistrer
                End If


            End If

        End If

    End Function

    Private Function TestEnregistrerGroupes() As Integer

        '--- Rend obligatoire la sélection d'un compte
        If cbosCompte.Text = "" Then   'donc dest non sélectionné dans la grille

            Return cTestEnregistrerPasAFaire
        End If

        '--- Vérifie s'il y a eu une modification dans la grille des groupes
        If TestModificationChampsGroupes() = False Then
            Return cTestEnregistrerPasAFaire

        ElseIf (Not objTableTemp Is Nothing) AndAlso (objTableTemp.Rows.Count <> 0) Then

            '--- Confirmation si changement de compte qui est partagé avec des changements dans d'autres sociétés
            If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) = 0 Then Return cTestEnregistrerAnnuler

        End If

        Return cTestEnregistrerExiste

    End Function
#End Region

    Private Function TestEnregistrerUltimateDebtor() As Integer


        '--- S'il y a ultimate
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then

            '--- Rend obligatoire la sélection d'un destinataire final 
            If cbosCodeUltimateDebtorDest.Text <> Nothing Then

                '--- Verifier si aucune sélection d'un destinataire final 
                If cbosCodeUltimateDebtorDest.Text = "" Or cbosCodeUltimateDebtorDest.Text = "- Sélectionnez un Destinataire final -" Then
                    '--- Aucune sélection d'un destinataire final
                    Return cTestEnregistrerPasAFaire
                End If
            Else
                '--- Aucune sélection d'un destinataire final
                Return cTestEnregistrerPasAFaire
            End If

            Dim strIbanModif As String = RecupererIban.Trim
            Dim strQXBANIdentifiantInterneBICModif As String = RecupererIban.Trim
            If strUltimateRs <> "" Then

                '--- Création du second tableau de données contenant les modifications (pre-enregistrement) des informations contenues dans l'écran
                Dim donneesAenreg(17) As String
                donneesAenreg(0) = cbosCodeDest.Text
                donneesAenreg(1) = txtRaisonSociale.Text
                donneesAenreg(2) = txtAdresse1.Text
                donneesAenreg(3) = txtAdresse2.Text
                donneesAenreg(4) = cboCodePays.SelectedValue
                donneesAenreg(5) = txtIdentification.Text
                donneesAenreg(6) = txtMail.Text
                donneesAenreg(7) = cbosCompte.Text
                donneesAenreg(8) = strIbanModif
                donneesAenreg(9) = txtNomBanque.Text
                donneesAenreg(10) = strQXBANIdentifiantInterneBICModif
                donneesAenreg(11) = CStr(cboCodePaysBanque.SelectedValue)
                donneesAenreg(12) = txtCodeBic.Text
                donneesAenreg(13) = cbosCodeUltimateDebtorDest.Text
                donneesAenreg(14) = txtUltimateDebtorAdresse1.Text
                donneesAenreg(15) = txtUltimateDebtorAdresse2.Text
                donneesAenreg(16) = cboUltimateDebtorCodePays.SelectedValue
                donneesAenreg(17) = txtUltimateDebtorIdentification.Text

                Dim i As Integer
                For i = 13 To 17

                    If donnees(i) <> donneesAenreg(i) Then
                        Return cTestEnregistrerExiste
                    End If

                Next

            Else
                If SiDoublonUltimateDebtor(cbosCodeUltimateDebtorDest.Text, intIdDest) Then
                    Return cTestEnregistrerExisteEtOKPourEnregistrer
                Else
                    '--- Annule est revient sur l'écran
                    Return cTestEnregistrerAnnuler
                End If
            End If

        End If

        Return cTestEnregistrerPasAFaire

    End Function
    '--- Fonction qui permet de savoir si un doublon existe (selon la table, le champs, l'ID)
    Function SiDoublonUltimateDebtor(ByVal strUltDbtRs As String, ByVal intIdDest As Integer) As Boolean
        Dim objTableFournie As DataTable
        Dim strRequete As String
        '--- Récupération de l'ID actuel pour vérifier qu'il n'exite pas déjà un code igual dans une autre ligne
        strRequete = " SELECT * " & _
                     "FROM ULTIMATE_DEBTOR " & _
                     " WHERE ULTDBT_RS = '" & Replace(strUltDbtRs, "'", "''") & "'" & _
                     " AND ID_DEST = " & intIdDest & " ; "
        '--- Execution de la requête
        objTableFournie = New DataTable
        objTableFournie = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not objTableFournie Is Nothing Then
            If objTableFournie.Rows.Count <> 0 Then
                AlerteAfficherMessage(5714, "", "", "")
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
#End Region
#Region "Methodes"


    Sub EnableChampsIBANQXBAN()
        Me.txtQXBANBIC.Enabled = True
        Me.txtQXBANCle.Enabled = True
        Me.txtCodeBic.Enabled = True
        Me.txtQXBANIdentifiantInterneBIC.Enabled = True
        Me.txtIban1.Enabled = True
        Me.txtIban2.Enabled = True
        Me.txtIban3.Enabled = True
        Me.txtIban4.Enabled = True
        Me.txtIban5.Enabled = True
        Me.txtIban6.Enabled = True
        Me.txtIban7.Enabled = True
        Me.txtIban8.Enabled = True
        Me.txtIban9.Enabled = True
        Me.txtIban10.Enabled = True

    End Sub
    Sub DisableChampsIBANQXBAN()
        Me.txtQXBANBIC.Enabled = False
        Me.txtQXBANCle.Enabled = False
        Me.txtQXBANIdentifiantInterneBIC.Enabled = False
        Me.txtCodeBic.Enabled = False
        Me.txtIban1.Enabled = False
        Me.txtIban2.Enabled = False
        Me.txtIban3.Enabled = False
        Me.txtIban4.Enabled = False
        Me.txtIban5.Enabled = False
        Me.txtIban6.Enabled = False
        Me.txtIban7.Enabled = False
        Me.txtIban8.Enabled = False
        Me.txtIban9.Enabled = False
        Me.txtIban10.Enabled = False

    End Sub

#End Region

End Class
