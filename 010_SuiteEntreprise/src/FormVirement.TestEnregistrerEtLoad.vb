Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGauges.Win
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.OutilsDiversTurboDll
Imports TurboDLL.GestionFichierXML
Imports StrXmlInteralClass
Imports FormUtil.FormUtilDeux
Imports System.Data.SqlClient


Partial Public Class FormVirement
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Attributes"

    'tableau stockant les données initiales du formulaire (pour savoir lequelles ont changé)

    'id du virement si modifié, -1 sinon

    'booleene indiquant s'il faut ajouter le benef a la societe selectionnee

#End Region

    '----------------------------------------------------------------
    'Procédure qui vérifie si le benef spécifié existe dans la base 
    '----------------------------------------------------------------
    Private Function TestEnregistrerBeneficiaire() As Integer
        'MAJ de la table des benef potentiels
        If VirementsTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) = False Then
            ' A failed lookup aborts with 3 before objTableTemp is read.
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' objTableTemp was just refilled with the beneficiaries matching the entered code. An
        ' empty table returns 2 and Yes returns 1. No returns 4, except in the other-company case,
        ' where any answer other than Yes returns 3. Every cancel or failed step returns 3.
        If objTableTemp.Rows.Count = 0 Then
            Return 2
        Else

            'ON TESTE CECI SI ON MODIFIE UN BENEFICIAIRE
            'SI ON MODIFIE UN BENEFICIAIRE
            If intIdBenef <> -1 Then

                'ON DEFINIT LES NOUVELLES DONNEES
                Dim strTabNouvellesDonneesForm As String()
                ' The array below must keep the same 19 positions in the same order as
                ' strTabDonneesInitialesForm, because fields are compared by index. The RIB parts
                ' are joined with no separator, so "1", "2", "A", "3" gives "12A3".
                Dim strNouveauNoCompte As String

                'NUMERO RIB
                strNouveauNoCompte = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

                '25-JANVIER-2007

                'TABLEAU DES NOUVELLES DONNEES

                strTabNouvellesDonneesForm = New String(18) {chkFiltre.Checked.ToString, cboFiltre.Text, _
                                                             txtCodeBenef.Text, cbosCodeBenef.Text, _
                                                             txtRaisonSociale.Text, _
                                                             cbosCompte.Text, strNouveauNoCompte, _
                                                             txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, _
                                                             cboVilles.Text, txtnumTelephone.Text, _
                                                             txtMontant.getMontant(), txtLibelle.Text, txtReference.Text, _
                                                             chkDateExecution.Checked.ToString, txtDateExecution.Text, dtpDateExecution.Text, txtVille.Text}


                'ON VERIFIE SI LES DONNEES INITIALES ONT CHANGE
                For intCompteur As Integer = 0 To strTabNouvellesDonneesForm.Length - 1

                    'SI ON EST POSE SUR CBOSCODEBENEF
                    If strTabDonneesInitialesForm(3) = strTabNouvellesDonneesForm(3) Then

                        'SI L'UN DES CHAMPS ONT CHANGE OU EST VIDE MAIS PAS LES DEUX, ALORS ON AFFICHE LA QUESTION, SINON ON NE L'AFFICHE PAS ET ON PASSE A LA PROCEDURE D'ENREGISTREMENT
                        If strTabDonneesInitialesForm(4) <> strTabNouvellesDonneesForm(4) OrElse _
                            strTabDonneesInitialesForm(7) <> strTabNouvellesDonneesForm(7) OrElse _
                            strTabDonneesInitialesForm(8) <> strTabNouvellesDonneesForm(8) OrElse _
                            strTabDonneesInitialesForm(9) <> strTabNouvellesDonneesForm(9) OrElse _
                            strTabDonneesInitialesForm(10) <> strTabNouvellesDonneesForm(10) Then

                        ElseIf strTabDonneesInitialesForm(11) = strTabNouvellesDonneesForm(11) Then
                            ' The indices are fixed, so every pass tests the same fields. The
                            ' question is asked on the first pass when the code (3), the name (4),
                            ' the address, postal code or city (7 to 10) or the phone (11)
                            ' changed. Otherwise every pass continues and the function reaches End
                            ' Function, returning Integer's default 0.
                            Continue For
                        End If
                    End If

                    Dim resMsgBox As DialogResult = AlerteAfficherMessage(7104, "", "", "")

                    'on redessine le formulaire pour enlever la msgbox du formulaire
                    Me.Refresh()

                    Select Case resMsgBox
                        Case DialogResult.Yes

                            ' Even after Yes, this further confirmation can still abort with 3.
                            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If

                            'SINON TOUT EST OK, ON POURSUIT LE NORMAL DU FONCTIONNEMENT dU PROCESSUS D'ENREGISTREMENT ET DE VERIFICATION
                            Return 1
                        Case DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select

                Next

            Else
                '25-JANVIER-2007

                '----------------------------------------------
                '          4. TEST TABLEAU TEMPORAIRE
                '----------------------------------------------


                Dim strReq1 As String = "SOC_CODE = " & gintSocieteSelectionne & ""

                Dim strTri As String = "SOC_CODE ASC"

                Dim row() As DataRow = objTableTemp.Select(strReq1, strTri, DataViewRowState.CurrentRows)

                ' A match means the code already exists in the selected company. Because the table
                ' is not empty, no match means it exists only in other companies, which the branch
                ' below handles.
                If row Is Nothing = False And row.Length <> 0 Then

                    'PAGE 4/4-b
                    Dim res As DialogResult = DialogResult.Yes
                    ' When the form is prefilled from virementDomestique, the question is skipped
                    ' and the answer is taken as Yes.
                    If Me.virementDomestique Is Nothing Then
                        res = AlerteAfficherMessage(7302, "", "", "")

                        'on redessine le formulaire pour enlever la msgbox du formulaire
                        Me.Refresh()
                    End If
                    Select Case res
                        Case DialogResult.Yes
                            ' The beneficiary is locked for modification before it is adopted. If
                            ' the lock cannot be taken, the save aborts with 3.
                            Dim blnTest As Boolean = ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), ControlUtil.EtatsVerrou.VERROU_EN_MODIF, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                            If blnTest Then
                                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                    Return 3
                                End If

                                intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                                Return 1
                            Else
                                AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                        Case DialogResult.No
                            ' No still adopts the existing beneficiary id, without taking a lock,
                            ' and returns 4.
                            intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                            Return 4
                        Case Else
                            Return 3
                    End Select

                Else
                    'PAGE 4/4-a :
                    '-------------------
                    '  4.c   _
                    '-------------------

                    'Cas où le RIB existe dans la base associée à un autre code benef non existant dans la societe selectionnee

                    Dim objDataRow As DataRow
                    objDataRow = objTableTemp.Rows(0)
                    ' This text is shown in the message when the row has no company or the company
                    ' name cannot be read.
                    Dim strRaisonSocialeSociete As String = "(inconnue)"
                    If objDataRow("SOC_CODE") Is DBNull.Value = False Then
                        ' SOC_CODE goes through CLng, so only a number is placed in the query
                        ' text.
                        Dim strReq3 As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " + CLng(objDataRow("SOC_CODE")).ToString + ";"
                        Dim objTable As DataTable = Nothing
                        objTable = BaseDeDonnees.RecupererDonneesBase(strReq3, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If objTable Is Nothing = False AndAlso objTable.Rows.Count <> 0 Then
                            strRaisonSocialeSociete = objTable.Rows(0)("SOC_NOM")
                        End If
                    End If


                    Dim res As DialogResult = DialogResult.Yes

                    If Me.virementDomestique Is Nothing Then
                        res = AlerteAfficherMessage(6512, strRaisonSocialeSociete, "", "")
                        'on redessine le formulaire pour enlever la msgbox du formulaire
                        Me.Refresh()
                    End If

                    If res = DialogResult.Yes Then
                        Dim blnTest As Boolean = ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), ControlUtil.EtatsVerrou.VERROU_EN_MODIF, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF, 0, -1)
                        If blnTest Then
                            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If

                            intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                            ' The existing beneficiary is flagged to be linked to the selected
                            ' company as well.
                            blnAjouterBenefASocieteSelectionnee = True
                            Return 1
                        Else
                            AlerteAfficherMessage(8832, "", "", "")
                            Return 3
                        End If
                    Else
                        Return 3
                    End If
                End If
            End If
        End If

    End Function

    '----------------------------------------------------------------
    'Procédure qui vérifie si le compte spécifié existe dans la base
    '----------------------------------------------------------------
    Private Function TestEnregistrerCompte() As Integer
        'intidCompte est un attribut

        'UN SEUL COMPTE EST AUTORISÉ PAR BENEFICIAIRE - VERSION IT - 1
        ' Alors si intidcompte <> -1 alors il est déjà défini donc on teste les données si elles ont changees ou non
        If intIdCompte <> -1 Then

            'ON DEFINIT LES NOUVELLES DONNEES
            Dim strTabNouvellesDonneesForm As String()
            ' This uses the same 19-position layout as the beneficiary test, and only the agency
            ' (5) and the joined RIB (6) are compared. The indices are fixed, so if neither
            ' changed every pass skips and the function ends returning 0.
            Dim strNouveauNoCompte As String

            'NUMERO RIB
            strNouveauNoCompte = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            '25-JANVIER-2007

            'TABLEAU DES NOUVELLES DONNEES

            strTabNouvellesDonneesForm = New String(18) {chkFiltre.Checked.ToString, cboFiltre.Text, _
                                                         txtCodeBenef.Text, cbosCodeBenef.Text, _
                                                         txtRaisonSociale.Text, _
                                                         cbosCompte.Text, strNouveauNoCompte, _
                                                         txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, _
                                                         cboVilles.Text, txtnumTelephone.Text, _
                                                         txtMontant.getMontant(), txtLibelle.Text, txtReference.Text, _
                                                         chkDateExecution.Checked.ToString, txtDateExecution.Text, dtpDateExecution.Text, txtVille.Text}


            'ON VERIFIE SI LES DONNEES INITIALES ONT CHANGE
            For intCompteur As Integer = 0 To strTabNouvellesDonneesForm.Length - 1


                '----------------------------------FORMULAIRE MODIFIE---------------------------------

                'ON TEST SI LE 5EME ELEMENT ET LE 6EME ELEMENT SONT EGAUX
                If strTabDonneesInitialesForm(5) <> strTabNouvellesDonneesForm(5) OrElse strTabDonneesInitialesForm(6) <> strTabNouvellesDonneesForm(6) Then

                    'on propose de créer soit:
                    'le compte selon le RIB
                    'ou modifier le compte selectionne
                    Dim resMsgBox As DialogResult = AlerteAfficherMessage(7101, "", "", "")

                    'on redessine le formulaire pour enlever la msgbox du formulaire
                    Me.Refresh()

                    Select Case resMsgBox
                        Case DialogResult.Yes

                            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If


                            ' A False result from the RIB duplicate check aborts the save with 3.
                            If Not VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                                Return 3
                            End If


                            'SINON TOUT EST OK, ON POURSUIT LE NORMAL DU FONCTIONNEMENT dU PROCESSUS D'ENREGISTREMENT ET DE VERIFICATION
                            Return 1
                        Case DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select


                End If
            Next

        Else

            'UN SEUL COMPTE EST AUTORISÉ PAR BENEFICIAIRE - VERSION IT - 1
            ' Soit si intIdCompte = -1 alors on vérifie s'il existe deja un compte pour le benef, si oui on le selectionne,
            ' si non on affiche un message pour dire quon ajoute le compte

            '-----------------------
            '1. UN SEUL COMPTE AUTORISE
            '-----------------------
            '25-JANVIER-2007


            '----------------------------------------------
            '          A. TEST TABLEAU TEMPORAIRE
            '----------------------------------------------

            If objTableTemp.Rows.Count <> 0 Then

                'UN SEUL COMPTE EST AUTORISÉ PAR BENEFICIAIRE - VERSION IT - 1
                'cas 1 : bénéficiaire existe avec un code existant dans la societe sélectionnée
                'ET un compte existant aussi

                Dim strReq1 As String = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"

                Dim strTri As String = "DOB_AGENCE"

                Dim row() As DataRow = objTableTemp.Select(strReq1, strTri, DataViewRowState.CurrentRows)

                If row Is Nothing = False And row.Length <> 0 Then

                    'PAGE 4/6
                    Dim res As DialogResult = DialogResult.Yes

                    If Me.virementDomestique Is Nothing Then
                        res = AlerteAfficherMessage(7305, "", "", "")
                        'on redessine le formulaire pour enlever la msgbox du formulaire
                        Me.Refresh()
                    End If

                    Select Case res
                        Case DialogResult.Yes
                            If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 3
                            End If

                            ' The matching row's DOB_CODE becomes the account used. Yes then
                            ' returns 1, and No keeps the same account and returns 4.
                            intIdCompte = CInt(row(0)("DOB_CODE"))

                            ' A transfer prefilled from virementDomestique skips the RIB duplicate
                            ' check. The same holds in the two branches below.
                            If Me.virementDomestique Is Nothing = False Then
                                Return 1
                            End If

                            If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                                Return 1
                            Else
                                Return 3
                            End If
                        Case DialogResult.No
                            intIdCompte = CInt(row(0)("DOB_CODE"))
                            Return 4
                        Case Else
                            Return 3
                    End Select

                Else
                    'PAGE 5/6
                    'cas 2
                    If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                        Return 3
                    End If

                    If Me.virementDomestique Is Nothing = False Then
                        ' Here 2 means no existing account of the beneficiary matched the agency.
                        Return 2
                    End If

                    If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If

                End If

            Else
                'PAGE 5/6
                'cas 3
                If Me.virementDomestique Is Nothing = False Then
                    Return 2
                End If

                If VirementsEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    Return 2
                Else
                    Return 3
                End If

            End If
        End If
    End Function

    '-------------------------------------------------------------------------------------------------
    'Procédure qui vérifie si le virement est unique (c-à-d que la paire code virement/soc n'existe pas deja)
    '-------------------------------------------------------------------------------------------------
    Private Function TestEnregistrerVirement() As Integer

        'appel de la procedure qui met à jour la table temp des virements
        If TestPresenceBaseVirement() Then

            ' Rows left in objTableTemp after the refresh count as existing transfers, and Yes
            ' proceeds anyway. A new transfer (intIdVir = -1) returns 2, a changed one returns 1.
            ' No, cancel or a failed refresh returns 3.
            If objTableTemp.Rows.Count <> 0 Then
                Dim resMsgBox As DialogResult = AlerteAfficherMessage(6542, "", "", "")

                'on redessine le formulaire pour enlever la msgbox du formulaire
                Me.Refresh()

                Select Case resMsgBox
                    Case DialogResult.Yes
                        If intIdVir = -1 Then
                            Return 2
                        Else
                            Return 1
                        End If
                    Case DialogResult.No
                        Return 3
                    Case Else
                        Return 3
                End Select
            Else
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

