Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress
Imports DevExpress.XtraEditors
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports ControlUtil
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports System.Object
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.Common
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraReports.UI

Partial Public Class FormCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Permet de tester l'enregistremnt de la domiciliation
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestMajDomiciliation() As Boolean
        Try
            ' Returns True, meaning nothing to save, when the account combo is missing or empty.
            ' Returns False only when the update fails or throws.
            If Not IsNothing(cbosCompte) Then
                If Not IsNothing(cbosCompte.Text) Then
                    If cbosCompte.Text.ToString = String.Empty Then
                        Return True
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If

            ' -1 means no domiciliation is selected. With nothing to update, the check counts as
            ' passed.
            If intDodCodeSelectionne = -1 Then
                Return True
            End If

            Dim strSqlBD As String = String.Format("DOB_CODE = {0}", intDodCodeSelectionne)

            Dim strAgenceBD As String = RecupererDonneeChamp(ModuleSEPACreditTransfert.BDD,
                                                         "DOMICILIATION_BENEFICIAIRE",
                                                         "DOB_AGENCE",
                                                         strSqlBD)



            ' The comparison ignores case. A change only in letter case is not written to the
            ' database, while the in-memory tables below still receive the text as typed.
            If String.Compare(strAgenceBD, cbosCompte.Text, True) <> 0 Then

                Dim StrReqUpdate As String = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_AGENCE = '" & _
                    cbosCompte.Text.ToString.Replace("'", "''") & "' WHERE DOB_CODE = " & intDodCodeSelectionne.ToString

                'Interrogation de la base
                Dim intnumLigneModifiees As Integer = ExecuterRequete(StrReqUpdate, ModuleSEPACreditTransfert.BDD)

                ' Zero affected rows means no row had this DOB_CODE. This is reported as a
                ' failure, not as nothing to do.
                If intnumLigneModifiees = 0 Then
                    AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT ")
                    Return False
                End If

            End If

            'On met à jour le datatable
            If Not IsNothing(objTableTemp) Then
                ' Only the first row of objTableTemp is written.
                If objTableTemp.Rows.Count > 0 Then
                    If objTableTemp.Columns.Contains("DOB_AGENCE") Then
                        objTableTemp.Rows(0).Item("DOB_AGENCE") = cbosCompte.Text
                    End If
                End If
            End If

            'On met à jour le datatable
            If Not IsNothing(objTableBeneficiaire) Then
                ' Keeps the beneficiary table in line with the database, so later reads see the
                ' new agency without a reload.
                Dim objDr() As DataRow = objTableBeneficiaire.Select("DOB_CODE = " & intDodCodeSelectionne)
                If Not IsNothing(objDr) AndAlso objDr.Length > 0 Then
                    Dim intIndex As Integer = objTableBeneficiaire.Rows.IndexOf(objDr(0))
                    If Not IsNothing(intIndex) AndAlso intIndex <> -1 Then
                        objTableBeneficiaire.Rows(intIndex).Item("DOB_AGENCE") = cbosCompte.Text
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT : " & _
            ex.Message & ex.StackTrace)
            Return False
        End Try



    End Function

    ''' <summary>
    ''' effectue la majorité des tests en lien avec la base indiv pour le créditTransfert
    ''' </summary>
    ''' <returns>
    ''' 0 : Pas de données dans l'ongle CréditTransfert
    ''' 1 : Base de données enregistrée
    ''' 2 : Enregistrement annulé
    ''' 3 : Probleme lors de l'enregistrement
    ''' </returns>
    ''' <remarks>Fusion de GestionTestEnregistrement, TestEnregistrer</remarks>
    Private Function TestEnregistrerCompte() As Integer

        If cbosCompte.Text = "" Then
            Return 0
        End If

        'Création de l'IBAN
        Dim strIban1 As String = RecupererIban()
        strIban1 = strIban1.Trim()

        'Script: on test si le formulaire a été modifié
        If intIdCompte <> -1 Then 'if
            'Modification d'un compte
            Dim donneesFormulaire(18) As String
            donneesFormulaire(0) = cbosCodeBenef.Text
            donneesFormulaire(1) = txtRaisonSociale.Text
            donneesFormulaire(2) = txtAdresse1.Text
            donneesFormulaire(3) = txtAdresse2.Text
            donneesFormulaire(4) = cboCodePays.SelectedValue
            donneesFormulaire(5) = txtMail.Text
            donneesFormulaire(6) = txtReferenceBenef.Text
            donneesFormulaire(7) = cbosCompte.Text
            donneesFormulaire(8) = strIban1
            donneesFormulaire(9) = txtNomBanque.Text
            donneesFormulaire(10) = cboCodePaysBanque.SelectedValue
            donneesFormulaire(11) = txtCodeBic.Text
            donneesFormulaire(12) = txtMontant.getMontant()
            donneesFormulaire(13) = txtReferencePaiement.Text
            donneesFormulaire(14) = txtMotif1.Text
            donneesFormulaire(15) = dtpDateExecution.DateTime
            donneesFormulaire(16) = chkDateExecution.Checked
            donneesFormulaire(17) = cboPaysBDF.SelectedValue
            donneesFormulaire(18) = cboEco.SelectedValue

            Dim i As Integer
            i = 0

            'On boucle sur le tableau pour vérifier les données
            For i = 7 To 9
                ' Only the account name, IBAN and bank name (indexes 7 to 9) are compared here,
                ' although all 19 values are gathered. The first difference decides the result,
                ' since every answer to the question returns.
                If donnees(i) <> donneesFormulaire(i) Then
                    'Afficher un message d'erreur
                    Dim intRep10 As DialogResult = CType(AlerteAfficherMessage(7101), DialogResult)
                    Refresh()

                    Select Case intRep10
                        Case DialogResult.Yes ' On enregistre et on test
                            'Afficher un message d'alerte
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If

                            'bug on test l'iban déja renseigné
                            If strIban1 <> txtIban1.Text Then
                                If SCTEnregistrerSiDoublonIban(strIban1, intIdCompte) = False Then
                                    Return 3
                                End If
                            End If
                            'sauvegarde et fermeture
                            Return 1
                        ' The No answer returns 4, a value outside the list above; the
                        ' duplicate-name prompt below does the same.
                        Case DialogResult.No
                            'enregistre sans rien faire
                            Return 4
                        Case Else 'Annuler
                            Return 3
                    End Select

                End If
            Next

        Else
            'Cas d'une ligne vide
            Dim strSqlFiltre As String
            Dim strSqlTri As String

            ' Rows.Count is converted to Boolean, so zero means an empty table. In that case no
            ' multi-company confirmation is asked before returning.
            If objTableTemp.Rows.Count Then
                ' Single quotes are doubled so a name containing an apostrophe stays a valid
                ' filter literal.
                strSqlFiltre = "DOB_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                strSqlTri = "DOB_AGENCE"
                Dim objDataRows() As DataRow = objTableTemp.Select(strSqlFiltre, strSqlTri, DataViewRowState.CurrentRows)

                'On test si la DOB_AGENCE existe deja dans la table
                If objDataRows IsNot Nothing AndAlso objDataRows.Length <> 0 Then
                    Dim intRep As DialogResult = CType(AlerteAfficherMessage(7305), DialogResult)

                    Refresh()

                    Select Case intRep
                        Case DialogResult.Yes
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If

                            ' An account with the same name already exists, so its DOB_CODE is
                            ' adopted and the save updates that row instead of adding a second
                            ' one. DataTable filters ignore case unless the table's CaseSensitive
                            ' is set.
                            intIdCompte = objDataRows(0)("DOB_CODE")

                            'on test si lIban a été modifié
                            If strIban1 <> txtIban1.Text Then
                                If SCTEnregistrerSiDoublonIban(strIban1, intIdCompte) Then
                                    Return 1
                                Else
                                    Return 3
                                End If
                            End If


                            Return 1 'Enregistre la modification
                        ' On No the existing DOB_CODE is still taken, so later updates target that
                        ' row.
                        Case DialogResult.No
                            'ajout de sécurité afin de modifier le bon id par la suite
                            intIdCompte = objDataRows(0)("DOB_CODE")
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If

                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                End If


                'on test si lIban a été modifié
                If strIban1 <> txtIban1.Text Then
                    If SCTEnregistrerSiDoublonIban(strIban1, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If
                Else
                    Return 2 'Enregistre la modification
                End If
            Else

                'on test si lIban a été modifié
                If strIban1 <> txtIban1.Text Then
                    If SCTEnregistrerSiDoublonIban(strIban1, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If
                Else
                    Return 2 'Enregistre la modification
                End If

            End If
        End If

        ' Reached only for an existing account whose name, IBAN and bank name are unchanged. The
        ' result is the same as for an empty account.
        Return 0

    End Function

    ''' <summary>
    ''' effectue la majorité des tests en lien avec la base indiv pour le créditTransfert
    ''' </summary>
    ''' <returns>
    ''' 1 : Base de données enregistrée
    ''' 2 : Enregistrement annulé
    ''' 3 : Probleme lors de l'enregistrement
    ''' </returns>
    ''' <remarks>Fusion de GestionTestEnregistrement, TestEnregistrer</remarks>
    Private Function TestEnregistrerCreditTransfert() As Integer

        ' Without credit transfer data the result is 3. With rows in objTableTemp the user is
        ' asked (message 6544), and any answer other than Yes gives 3. Otherwise the result is 2
        ' for a new transfer (intIdVir = -1) and 1 for an existing one.
        If TestPresenceBaseCreditTransfert() Then
            'Données présentes dans l'ongle créditTransfert

            If objTableTemp.Rows.Count Then
                'Cas d'une modif 
                Dim intRep3 As DialogResult = CType(AlerteAfficherMessage(6544), DialogResult)
                Refresh()

                Select Case intRep3
                    Case DialogResult.Yes
                        ' On enregistre et on test
                        If intIdVir = -1 Then
                            Return 2
                        Else
                            Return 1
                        End If
                    Case Else
                        Return 3
                End Select

            Else
                'Si pas modif
                If intIdVir = -1 Then
                    Return 2
                Else
                    Return 1
                End If
            End If
        Else
            Return 3
        End If

    End Function


    ''' <summary>
    ''' effectue la majorité des tests en lien avec la base indiv pour le UltimateCreditor
    ''' </summary>
    ''' <returns>
    ''' 0 : rien n'a été modifié dans le ultimate creditor
    ''' 1 : ultimate creditor a été modéfié
    ''' </returns>
    ''' <remarks>Fusion de GestionTestEnregistrement, TestEnregistrer</remarks>
    Private Function TestEnregistrerUltimateCreditor() As Integer

        ' True only when General.gintUltimate is 1.
        Dim bolAgenceRenseignee As Boolean = IIf(General.gintUltimate = 1, True, False)


        Dim intRenseigne As Integer

        'Legerement amelioré pour le cas ou les reglages et la base de donée seraient en conflit donc DOB_BIC avec un ultimate cretior not nullable
        If cbosUltimateCreditor.Text = Nothing OrElse cbosUltimateCreditor.Text = "" OrElse cbosUltimateCreditor.Text = "- Sélectionnez un Bénéficiaire final -" Then
            intRenseigne = 0
        Else
            intRenseigne = 1
        End If


        ' With a Boolean and an Integer, And works bitwise after True becomes -1: -1 And 1 = 1,
        ' read as true, while 0 And 1 = 0. So this passes only when gintUltimate is 1 and a final
        ' beneficiary other than the prompt is chosen.
        If bolAgenceRenseignee And intRenseigne Then 'Test sur l'affichage du compte
            'Test du compte lorsqu'il est affiché

            If cbosUltimateCreditor.Text = "" OrElse cbosUltimateCreditor.Text = "- Sélectionnez un Bénéficiaire final -" Then
                Return 0
            End If

            'Création de l'IBAN
            Dim strIban1 As String = RecupererIban()
            strIban1 = strIban1.Trim()

            'Script: on test si le formulaire a été modifié

            'Modification d'un compte
            Dim donneesFormulaire(19) As String
            donneesFormulaire(0) = cbosCodeBenef.Text
            donneesFormulaire(1) = txtRaisonSociale.Text
            donneesFormulaire(2) = txtAdresse1.Text
            donneesFormulaire(3) = txtAdresse2.Text
            donneesFormulaire(4) = cboCodePays.SelectedValue
            donneesFormulaire(5) = txtMail.Text
            donneesFormulaire(6) = txtReferenceBenef.Text
            donneesFormulaire(7) = cbosCompte.Text
            donneesFormulaire(8) = strIban1
            donneesFormulaire(9) = txtNomBanque.Text
            donneesFormulaire(10) = cboCodePaysBanque.SelectedValue
            donneesFormulaire(11) = txtCodeBic.Text
            donneesFormulaire(12) = txtMontant.getMontant()
            donneesFormulaire(13) = txtReferencePaiement.Text
            donneesFormulaire(14) = txtMotif1.Text
            donneesFormulaire(15) = dtpDateExecution.DateTime
            donneesFormulaire(16) = chkDateExecution.Checked
            donneesFormulaire(17) = cboPaysBDF.SelectedValue
            donneesFormulaire(18) = cboEco.SelectedValue
            donneesFormulaire(19) = cbosUltimateCreditor.Text

            Dim i As Integer
            i = 0

            'On boucle sur le tableau pour vérifier les données
            For i = 19 To 19
                ' donnees must hold at least 20 entries here, or indexing fails. Only the final
                ' beneficiary (index 19) is compared.
                If donnees(i) <> donneesFormulaire(i) Then

                    Return 1
                End If
            Next


            'Cas d'une ligne vide
            Return 0
        Else
            Return 0
        End If
    End Function


    ''' <param name="sender">objet qui a déclenché l'événement KeyDown</param>
    ''' <param name="e">Argument associé à l'événement</param>
    ''' <remarks>Coloriage des champs lorsqu'on les visite</remarks>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim couleurPrecedente As Color

        'Gestion de la validation par la touche Entree
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            ' Enter is turned into Tab to move to the next field. The key still goes on through
            ' the rest of this handler.
            SendKeys.Send("{TAB}")
        End If

        'On colore suivant la particularité du control
        If e.KeyCode = Keys.F8 Then
            'Recuperation du control actif
            Dim ctlActif As Object = subActiveControl1(Me)

            Dim couleurVerr2 As Color = Nothing

            'Si la couleur du focus n'a pas été modif
            If Not Object.Equals(DirectCast(ctlActif, System.Windows.Forms.Control).BackColor, couleurVerr) Then
                couleurVerr2 = couleurVerr
            End If

            'Detection des boutons radio ou on a pas la valeur directe
            If Me.ActiveControl.Name = "chkDateExecution" OrElse DirectCast(ctlActif, System.Windows.Forms.Control).Name = "dtpDateExecution" Then
                If Object.Equals(pnlDateExecution.BackColor, couleurVerr) Then
                    ' couleurPrecedente is never assigned, so it holds Color.Empty. Giving that to
                    ' BackColor makes the control fall back to its default colour, which is how a
                    ' second F8 removes the highlight.
                    pnlDateExecution.BackColor = couleurPrecedente
                    chkDateExecution.BackColor = couleurPrecedente
                Else
                    pnlDateExecution.BackColor = couleurVerr
                    chkDateExecution.BackColor = couleurVerr
                End If
            ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).Name = "cboPaysBDF" Then
                If Object.Equals(cboPaysBDF.BackColor, couleurVerr) Then
                    cboPaysBDF.BackColor = couleurPrecedente
                Else
                    cboPaysBDF.BackColor = couleurVerr

                End If
            ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).GetType.Name = "TextboxMontantEq" Then 'Texbox montantEq


                ' The amount control is compound, and its inner text box carries the colour.
                If Object.Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
                    txtMontant.getTextbox.BackColor = couleurPrecedente
                Else

                    txtMontant.getTextbox.BackColor = couleurVerr

                End If


            ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).Name = "cbosCodeBenef" OrElse DirectCast(ctlActif, System.Windows.Forms.Control).Name = "cbosCompte" OrElse DirectCast(ctlActif, System.Windows.Forms.Control).Name = "cbosBanque" Then

                cbosCodeBenef.BackColor = couleurVerr2
                txtRaisonSociale.BackColor = couleurVerr2
                txtAdresse1.BackColor = couleurVerr2
                txtAdresse2.BackColor = couleurVerr2
                txtMail.BackColor = couleurVerr2
                cboCodePays.BackColor = couleurVerr2
                txtReferenceBenef.BackColor = couleurVerr2
                cbosCompte.BackColor = couleurVerr2
                txtIban2.BackColor = couleurVerr2
                txtIban3.BackColor = couleurVerr2
                txtIban4.BackColor = couleurVerr2
                txtIban5.BackColor = couleurVerr2
                txtIban6.BackColor = couleurVerr2
                txtIban7.BackColor = couleurVerr2
                txtIban8.BackColor = couleurVerr2
                txtIban9.BackColor = couleurVerr2
                txtIban10.BackColor = couleurVerr2
                txtNomBanque.BackColor = couleurVerr2
                txtCodeBic.BackColor = couleurVerr2
                cboCodePaysBanque.BackColor = couleurVerr2

            ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).Name <> "txtCodeBenef" Then
                ' Check boxes, CheckEdit and buttons are left unchanged by F8, and txtCodeBenef is
                ' never coloured here.
                If DirectCast(ctlActif, System.Windows.Forms.Control).GetType.Name = "CheckBox" Then 'Si case à cocher
                ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).GetType.Name = "CheckEdit" Then 'Si case à cocher
                ElseIf DirectCast(ctlActif, System.Windows.Forms.Control).GetType.Name = "SimpleButton" Then 'Si bouton
                Else
                    DirectCast(ctlActif, System.Windows.Forms.Control).BackColor = couleurVerr2
                End If

            End If

        Else
            'Gestion des listes déroulantes
            If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return Then
                ' Only controls whose direct base type is named ComboBox count. A key typed in one
                ' marks the combo as edited, except Enter, which was turned into Tab.
                If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                    blnActiverEventCboLeave = True
                End If
            End If
        End If


    End Sub

    ''' <param name="sender">objet qui a déclenché l'événement KeyDown</param>
    ''' <param name="e">Argument associé à l'événement</param>
    ''' <remarks>Gestion des listes déroulantes</remarks>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' KeyDown runs before KeyPress. For Ctrl+C, the letter key first sets
        ' blnActiverEventCboLeave, and the control character (3) then clears it, so copying from a
        ' combo is not treated as an edit.
        If Asc(e.KeyChar) = 3 Then 'Génération d'un char apres un Ctrl+C
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

    Private Sub FormCreditTransfert_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Dim strNoeudSelectionne As String = General.gstrNoeudSelectionne

        ' For pending transfers, intIdBenef -1 selects the creation page. The beneficiaries node
        ' also opens the pending-transfers topic at #Creer.
        If strNoeudSelectionne = ModuleSEPACreditTransfert.SCT_EN_ATTENTE Then

            If intIdBenef = -1 Then
                AideMajParametres(ModuleSEPACreditTransfert.SCT_EN_ATTENTE, "#Creer", "")

            Else
                AideMajParametres(ModuleSEPACreditTransfert.SCT_EN_ATTENTE, "#Modifier", "")
            End If

        ElseIf strNoeudSelectionne = ModuleSEPACreditTransfert.SCT_BENEFICIAIRES Then

            AideMajParametres(ModuleSEPACreditTransfert.SCT_EN_ATTENTE, "#Creer", "")
        End If

        ' Ajout de l'aide sur le bouton
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <param name="sender">Taile Combo appellant la fonction</param>
    ''' <param name="e">evenement appellant la fonction , (click, keydown...)</param>
    ''' <remarks>Affichage des Données </remarks>
    Private Sub FormCreditTransfert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'chargement des banques
        loadDomiciliations()

        Dim Theme As New ImageList
        Theme.TransparentColor = Color.Transparent

        Dim Ress As System.Resources.ResourceManager
        ' Images are read from a file-based resource set named "images" in the application folder.
        ' The search icon is the only image added, hence index 0.
        Ress = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", Ress, Theme)
        btnListeBanques.ImageList = Theme
        btnListeBanques.ImageIndex = 0


        'Creation d'un datatable pour chacun des combo d'une ONGLET
        CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        CreditTransfert.SCTRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, , blnActiverEventCboSelectChanged)

        'Creation d'un datatable pour chacun des combo d'une ONGLET
        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, , , , blnActiverEventCboSelectChanged)

        RemplirCombosDeclarationBDF()

        ' Each BDF combo starts on its first entry.
        cboEco.SelectedIndex = 0

        cboPaysBDF.SelectedIndex = 0

        RemplirComboGroupe()

        dtpDateExecution.DateTime = Today 'affecte par déaut la date de l'executiion si l'utilisateur nous la précise

        cboFiltre.Visible = False

        ' Selection-change handlers stay off while the form is filled, so
        ' PreRemplirChampsCreditTransfert and the combo resets run without them.
        blnActiverEventCboSelectChanged = False

        'Initialisation des pays de l'UE
        Dim dtbPaysUE As DataTable
        Dim strSqlPaysUE As String = "SELECT * FROM CODE_PAYS WHERE FOR_UE = true;"
        dtbPaysUE = RecupererDonneesBase(strSqlPaysUE, ListeBDD.BPEURO)
        Dim drwPaysUE As DataRow
        ' Builds a space-separated list with a leading space, e.g. rows FR and DE give " FR DE".
        ' It appends to whatever strListePaysUE already holds.
        For Each drwPaysUE In dtbPaysUE.Rows
            strListePaysUE = strListePaysUE & " " & drwPaysUE.Item("FOR_CODE").ToString
        Next


        'Verification s'il le formulaire est en mode modification ou cration
        If intIdVir <> -1 Then
            'Cas d'une modification d'une operation existante

            Me.Text = Traduire("Modification d'un Virement SEPA") '"Modification d'un Virement SEPA"

            'Le panel ou on met le groupe doit avoir une autre taille donc on va calculer a cote
            Dim intHauteurPanelDuGroupe As Integer = Me.pnlGroupe.Size.Height

            cbosCodeBenef.Visible = False
            Me.txtCodeBenef.TabStop = False

            btnEnrEtNouveau.Visible = False
            pnlBoutonsNouveau.Visible = False
            pnlBoutonsModifier.Visible = True


            pnlGroupe.Visible = False

            Me.CancelButton = btnAnnuler

            'on redefini les tailles du formulaire car il na plus de boutons
            gbxBenef.Size = New Size(gbxBenef.Size.Width, gbxBenef.Size.Height - intHauteurPanelDuGroupe)
            gbxEurovirement.Size = New Size(gbxEurovirement.Size.Width, gbxEurovirement.Size.Height - intHauteurPanelDuGroupe)
            Me.Size = New Size(Me.Size.Width, Me.Size.Height - intHauteurPanelDuGroupe)

            PreRemplirChampsCreditTransfert()

            txtMontant.Select()

        Else

            'Cas d'un ajout d'une nouvelle operation

            'Creation d'un datatable pour chacun des combo d'une ONGLET
            CreditTransfert.SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditor, cbosUltimateCreditor, blnActiverEventCboSelectChanged, False, "", intIdBenef)

            cbosUltimateCreditor.SelectedIndex = 0


            Me.Text = Traduire("Nouveau virement SEPA") '"Nouvelle operation"
            txtCodeBenef.Visible = False

            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False

            Me.CancelButton = btnQuitter

            blnActiverEventCboSelectChanged = False

            cbosCodeBenef.SelectedIndex = -1

            cbosCompte.SelectedIndex = -1

            cboCodePays.SelectedIndex = -1

            cboCodePaysBanque.SelectedIndex = -1

            txtCodeBic.ResetText()
            cbosCodeBenef.Select()

            ' Handlers are on only while the FR defaults are set, so those selections raise their
            ' usual events. They are off again before the values are stored.
            blnActiverEventCboSelectChanged = True

            ''On selectionne l'index de l'utilisateur
            cboCodePays.SelectedValue = "FR"

            ''On selectionne l'index de l'utilisateur
            cboCodePaysBanque.SelectedValue = "FR"

            blnActiverEventCboSelectChanged = False

        End If

        'on stocke les valeurs du formulaire au chargement
        SauvegarderDonnees(False, False)
        ' The values were stored just above, after the defaults or the prefill of an existing
        ' transfer, so those do not count as changes. Handlers come back on before the beneficiary
        ' prefill below.
        blnActiverEventCboSelectChanged = True

        'Par defaut à la création

        blnActiverEventCboLeave = False

        'si on ecrit avec le preremplissage automatique
        If intIdBenefPreremplissage <> -1 Then

            ' This selection happens after the stored snapshot with handlers active, so it counts
            ' as a change; hence blnIsModif.
            cbosCodeBenef.SelectedValue = intIdBenefPreremplissage

            txtMontant.Select()
            blnIsModif = True

        End If

        'Adaptation de l'affichage pour le profil afin de ne pas pouvoir créer ou voir des infos client.
        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item( _
                                       TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" _
                                       AndAlso Not General.gblnProfilEnCoursAdministrateur Then


            ' Client fields are locked only when profile management is on, the current profile
            ' forbids client management and the user is not an administrator. The else branch
            ' re-enables them explicitly.
            PanelControlBeneficiaire1.Enabled = False
            txtCodeBic.Enabled = False
            pnlIbanBban.Enabled = False

        Else
            PanelControlBeneficiaire1.Enabled = True
            txtCodeBic.Enabled = True
            pnlIbanBban.Enabled = True

        End If

        ' The form is shown only after all setup, so the intermediate states are never visible.
        GeneralAfficherForm(Me)
    End Sub

End Class
