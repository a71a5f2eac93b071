Imports DevExpress.Utils
Imports System.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Math
Imports TurboDLL

Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm


    ' Cette procédure sauvegarde les données du formulaire dans une variable globale
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, _
                                   Optional ByVal blnBanque As Boolean = False)
        ' The IBAN is rebuilt from the nine boxes, up to 34 characters. An empty box simply adds
        ' nothing.
        Dim strToutIban As String
        'IBAN sur 34C
        strToutIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text


        'Sauvegarde du libellé du compte
        If blnCompte = True Then
            ' The partial saves write into fixed slots (9 account, 10 IBAN, 11 bank, 12 bank
            ' country, 13-15 bank address, 16 BIC). They assume a full 17-slot save was done
            ' first.
            donnees(9) = cbosCompte.Text
            donnees(11) = cbosBanque.Text
            ' Forcing the bank save means an account change also refreshes every bank slot, so
            ' slot 11 is written twice with the same value.
            blnBanque = True
        End If

        'Sauvegarde des données bancaires
        If blnBanque = True Then
            donnees(10) = strToutIban
            donnees(11) = cbosBanque.Text
            donnees(12) = cboCodePaysBanque.SelectedValue
            donnees(13) = txtAdresseBanque1.Text
            donnees(14) = txtAdresseBanque2.Text
            donnees(15) = txtAdresseBanque3.Text
            donnees(16) = txtCodeBic.Text

        Else
            'Sauvegarde de tout (libelle, banque, beneficiaire)
            'données avant modif pour contrôle
            donnees = New String() {cbosCodeBenef.Text, _
                                    txtRaisonSociale.Text, _
                                      txtAdresse1.Text, _
                                      txtAdresse2.Text, _
                                      txtAdresse3.Text, _
                                      cboCodePays.SelectedValue, _
                                      txtIdentification.Text, _
                                      txtnumTelephone.Text, _
                                      txtMail.Text, cbosCompte.Text, _
                                      strToutIban, _
                                      cbosBanque.Text, _
                                      cboCodePaysBanque.SelectedValue, _
                                      txtAdresseBanque1.Text, _
                                      txtAdresseBanque2.Text, _
                                      txtAdresseBanque3.Text, _
                                      txtCodeBic.Text}
        End If

    End Sub

    'Sous programme d'affichage du formulaire en groupes et banques
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1, Optional ByVal intAffichageBanque As Integer = -1)
        Dim blnAfficher As Boolean
        Dim Coeff As Double
        Dim IndexPays As Integer
        Dim IndexPaysDetail As Integer

        blnAfficher = False
        'Affichage du groupe de virements
        If Not intAffichageGroupe = -1 AndAlso intEtatAffichageGroupe <> intAffichageGroupe Then
            intEtatAffichageGroupe = intAffichageGroupe
            blnAfficher = True
        End If

        'Affichage de la banque
        If Not intAffichageBanque = -1 AndAlso intEtatAffichageBanque <> intAffichageBanque Then
            intEtatAffichageBanque = intAffichageBanque
            blnAfficher = True
        End If

        If blnAfficher = True Then
            'calcul du coeff
            Coeff = gbxBenef.Size.Height / intHauteurGbxReference
            ' Layout is suspended so the size and visibility changes are applied in one pass.
            Call SuspendLayout()
            'En fonction de la combinaison on affiche ou masque les onglets
            Select Case (intEtatAffichageGroupe + intEtatAffichageBanque)
                Case GROUPE_DEFAUT + BANQUE_DEFAUT
                    'On règle la hauteur de l'ecran pour tout ce qui est masqué
                    Me.Height = CInt((intHauteurFormLocale * Coeff) - pnlBanque.Height - gbxGroupes.Height)
                    PanelControl1.Height = CInt((intHauteurPanelControl1 * Coeff) - pnlBanque.Height - gbxGroupes.Height)
                    gbxBanque.Height = CInt((intHauteurGbxBanqueLocale * Coeff) - pnlBanque.Height)
                    gbxCompte.Height = CInt((intHauteurGbxCompteLocale * Coeff) - pnlBanque.Height)
                    btnMontrerDetail.Visible = True
                    btnMasquerDetail.Visible = False
                    btnMontrerBanque.Text = ">> " & Traduire("Afficher")
                    gbxGroupes.Visible = False
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                Case GROUPE_DETAIL + BANQUE_DEFAUT
                    Me.Height = CInt((intHauteurFormLocale * Coeff) - pnlBanque.Height)
                    PanelControl1.Height = CInt((intHauteurPanelControl1 * Coeff) - pnlBanque.Height)
                    gbxBanque.Height = CInt((intHauteurGbxBanqueLocale * Coeff) - pnlBanque.Height)
                    gbxCompte.Height = CInt((intHauteurGbxCompteLocale * Coeff) - pnlBanque.Height)
                    btnMontrerDetail.Visible = False
                    btnMasquerDetail.Visible = True
                    btnMontrerBanque.Text = ">> " & Traduire("Afficher")
                    pnlBanque.Visible = False
                    gbxGroupes.Visible = True
                    BoutonTooltip1.Visible = False

                Case GROUPE_DEFAUT + BANQUE_DETAIL
                    Me.Height = CInt((intHauteurFormLocale * Coeff) - gbxGroupes.Height)
                    PanelControl1.Height = CInt((intHauteurPanelControl1 * Coeff) - gbxGroupes.Height)
                    gbxBanque.Height = CInt(intHauteurGbxBanqueLocale * Coeff)
                    gbxCompte.Height = CInt(intHauteurGbxCompteLocale * Coeff)
                    btnMontrerDetail.Visible = True
                    btnMasquerDetail.Visible = False
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")
                    btnMontrerBanque.Enabled = True
                    'on vérifie que le combo code pays est Ok
                    IndexPays = cboCodePaysBanque.SelectedIndex
                    pnlBanque.Visible = True
                    If IndexPays = -1 Then
                        cboCodePaysBanque.SelectedIndex = -1
                    End If
                    gbxGroupes.Visible = False
                    BoutonTooltip1.Visible = True

                Case GROUPE_DETAIL + BANQUE_DETAIL
                    Me.Height = CInt(intHauteurFormLocale * Coeff)
                    PanelControl1.Height = CInt(intHauteurPanelControl1 * Coeff)
                    gbxBanque.Height = CInt(intHauteurGbxBanqueLocale * Coeff)
                    gbxCompte.Height = CInt(intHauteurGbxCompteLocale * Coeff)
                    btnMontrerDetail.Visible = False
                    btnMasquerDetail.Visible = True
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")
                    gbxGroupes.Visible = True
                    'on vérifie que le combo code pays est Ok
                    IndexPaysDetail = cboCodePaysBanque.SelectedIndex
                    pnlBanque.Visible = True
                    If IndexPaysDetail = -1 Then
                        cboCodePaysBanque.SelectedIndex = -1
                    End If
                    BoutonTooltip1.Visible = True
            End Select
            Call ResumeLayout(True)
        End If

        ' This runs on every call, even when no state changed.
        GeneralAfficherForm(Me)

    End Sub

    'Sous programme de test de la modif dans la grille
    Private Function TestModificationChampsGroupes() As Boolean
        Dim IndLigne As Integer = 0
        Dim IndColonne As Integer = 0
        Dim strChampGrille As String = ""
        Dim strChampTable As String = ""

        ' A different row count is already a change, so the per-cell loop can assume both tables
        ' have the same rows.
        If objTableGroupesCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
            Return True
        End If

        For Each LignePP As DataRow In DataTableGroupe.Rows
            ' Rows are compared by position over the first eight columns. Reordering rows counts
            ' as a change, and both tables need at least eight columns.
            For IndColonne = 0 To 7
                If objTableGroupesCompteSelectionne.Rows(IndLigne)(IndColonne) Is DBNull.Value Then
                    strChampGrille = ""
                Else
                    Select Case IndColonne
                        Case 1
                            ' Column 1 goes through CDbl so that equal amounts stored in different
                            ' formats compare equal. A DBNull in either table compares as an empty
                            ' string.
                            strChampGrille = CStr(CDbl(objTableGroupesCompteSelectionne.Rows(IndLigne)(IndColonne)))
                        Case Else
                            strChampGrille = CStr(objTableGroupesCompteSelectionne.Rows(IndLigne)(IndColonne))
                    End Select
                End If
                If DataTableGroupe.Rows(IndLigne)(IndColonne) Is DBNull.Value Then
                    strChampTable = ""
                Else
                    Select Case IndColonne
                        Case 1
                            strChampTable = CStr(CDbl(DataTableGroupe.Rows(IndLigne)(IndColonne)))
                        Case Else
                            strChampTable = CStr(DataTableGroupe.Rows(IndLigne)(IndColonne))
                    End Select
                End If
                If strChampGrille <> strChampTable Then
                    Return True
                End If
            Next IndColonne
            IndLigne += 1
        Next
        Return False

    End Function

    'Cette Fonction teste la saisie des groupes
    Private Function TestSaisieGroupes(ByVal LignePP As DataRow) As Integer
        Dim intRowHandle As Integer
        Dim intError As Integer = 0

        ' Only the first empty field is reported, in this order. The group panel is opened and the
        ' cell selected before returning so the user lands on it.
        If LignePP("BENEF_REPERE").ToString = "" Then
            Call Afficher(GROUPE_DETAIL)
            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            Call SelectionnerLigneOuCellule(intRowHandle, "BENEF_REPERE")
            Return 5314
        ElseIf LignePP("BENEF_MONTANT").ToString = "" Then
            Call Afficher(GROUPE_DETAIL)
            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            Call SelectionnerLigneOuCellule(intRowHandle, "BENEF_MONTANT")
            Return 5310
        ElseIf LignePP("BENEF_REF_OPE").ToString = "" Then
            Call Afficher(GROUPE_DETAIL)
            intRowHandle = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            Call SelectionnerLigneOuCellule(intRowHandle, "BENEF_REF_OPE")
            Return 5327
        ElseIf LignePP("BENEF_MOTIF1").ToString = "" Then
            Call Afficher(GROUPE_DETAIL)
            ' The first reason is edited in a text box, not in a grid cell, so focus goes there
            ' instead.
            txtMotif1.Focus()
            Return 5322
        End If

        Return 0
    End Function

    'Fonction de test des champs du bénéficiaire
    Private Function TestValidationChamps() As Integer
        Dim strPaysBanque As String
        Dim strIbanComplet As String
        Dim strResultatControle As String
        Dim SauvegarderControleIban As String

        'Test du code benef
        If cbosCodeBenef.Text = "" Then
            'aucun code bénéficiaire renseigné
            cbosCodeBenef.Focus()
            Return 5301
        End If
        'Test raison sociale
        If txtRaisonSociale.Text = "" Then
            'aucune raison sociale renseignée
            txtRaisonSociale.Focus()
            Return 5303
        End If
        'Test numéro et code pays
        If cboCodePays.Text = "" Then
            'aucun code pays renseigné
            cboCodePays.Focus()
            Return 5318
        End If
        strIbanComplet = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        'Si c'est un bénéficiaire existant, test "compte"
        If intIdBenef <> -1 Then
            ' An existing beneficiary with every account and bank field empty, whose first row has
            ' a DOB_CODE, passes without any of the account checks below.
            If cbosCompte.Text = "" AndAlso strIbanComplet = "" _
                AndAlso cbosBanque.Text = "" AndAlso txtAdresseBanque1.Text = "" AndAlso txtAdresseBanque2.Text = "" AndAlso txtAdresseBanque3.Text = "" AndAlso txtCodeBic.Text = "" AndAlso cboCodePaysBanque.Text = "" _
                AndAlso Not objTableBeneficiaire Is Nothing AndAlso (objTableBeneficiaire.Rows.Count <> 0 And Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value) Then
                'aucun compte saisi: pas d'erreur
                If Not GeneralControlerEMail(txtMail.Text) Then
                    txtMail.Focus()
                    Return 5612
                End If
                Return 0
            End If
        End If

        'tests de cohérence des champs comptes...
        If cbosCompte.Text = "" Then
            'aucun compte renseigné
            cbosCompte.Focus()
            Return 5304
        End If
        'On teste si le nouveau compte a sa banque de renseignée
        If cbosBanque.Text = "" Then
            'la banque n'est pas choisie: erreur
            cbosBanque.Focus()
            Return 5319
        End If
        'si la banque n'est pas choisie on teste si le pays l'est
        If cboCodePaysBanque.Text = "" Then
            'aucun code pays bank renseigné
            Call Afficher(, BANQUE_DETAIL)
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        'Test du numéro de compte (IBAN)
        'on va cherche la longueur dans la table des pays
        Dim Longueur As Object
        ' The combo's SelectedIndex is used directly as a row index, so objTableCodesPaysBanque
        ' must list its countries in the same order as the combo items.
        Dim Pays As DataRow = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)

        ' A country with no FOR_LONGUEUR is rejected just like a wrong length. The concatenated
        ' IBAN must match the stored length exactly.
        If (Not Pays("FOR_LONGUEUR") Is DBNull.Value AndAlso strIbanComplet.Length <> CInt(Pays("FOR_LONGUEUR"))) OrElse Pays("FOR_LONGUEUR") Is DBNull.Value Then
            'la longueur du compte n'est pas bonne: erreur
            txtIban2.Focus()
            Return 5306
        End If
        'test du code BIC
        'Test du code Bic par procédure générale
        If Not GeneralControlerBIC(txtCodeBic.Text) Then
            ' The bank panel may be hidden, so it is shown before focusing the BIC box.
            Call Afficher(, BANQUE_DETAIL)
            txtCodeBic.Focus()
            Return 5603
        End If

        strResultatControle = TurboDLL.General.GeneralControlerIban(strIbanComplet)

        ' Only the exact result "97" from GeneralControlerIban is accepted. Any other returned
        ' string fails with message 5602, even after the length check has passed.
        If strResultatControle <> "97" Then
            ' message d'erreur dans le num bank
            txtIban2.Focus()
            Return 5602
        End If

        'Contrôle de la validité de l'IBAN
        SauvegarderControleIban = TurboDLL.General.GeneralControlerValiditeIBAN(strIbanComplet)
        ' An empty string means the IBAN is valid. Anything else must be a numeric message code,
        ' because CInt turns it into the return value and would throw on other text.
        If SauvegarderControleIban <> "" Then
            txtIban2.Focus()
            Return CInt(SauvegarderControleIban)
        End If

        'Contrôle du mail et de sa validité
        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        'Si on arrive là, c'est qu'il n'y a pas d'erreurs
        Return 0

    End Function

    'Sous programme pour tout vider dans le formulaire
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        'si blnViderCombo=true on vide le contenu de la liste déroulante
        If blnViderCombo = True Then
            'On supprime les locks avant de vider la liste et l'id bénéf
            ConnexionLiberrerElements(gintIdUtilisateur, True)
            intIdBenef = -1
            'on passe la variable à false afin de ne pas lancer d'event de remplissage
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            'On double ce test car sinon il y a des problèmes...
            ' Total bidouille mais ca marche...
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If

        'vide tous les champs
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtAdresse3.Text = ""
        txtnumTelephone.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""

        ' On vide aussi les champs du compte bancaire
        ViderChampsCompte()

        'on repasse la variable à true au cas ou elle aurait été passée à false
        blnActiverEventCboSelectChanged = False
        ' The account list is detached with events off so no account selection is triggered.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        
        btnSupprimerBenef.Enabled = False
        'on modifie le libellé
        lbcCompte.Text = Traduire("Comptes bancaires associés")
        'on change le titre
        Me.Text = Traduire("Nouveau bénéficiaire européen")
    End Sub

    'Sous programme pour vider les champs du compte
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)
        ' The account id is always reset, even when the typed account name is kept.
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            'On double ce test car sinon il y a des problèmes...
            ' Total bidouille mais ca marche...
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocier.Enabled = False
        Else
            ' Keeping the combo text leaves an account name that can still be associated.
            btnAssocier.Enabled = True
        End If
        If blnViderBanque = True Then
            ViderChampsBanque()
        End If

        ' The group grid is reset for the now empty account.
        PreremplirDataGridGroupe()

        btnSupprimerCompte.Enabled = False

    End Sub

    'sous programme pour vider les champs banques
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        'sécurité pour ConnexionDeverrouillerElement
        ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, gintIdUtilisateur)
        intIdBanque = -1

        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            'On double ce test car sinon il y a des problèmes...
            ' Total bidouille mais ca marche...
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanque.ResetText()
        End If

        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        'On double ce test car sinon il y a des problèmes...
        ' Total bidouille mais ca marche...
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True

        cboCodePaysBanque.ResetText()
        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()

        ' TestCodeBic
        GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)
        cboCodePaysBanque.Enabled = True
        GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        txtIban1.ResetText()

        ' blnMajBanque marks the bank data as needing an update after this reset.
        blnMajBanque = True
        'réaffichage de la banque si elle est masquée
        If pnlBanque.Visible = False Then
            ' After a reset the bank panel is always shown so the empty bank fields can be filled
            ' in.
            Call Afficher(, BANQUE_DETAIL)
        End If

    End Sub

    'Sous programme pour remplir les champs du bénéficiaire
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer
        ' The function returns 0 when nothing is loaded, 1 when the single account was loaded, and
        ' 2 when the account fields were cleared.
        Dim intResultat As Integer = 0
        Dim Enreg As DataRow

        'd'abord on récupère les données concernant le bénéficiaire

        If VirementsEuropeensRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, False, "") = True Then
            'La fonction retourne False si aucune donnée n'est renseignée
            If objTableBeneficiaire.Rows.Count = 0 Then
                'il n'y a aucun compte associé à ce bénéficiaire
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                ' With no row, the locks taken for this beneficiary are released and the form
                ' stays in new-beneficiary mode.
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                'On désinialise intIdBenef
                intIdBenef = -1
                Return 0
            End If

            'Sauvegarde de l'Id du bénéficiaire
            intIdBenef = idBeneficiaire
            Me.Text = Traduire("Modification d'un bénéficiaire européen")

            'Récupération de la ligne des données réellement saisies
            Enreg = objTableBeneficiaire.Rows(0)

            'on remplit chaque champs si les données sont renseignées
            'Remplissage des champs bénéficiaires
            If Not Enreg("BENEF_RS") Is DBNull.Value Then
                txtRaisonSociale.Text = Enreg("BENEF_RS")
            End If
            If Not Enreg("BENEF_AD1") Is DBNull.Value Then
                txtAdresse1.Text = Enreg("BENEF_AD1")
            End If
            If Not Enreg("BENEF_AD2") Is DBNull.Value Then
                txtAdresse2.Text = Enreg("BENEF_AD2")
            End If

            If Not Enreg("BENEF_AD3") Is DBNull.Value Then
                txtAdresse3.Text = Enreg("BENEF_AD3")
            End If

            If Not Enreg("BENEF_TEL") Is DBNull.Value Then
                txtnumTelephone.Text = Enreg("BENEF_TEL")
            End If

            If Not Enreg("BENEF_MAIL") Is DBNull.Value Then
                txtMail.Text = Enreg("BENEF_MAIL")
            End If

            If Not Enreg("BENEF_IDNAT") Is DBNull.Value Then
                txtIdentification.Text = Enreg("BENEF_IDNAT")
            End If
            'Récupération du Pays
            If Not Enreg("BENEF_CODEPAYS") Is DBNull.Value Then
                cboCodePays.SelectedValue = Enreg("BENEF_CODEPAYS")
            End If

            'remplissage du combo coord banque : il contient un item de plus que le nombre de lignes retourné dans tbData, soit s'il n'y a rien dans
            'objtable tbData.rows.count=1 et le combo doit contenir 2 éléments
            VirementsInternationauxRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)
            ' The table holds one row more than the real accounts, so two rows with a DOB_CODE
            ' mean exactly one account, which is loaded straight away.
            If objTableBeneficiaire.Rows.Count = 2 And Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value Then
                'on place le pointeur à false et on remplit les champs comptes avec les données du 1er compte
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                intResultat = 1
            Else
                ViderChampsCompte()
                intResultat = 2
            End If

            'On affiche le bouton de suppression du bénéficiaire si le bénéficiaire existe
            If intIdBenef <> -1 Then
                btnSupprimerBenef.Enabled = True
            Else
                btnSupprimerBenef.Enabled = False
            End If

            'on compte combien de compte sont associés à ce bénéficiaire puis on change le libellé
            If cbosCompte.Items.Count - 1 = 1 Then
                'exactement 1 seul
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If
        End If
        Return intResultat
    End Function

End Class