#Region "Evenements clavier"

    'Lorsqu'on appuie sur F8 ==> verrouillage - Variante : remplace entre au lieu de TAB

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Position du curseur
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            ' Enter moves focus as Tab would, through SendKeys.
            SendKeys.Send("{TAB}")
        End If

        'VERROUILLAGE CHAMPS
        If e.KeyCode = Keys.F8 Then

            ' ctlControle is declared Object, so BackColor, Name and GetType are bound at run
            ' time.
            Dim ctlControle As Object = subActiveControl1(Me)
            ' btnCouleur stays the empty Color unless the control is not yet in couleurVerr. F8
            ' therefore toggles: unlocked fields get couleurVerr, and locked ones go back to the
            ' empty color.
            Dim btnCouleur As New Color

            If Not Equals(ctlControle.BackColor, couleurVerr) Then
                btnCouleur = couleurVerr
            End If

            If Me.ActiveControl.Name = "chkDateExecution" OrElse ctlControle.Name = "dtpDateExecution" Then
                If Equals(pnlDateExecution.BackColor, couleurVerr) Then
                    pnlDateExecution.BackColor = Nothing
                    chkDateExecution.BackColor = Nothing
                Else
                    pnlDateExecution.BackColor = couleurVerr
                    chkDateExecution.BackColor = couleurVerr
                End If

            ElseIf ctlControle.GetType.Name = "TextboxMontantEq" Then
                ' The amount control is colored through its inner textbox.
                If Equals(txtMontant.getTextbox.BackColor, couleurVerr) Then
                    txtMontant.getTextbox.BackColor = Nothing
                Else
                    txtMontant.getTextbox.BackColor = couleurVerr
                End If

            Else

                ' Either combo toggles the whole beneficiary and account block together, based on
                ' the state of the focused control.
                If ctlControle.Name = "cbosCodeBenef" _
                OrElse ctlControle.Name = "cbosCompte" _
                 Then
                    cbosCodeBenef.BackColor = btnCouleur
                    txtRaisonSociale.BackColor = btnCouleur
                    txtAdresse1.BackColor = btnCouleur
                    txtAdresse2.BackColor = btnCouleur
                    txtnumCodePostal.BackColor = btnCouleur
                    txtVille.BackColor = btnCouleur
                    txtnumTelephone.BackColor = btnCouleur
                    cbosCompte.BackColor = btnCouleur
                    txtnumRib1.BackColor = btnCouleur
                    txtnumRib2.BackColor = btnCouleur
                    txtRib3.BackColor = btnCouleur
                    txtnumRib4.BackColor = btnCouleur

                ElseIf ctlControle.Name = "txtCodeBenef" Then

                Else

                    ' Check boxes and check edits keep their color.
                    If ctlControle.GetType.Name = "CheckBox" Then

                    ElseIf ctlControle.GetType.Name = "CheckEdit" Then


                    ElseIf ctlControle.GetType.Name = "SimpleButton" Then

                    Else
                        ctlControle.BackColor = btnCouleur
                    End If
                End If

            End If


        ElseIf e.KeyCode <> Keys.Enter Then

            'si l'utilisateur actionne une touche directionnelle ou fleche ou se deplacement par tab
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then

                blnActiverEventCboLeave = True

            End If
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress

        'pour ne pas declancher la recherche standard (approx) lorsque lon escape le keydown
        If Asc(e.KeyChar) = System.Windows.Forms.Keys.Cancel Then

            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then

                ' This clears the flag that arrows or Tab set in Form_KeyDown.
                blnActiverEventCboLeave = False

            End If

        End If

    End Sub

