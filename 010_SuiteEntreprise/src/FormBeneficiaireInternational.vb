Imports TurboDLL
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FONCTIONS GENERIQUES"

#Region "CONTROLES DE SAISIE"

    ''' <summary>
    ''' When several panels are enabled, the last one wins. When none is enabled, the result is
    ''' empty.
    ''' </summary>
    Private Function RecupererIbanBban() As String

        Dim strTemp As String = ""

        If pnlIban.Enabled Then
            ' The first two IBAN boxes are padded with spaces to their MaxLength, so the later
            ' parts always start at fixed positions. Callers trim only the ends, so inner
            ' padding stays when box 1 or 2 is short.
            strTemp = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & Space(txtIban2.Properties.MaxLength - txtIban2.Text.Length) & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        End If

        If pnlBbanConnu.Enabled Then
            'Sous bic Neutre Bic, iban is BBAN
            strTemp = txtBban1.Text & txtBban2.Text & txtBban3.Text & txtBban4.Text
        End If

        If pnlBbanInconnu.Enabled Then
            'Sous bic Neutre Bic, iban is BBAN
            strTemp = txtBban0.Text
        End If

        RecupererIbanBban = strTemp

    End Function

#End Region

#Region "GERER AFFICHAGE"
    'On doit gérer 2 affichages
    'AffichageRIBEtBanque qui peut être Défaut ou Détail
    'AffichageGroupe qui peut être Défaut ou Détail
    'Quand on clique sur Détail ou Défaut, on sauvegarde :
    'le contenu des combos Compte, la case radio BBAN, l'Iban éventuel et la case radio neutre
    'Ensuite on rend visible les nouveaux composants, on donne les couleurs


    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        Dim strIban As String = RecupererIbanBban().Trim

        If blnCompte Then
            donnees(9) = cbosCompte.Text
            donnees(10) = radBBAN.Checked
            ' Saving the account always saves the bank fields as well, because slot 11 holds
            ' the IBAN of that account.
            blnBanque = True
        End If

        If blnBanque Then
            donnees(11) = strIban
            donnees(12) = cbosBanque.Text
            donnees(13) = cboCodePaysBanque.SelectedValue
            donnees(14) = txtAdresseBanque1.Text
            donnees(15) = txtAdresseBanque2.Text
            donnees(16) = txtAdresseBanque3.Text
            donnees(17) = txtCodeBic.Text
        Else
            ' The array layout matters. 0 is the code, 1 the name, 2-4 the address, 5 the
            ' country, 6 the identification, 7 the phone, 8 the mail, 9 the account, 10 the
            ' BBAN flag, 11 the IBAN, 12 the bank, 13 the bank country, 14-16 the bank address
            ' and 17 the BIC. The partial saves above write into these same slots, so donnees
            ' must already hold all 18 entries before they run.
            donnees = New String() {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtnumTelephone.Text, txtMail.Text,
            cbosCompte.Text, radBBAN.Checked, strIban,
            cbosBanque.Text,
            cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text}
        End If

    End Sub

    ''' <summary>
    ''' -1 leaves that display unchanged. The layout is rebuilt only when one of the states
    ''' actually changes.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1, Optional ByVal intAffichageBanque As Integer = -1)

        Dim blnModificationEtat As Boolean = False

        If intAffichageGroupe <> -1 Then
            If intEtatAffichageGroupe <> intAffichageGroupe Then
                intEtatAffichageGroupe = intAffichageGroupe
                blnModificationEtat = True
            End If
        End If

        If intAffichageBanque <> -1 Then
            If intEtatAffichageBanque <> intAffichageBanque Then
                intEtatAffichageBanque = intAffichageBanque
                blnModificationEtat = True
            End If
        End If

        If blnModificationEtat Then
            ' The stored heights are scaled by how much the beneficiary box has grown at this
            ' screen resolution. For example, a box of 150 against a reference of 100 gives a
            ' ratio of 1.5, so a stored form height of 600 becomes 900, minus the heights of
            ' the panels kept hidden.
            Dim sngRatio As Double = gbxBenef.Size.Height / intHauteurGbxReference
            ' The four cases depend on each sum of a group state and a bank state being
            ' distinct. A pair that matches no case changes the stored states but leaves the
            ' layout as it was.
            Select Case intEtatAffichageGroupe + intEtatAffichageBanque
                Case GROUPE_DEFAUT + BANQUE_DEFAUT
                    Me.Height = intHauteurFormLocale * sngRatio - pnlBanque.Height - gbxGroupes.Height  'momentanément on est obligé de mettre une valeur variable pour gérer la résolution écran
                    PanelControl1.Height = intHauteurPanelControl1 * sngRatio - pnlBanque.Height - gbxGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * sngRatio - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * sngRatio - pnlBanque.Height
                    btnMontrerDetail.Visible = True
                    btnMasquerDetail.Visible = False
                    btnMontrerBanque.Text = ">> " & Traduire("Afficher")
                    gbxGroupes.Visible = False
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False
                    'On passe tout en mode résumé
                Case GROUPE_DETAIL + BANQUE_DEFAUT
                    'ici on ne touche pas à l'affichage du bas
                    Me.Height = intHauteurFormLocale * sngRatio - pnlBanque.Height
                    PanelControl1.Height = intHauteurPanelControl1 * sngRatio - pnlBanque.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * sngRatio - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * sngRatio - pnlBanque.Height
                    btnMontrerDetail.Visible = False
                    btnMasquerDetail.Visible = True
                    btnMontrerBanque.Text = ">> " & Traduire("Afficher")
                    pnlBanque.Visible = False
                    gbxGroupes.Visible = True
                    BoutonTooltip1.Visible = False
                    'Là on ouvre les groupes, change le bouton Masquer
                Case GROUPE_DEFAUT + BANQUE_DETAIL
                    'On masque le détail des groupes
                    Me.Height = intHauteurFormLocale * sngRatio - gbxGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * sngRatio - gbxGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * sngRatio
                    gbxCompte.Height = intHauteurGbxCompteLocale * sngRatio
                    btnMontrerDetail.Visible = True
                    btnMasquerDetail.Visible = False
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")
                    ' Only this case enables the bank button again.
                    btnMontrerBanque.Enabled = True

                    'Si ouverture, on force à devenir vide
                    Dim intCodePays As Integer = cboCodePaysBanque.SelectedIndex
                    pnlBanque.Visible = True
                    If intCodePays = -1 Then
                        cboCodePaysBanque.SelectedIndex = -1
                    End If

                    gbxGroupes.Visible = False
                    BoutonTooltip1.Visible = True
                Case GROUPE_DETAIL + BANQUE_DETAIL
                    'On ne fait rien
                    Me.Height = intHauteurFormLocale * sngRatio
                    PanelControl1.Height = intHauteurPanelControl1 * sngRatio
                    gbxBanque.Height = intHauteurGbxBanqueLocale * sngRatio
                    gbxCompte.Height = intHauteurGbxCompteLocale * sngRatio
                    btnMontrerDetail.Visible = False
                    btnMasquerDetail.Visible = True
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")
                    gbxGroupes.Visible = True

                    'Si ouverture, on force à devenir vide
                    Dim intCodePays As Integer = cboCodePaysBanque.SelectedIndex
                    pnlBanque.Visible = True
                    If intCodePays = -1 Then
                        cboCodePaysBanque.SelectedIndex = -1
                    End If

                    BoutonTooltip1.Visible = True
                    'Là on ouvre les groupes, change le bouton Masquer
            End Select
        End If

        GeneralAfficherForm(Me)

    End Sub
#End Region

#Region "GROUPES"

    Private Function TestModificationChampsGroupes() As Boolean

        'Initialisation des variables 
        Dim LignePP As DataRow
        Dim intColonne As Integer = 0
        Dim intLigne As Integer = 0
        Dim strValeur1 As String = ""
        Dim strValeur2 As String = ""

        'Test si le nbre de lignes est différent, c'est que l'on a fait au moins une modification dans la grille
        If objTableGroupesCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
            Return True
        End If

        'On teste le contenu de la table des comptes ( reference : objTableGroupesCompteSelectionne) avec celle en cours de modification 
        'DataTableGroupe et ceci pour chaque ligne de la grille et pour chaque champs affiché dans la grille

        For Each LignePP In DataTableGroupe.Rows
            intColonne = 0

            Do
                'Par défaut, les valeurs lues à l'initialisation de la grille peuvent être mises dans la variable strValeur1 
                'sauf si la colonne traitée contient un montant (donc intColonne=1) car il en a été mis au préalable 
                'dans le champs montant de la table objTableGroupesCompteSelectionne (sans devise) .
                'Tous les autres champs !=1 (non numérique) contiennent soit du texte ou rien.

                If objTableGroupesCompteSelectionne.Rows(intLigne).Item(intColonne) Is DBNull.Value Then
                    strValeur1 = ""
                Else
                    Select Case intColonne
                        Case 1

                            ' Column 1 is an amount. Both sides go through CDbl, so, for
                            ' example, a stored 100.00 and a grid value of 100 both become
                            ' "100" and do not count as a change.
                            strValeur1 = CDbl(objTableGroupesCompteSelectionne.Rows(intLigne).Item(intColonne))

                        Case Else

                            strValeur1 = objTableGroupesCompteSelectionne.Rows(intLigne).Item(intColonne)

                    End Select
                End If

                'Par défaut, les valeurs lues à partir de la grille dans la table DataTableGroupe peuvent être mises 
                'dans la variable strValeur2 sauf si la colonne traitée contient un montant (donc intColonne=1) car 
                'le montant contient en plus dans le champs montant de la grille le code devise

                If DataTableGroupe.Rows(intLigne).Item(intColonne) Is DBNull.Value Then
                    strValeur2 = ""
                Else

                    Select Case intColonne
                        Case 1

                            strValeur2 = CDbl(DataTableGroupe.Rows(intLigne).Item(intColonne))

                        Case Else

                            strValeur2 = DataTableGroupe.Rows(intLigne).Item(intColonne)

                    End Select
                End If

                'comparaison du contenu des tables 
                If strValeur1 <> strValeur2 Then
                    Return True
                End If

                intColonne = intColonne + 1
            Loop While intColonne <> 12

            intLigne = intLigne + 1
        Next

        Return False

    End Function

    ''' <summary>
    ''' Returns the message code of the first empty required field in the row, or 0. The group
    ''' detail is opened first so that the row can be selected.
    ''' </summary>
    Private Function TestSaisieGroupes(ByVal LignePP As DataRow) As Integer

        TestSaisieGroupes = 0

        If LignePP("BENEF_REPERE").ToString = "" Then
            Afficher(GROUPE_DETAIL)
            ' The DataTable index is not the grid row handle once the view is sorted or
            ' filtered, so it is converted first.
            Dim intRowHandle As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_REPERE")
            Return 5314
        End If

        If LignePP("BENEF_DEVISE").ToString = "" Then
            Afficher(GROUPE_DETAIL)
            Dim intRowHandle As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_DEVISE")
            Return 5330
        End If

        If LignePP("BENEF_REF_OPE").ToString = "" Then
            Afficher(GROUPE_DETAIL)
            Dim intRowHandle As Integer = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_REF_OPE")
            Return 5327
        End If

        If LignePP("BENEF_MOTIF1").ToString = "" Then
            Afficher(GROUPE_DETAIL)
            ' The reason has its own text box, so focus goes there instead of to a grid cell.
            txtMotif1.Focus()
            Return 5322
        End If

    End Function

    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewGroupe.Focus()
        If strNomColonne <> "" Then
            GridViewGroupe.FocusedColumn = GridViewGroupe.Columns(strNomColonne)
        End If
        GridViewGroupe.ShowEditor()
    End Sub

#End Region

#Region "ACTIONS"

    ''' <summary>
    ''' Returns 0 when valid, or the message code of the first failed check after moving focus
    ''' to that field. The order of the checks decides which message is shown.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        If cbosCodeBenef.Text = "" Then
            cbosCodeBenef.Focus()
            Return 5301
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If cboCodePays.Text = "" Then
            cboCodePays.Focus()
            Return 5318
        End If

        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        'Tests sur le compte
        Dim strIban As String = RecupererIbanBban().Trim
        ' The account is optional. When every account and bank field is empty, the payee is
        ' valid without any bank checks.
        If cbosCompte.Text = "" AndAlso strIban = "" AndAlso cbosBanque.Text = "" AndAlso txtAdresseBanque1.Text = "" AndAlso txtAdresseBanque2.Text = "" AndAlso txtAdresseBanque3.Text = "" AndAlso txtCodeBic.Text = "" AndAlso cboCodePaysBanque.Text = "" Then
            Return 0
        Else
            If cbosCompte.Text = "" Then
                cbosCompte.Focus()
                Return 5304
            End If

            If radIBAN.Checked AndAlso strIban.Length < 3 Then
                Return 5306
            End If

            If Not radIBAN.Checked AndAlso strIban.Length < 3 Then
                Return 5615
            End If

            'Faut faire le test de saisie sur le bban
            'Donc si IBAN et efface 
            If (radIBAN.Checked = True AndAlso strIban <> txtIban1.Text) OrElse (radIBAN.Checked = False And strIban <> "") Then

                'Contrôles que l'iban est possible
                'verifier longueur iban et validité
                'Tests sur l'Iban, sauf si le format contient 0
                If radIBAN.Checked Then
                    Dim strCleMoyen As String
                    Dim strResultControleIban As String
                    ' The expected IBAN length per country is the sum of the four part
                    ' maximums plus CBF_IBAN. For example, 5+5+11+2+4 gives 27.
                    Dim strFormat As String = " SELECT CBF_PAYS, (COMPTEB_FORMAT.CBF_P1_L_MAX + COMPTEB_FORMAT.CBF_P2_L_MAX + COMPTEB_FORMAT.CBF_P3_L_MAX + COMPTEB_FORMAT.CBF_P4_L_MAX + COMPTEB_FORMAT.CBF_IBAN) as IBAN FROM COMPTEB_FORMAT ; "

                    Dim tblFormat As DataTable = New DataTable
                    Dim intLonIban As Integer = 0
                    tblFormat = RecupererDonneesBase(strFormat, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    Dim dv As DataView
                    dv = Nothing
                    If tblFormat IsNot Nothing Then
                        dv = New DataView(tblFormat)
                        dv.Sort = "CBF_PAYS"
                    End If


                    'Test la longueur d'un Iban
                    'on cherche dans le dataview , dataset la position de la valeur (ici uniquement le code pays )
                    Dim intIndex As Integer = -1
                    ' Find searches on the sort key, so it only works because the view is
                    ' sorted on CBF_PAYS.
                    If dv IsNot Nothing Then intIndex = dv.Find(cboCodePaysBanque.SelectedValue)
                    If (intIndex >= 0) Then
                        intLonIban = Convert.ToInt32(dv(intIndex)("IBAN").ToString)

                    End If

                    'corriger si controle non saisar 
                    If Not txtIban3.Enabled Then txtIban3.Text = ""
                    If Not txtIban4.Enabled Then txtIban4.Text = ""
                    If Not txtIban5.Enabled Then txtIban5.Text = ""
                    If Not txtIban6.Enabled Then txtIban6.Text = ""
                    If Not txtIban7.Enabled Then txtIban7.Text = ""
                    If Not txtIban8.Enabled Then txtIban8.Text = ""
                    If Not txtIban9.Enabled Then txtIban9.Text = ""
                    If Not txtIban10.Enabled Then txtIban10.Text = ""


                    Dim strIbanSaisi As String = txtIban1.Text + txtIban2.Text + txtIban3.Text + txtIban4.Text + txtIban5.Text + txtIban6.Text + txtIban7.Text + txtIban8.Text + txtIban9.Text + txtIban10.Text



                    ' A length of 0, meaning an unknown country or a format of 0, skips both
                    ' the length check and the key check.
                    If intLonIban <> 0 Then
                        If strIbanSaisi.Length <> intLonIban Then
                            txtIban2.Focus()
                            Return 5306
                        End If
                    End If

                    If intLonIban <> 0 Then
                        strCleMoyen = GeneralControlerIban(strIban)

                        ' Only the exact result "97" from GeneralControlerIban is accepted.
                        If strCleMoyen <> "97" Then
                            txtIban2.Focus()
                            Return 5602
                        End If

                        'gestion code IBAN national => affiche alerte
                        strResultControleIban = GeneralControlerValiditeIBAN(strIban)
                        If strResultControleIban <> "" Then
                            ' The outcome depends on the start of the message text, so
                            ' changing the wording in GeneralControlerValiditeIBAN changes
                            ' which case applies here.
                            If strResultControleIban.ToString.StartsWith("Le code banque") Then
                                txtIban2.Focus()
                                Return 89804
                            End If

                            ' This is only a warning, and validation continues. It passes the
                            ' five characters that follow the four-character country and check
                            ' prefix.
                            If strResultControleIban.ToString.StartsWith("Attention") Then Alerte1.AlerteAfficherMessage(1170, strIban.Substring(4, 5), "", "")
                        End If
                    End If
                Else
                    If Not GeneralControlBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "") Then
                        txtBban1.Focus()
                        Return 5615
                    End If

                End If

            End If

            'tests sur la banque
            If cbosBanque.Text = "" Then
                cbosBanque.Focus()
                Return 5319
            End If

            If cboCodePaysBanque.Text = "" Then
                'Afficher le détail banque
                Afficher(, BANQUE_DETAIL)
                cboCodePaysBanque.Focus()
                Return 5320
            End If

            'Controle saisi IBAN Banque
            If gblnSaisieIBANObligatoire = True AndAlso InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) <> 0 AndAlso (txtCodeBic.Text.Length = 0 Or Not radIBAN.Checked) Then
                Return 5348
            End If

            If txtCodeBic.Text.Length > 0 Then

                If Not GeneralControlerBIC(txtCodeBic.Text) Then
                    txtCodeBic.Focus()
                    Return 5603
                End If

                'Si ce n'est pas un pays SEPA, tous les champs adresse doivent être remplie 
                If Not TurboDLL.General.isPaysEEE(txtCodeBic.Text.Substring(4, 2).ToString) Then
                    If (String.IsNullOrEmpty(txtAdresse1.Text.Trim) OrElse String.IsNullOrEmpty(txtAdresse2.Text.Trim)) Then
                        Return 53071
                    End If

                End If

            ElseIf txtAdresseBanque1.Text = "" Then
                txtAdresseBanque1.Focus()
                Return 5107
            End If

        End If

        Return 0

    End Function

    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo Then
            ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            ' -1 makes the form treat the payee as a new one.
            intIdBenef = -1
            ' The selection events are switched off so that clearing the combo does not reload
            ' a payee.
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            'En testant la login Manager
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtAdresse3.Text = ""
        txtnumTelephone.Text = ""
        txtMail.Text = ""

        'Enlever le code pays
        cboCodePays.SelectedIndex = -1
        'En testant la login Manager
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()

        txtIdentification.Text = ""

        'Vider les données du compte
        ViderChampsCompte()


        'donc on force la combo a '' dans la combo, car pas de sens 
        blnActiverEventCboSelectChanged = False
        ' The account list is dropped with events off, so the account combo cannot raise a
        ' selection for an old payee.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        btnSupprimerBenef.Enabled = False
        lbcCompte.Text = Traduire("Comptes bancaires associés")
        Me.Text = Traduire("Nouveau bénéficiaire International")

    End Sub

    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)

        'Pareil pour compte
        intIdCompte = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            'En testant la login Manager
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocier.Enabled = False
        Else
            btnAssocier.Enabled = True
        End If

        'Vider les données de la banque
        If blnViderBanque Then
            ViderChampsBanque(True)
        End If

        ' The group grid is refilled even when the combo is kept, because intIdCompte is now
        ' -1.
        PreremplirDataGridGroupe()

        btnSupprimerCompte.Enabled = False

    End Sub

#End Region

#End Region

End Class