#End Region

#Region "AIDE"
    Private Sub FormBeneficiaire_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested


        ' intIdVir = -1 selects the creation help anchor and any other value the modification one.
        ' The main form then handles the help request.
        If intIdVir = -1 Then
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, "#Creer", "")
        Else
            Aide.AideMajParametres(AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE, "#Modifier", "")
        End If

        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

#End Region

#Region "Chargement du formulaire"

    Private Sub FormVirement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'REMPLISSAGE DE TOUTES LES COMBOS	
        'combo coté benef	
        Call VirementsRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")

        RemplirComboGroupe()

        cboFiltre.Visible = False


        'COLORIAGE DE LA DATE D'EXECUTION SUR AUJOURD'HUI	
        dtpDateExecution.DateTime = Today

        'AFFICHAGE EQUIVALENT OU PAS	
        txtMontant.equivalent = gblnAfficherEquivalent

        ' The flag stays False until the initial snapshot is taken, so the fill and prefill below
        ' are not handled as user choices.
        blnActiverEventCboSelectChanged = False

        'SI ON MODIFIE UN VIREMENT	
        If virementDomestique Is Nothing = False Then
            Me.Text = Traduire("Création d'un virement")

            PreRemplirChampsVirement(virementDomestique, False)
        ElseIf intIdVir <> -1 Then
            Me.Text = Traduire("Modification d'un virement")

            PreRemplirChampsVirement()
        Else
            Me.Text = Traduire("Nouveau virement")
        End If

        ' A changed or prefilled transfer hides pnlGroupe and shrinks both boxes and the form by
        ' its height. With a 60 px group, a 500 px form becomes 440 px. The height is read before
        ' the panel is hidden.
        If intIdVir <> -1 OrElse Me.virementDomestique Is Nothing = False Then

            'ON MASQUE LE PANNEAU ET ON AGRANDIT LA TAILLE DU FORMULAIRE

            'GARDE EN MEMOIRE DE LA TAILLE DE PANELGROUPE	
            Dim intTailleGroupe As Integer = pnlGroupe.Size.Height

            cbosCodeBenef.Visible = False
            txtCodeBenef.TabStop = False
            btnEnrEtNouveau.Visible = False
            pnlBoutonsNouveau.Visible = False
            pnlBoutonsModifier.Visible = True

            'ON MASQUE LE PANNEAU	
            pnlGroupe.Visible = False
            ' Escape maps to btnAnnuler here and to btnQuitter for a new entry.
            Me.CancelButton = btnAnnuler

            'REGLAGE DE LA TAILLE DES ELEMENTS CONCERNÉS	
            gbxBenef.Size = New System.Drawing.Size(gbxBenef.Size.Width, gbxBenef.Size.Height - intTailleGroupe)

            gbxVirement.Size = New System.Drawing.Size(gbxVirement.Size.Width, gbxVirement.Size.Height - intTailleGroupe)

            Me.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height - intTailleGroupe)

            txtMontant.Select()

        Else

            'on est dans le cas de la création de benef
            'dont il faut déverouiller les champs
            txtCodeBenef.Visible = False

            pnlBoutonsNouveau.Visible = True
            pnlBoutonsModifier.Visible = False

            'positionnement du curseur
            Me.CancelButton = btnQuitter
            ' A value of -1 leaves both combos with no selection for a new entry.
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cbosCodeBenef.Select()

        End If


        'MAJ STR init. form	
        Call MAJstrTabDonneesInitialesForm(False)

        ' The initial snapshot above is taken after any prefill, so later comparisons see only
        ' user edits. Only after that is selection-change handling turned back on.
        blnActiverEventCboSelectChanged = True

        'reset de variable d'évènement cboleave	
        blnActiverEventCboLeave = False


        ' This is set after the flag is back on, so the preselection is handled as a selection
        ' change. A value of -1 means no preselection.
        If intIdBenefPreremplissage <> -1 Then
            cbosCodeBenef.SelectedValue = intIdBenefPreremplissage
            txtMontant.Select()
        End If

        'PROCEDURE DE SECURITE GESTION CLIENT	

        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso Not gblnProfilEnCoursAdministrateur Then
            Me.PanelControlBeneficiaire1.Enabled = False
            Me.PanelControlBeneficiaire2.Enabled = False


        Else
            Me.PanelControlBeneficiaire1.Enabled = True
            Me.PanelControlBeneficiaire2.Enabled = True

        End If

        'AFFICHAGE DU FORMULAIRE	
        General.GeneralAfficherForm(Me)

    End Sub

#End Region

End Class
