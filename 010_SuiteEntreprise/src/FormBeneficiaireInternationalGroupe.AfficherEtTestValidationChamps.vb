Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports ControlUtil.Security
Imports ClassImpression

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions "


#Region "Fonctions Privees"

    ''' <summary>
    ''' Returns the account from whichever panel is enabled. If several are enabled, the later test
    ''' wins: unknown BBAN over known BBAN over IBAN. With none enabled, it returns an empty string.
    ''' </summary>
    Private Function RecupererIbanBban() As String
        ' But : récupérer le contenu d'un iban/bban
        Dim strCompte As String = ""

        If pnlIban.Enabled = True Then
            ' The first two boxes are padded with spaces up to their MaxLength, so the later boxes
            ' always start at a fixed position. For example, a MaxLength of 4 holding "AB" adds
            ' two spaces. The later boxes are joined without padding, and trailing spaces are
            ' removed by the callers' Trim.
            strCompte = txtIban1.Text _
                 & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) _
                 & txtIban2.Text _
                 & Space(txtIban2.Properties.MaxLength - txtIban2.Text.Length) _
                 & txtIban3.Text _
                 & txtIban4.Text _
                 & txtIban5.Text _
                 & txtIban6.Text _
                 & txtIban7.Text _
                 & txtIban8.Text _
                 & txtIban9.Text _
                 & txtIban10.Text
        End If

        If pnlBbanConnu.Enabled = True Then
            strCompte = txtBban1.Text _
                 & txtBban2.Text _
                 & txtBban3.Text _
                 & txtBban4.Text
        End If

        If pnlBbanInconnu.Enabled = True Then
            strCompte = txtBban0.Text
        End If

        Return strCompte
    End Function

    ''' <summary>
    ''' donnees layout: 0 to 8 are the beneficiary fields, 9 the account, 10 the BBAN flag, 11 the
    ''' account number, 12 the bank, 13 the bank country, 14 to 16 the bank address and 17 the BIC.
    ''' The partial updates write by index, so the full branch must already have built all 18
    ''' entries.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)
        ' But:stocker les données actuellement saisies dans la grille dans le tableau "donnees"

        Dim strIbanBban As String = RecupererIbanBban.Trim


        If blnCompte = True Then
            ' maj de donnees uniquement pour les infos related au compte
            donnees(9) = cbosCompte.Text
            ' The Boolean is stored in a String array, so it is kept as the text "True" or
            ' "False".
            donnees(10) = radBBAN.Checked
            ' An account update also goes through the bank branch, so entries 11 to 17 are
            ' refreshed together with 9 and 10.
            blnBanque = True
        End If


        If blnBanque = True Then
            ' maj de donnees uniquement pour les infos related a la banque

            donnees(11) = strIbanBban
            donnees(12) = cbosBanque.Text
            donnees(13) = cboCodePaysBanque.SelectedValue
            donnees(14) = txtAdresseBanque1.Text
            donnees(15) = txtAdresseBanque2.Text
            donnees(16) = txtAdresseBanque3.Text
            donnees(17) = txtCodeBic.Text
        Else
            ' maj de donnees uniquement pour les infos related au benef

            Dim donnees_generales() As String = {cbosCodeBenef.Text, _
                                                    txtRaisonSociale.Text, _
                                                    txtAdresse1.Text, _
                                                     txtAdresse2.Text, _
                                                     txtAdresse3.Text, _
                                                     cboCodePays.SelectedValue, _
                                                     txtIdentification.Text, _
                                                     txtnumTelephone.Text, _
                                                     txtMail.Text}

            Dim donnees_compteEtBanque() As String = {cbosCompte.Text, _
                                                      radBBAN.Checked, _
                                                      strIbanBban, _
                                                      cbosBanque.Text, _
                                                      cboCodePaysBanque.SelectedValue, _
                                                      txtAdresseBanque1.Text, _
                                                      txtAdresseBanque2.Text, _
                                                      txtAdresseBanque3.Text, _
                                                      txtCodeBic.Text}

            '' Initialisation de donnees par les informations saisies
            donnees = donnees_generales.Concat(donnees_compteEtBanque).ToArray()

        End If
    End Sub

    ''' <summary>
    ''' An argument left at -1 keeps the current state. The layout is recomputed only when a passed
    ''' value differs from the stored state; otherwise the call changes nothing.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupes As Integer = -1, Optional ByVal intAffichageBanque As Integer = -1)
        Dim FacteurLocal As Double
        Dim australienneOrc As Boolean = False

        '' Si  nouveaux params demandes, on affiche intermddiaire puis demande
        If intAffichageBanque <> -1 AndAlso intEtatAffichageBanque <> intAffichageBanque Then
            intEtatAffichageBanque = intAffichageBanque
            australienneOrc = True
        End If

        If intAffichageGroupes <> -1 AndAlso intEtatAffichageGroupes <> intAffichageGroupes Then
            intEtatAffichageGroupes = intAffichageGroupes
            australienneOrc = True
        End If

        If intAffichageBanque <> -1 AndAlso _
             intAffichageBanque <> intAffichageBanque Then
            intAffichageBanque = intAffichageBanque
            australienneOrc = True
        End If

        If australienneOrc = True Then

            'Calcul du coefficient de proportion
            Dim sizeForm As Size
            sizeForm = gbxBenef.Size
            ' All design heights are scaled by the current height of gbxBenef against its
            ' reference height. For example, 300 against 200 gives 1.5. The panel heights
            ' subtracted below are already current sizes, so they are not scaled.
            FacteurLocal = sizeForm.Height / intHauteurGbxReference

            ' Layout is suspended while the heights change one by one and resumed once at the end,
            ' so the form is laid out a single time.
            SuspendLayout()
            '''''''''' desactiver update des ellements graphiques du panel ''''''''
            Select Case intEtatAffichageBanque + intEtatAffichageGroupes

                ' Cases match on the sum of the group state and the bank state. The constants must
                ' give a distinct sum for every pair, or the first case with that sum runs.
                Case AUTRES_GROUPES_REDUIT + BQE_REDUIT
                    '' reduire le panelControl
                    Me.Height = (intHauteurFormLocale * FacteurLocal) - pnlBanque.Height - pnlAutresGroupes.Height
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal) - pnlBanque.Height - pnlAutresGroupes.Height
                    '' rendre invisibles les sizes Buttnos et Tableaux de groupes et banques-comptes
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal - pnlAutresGroupes.Height
                    '' rendre visible le boutton montrer groupes
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Afficher")
                    btnMontrerBanque.Text = ">>" & Traduire("Afficher")

                    pnlAutresGroupes.Visible = True
                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    '' rendre invisible le panelAutresGroupes
                    pnlAutresGroupes.Visible = False
                    '''''''''''''''''' ---- BANQUE ''' Cas pour rendre invisible ''''''''''''''''''''
                    '' rendre invisibles les pasnels de banque et le boutton courant les contenant
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                Case AUTRES_GROUPES_DETAILLE + BQE_REDUIT
                    ' report normal du resize des tableaux de groupe
                    Me.Height = (intHauteurFormLocale * FacteurLocal) - pnlBanque.Height
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal) - pnlBanque.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal
                    '' rendre visible le boutton montrer groupes
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Masquer")
                    btnMontrerBanque.Text = ">>" & Traduire("Afficher")

                    '' Afficher le panelAutresGroupes
                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = True

                    ''''''''''''''' BANQUE '''''''''''''''''''''
                    '' rendre invisibles les pasnels de banque et le boutton courant les contenant
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False


                Case AUTRES_GROUPES_REDUIT + BQE_DETAILLE

                    ' rendre invisibles les sizes Buttons du panel GROUPES
                    Me.Height = (intHauteurFormLocale * FacteurLocal) - pnlAutresGroupes.Height
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal) - pnlAutresGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal - pnlAutresGroupes.Height
                    '' rendre visible le boutton montrer groupes
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Afficher")
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")

                    '' Masquer le panelAutresGroupes
                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = False

                    ''''''''''''''' BANQUE '''''''''''''''''''''
                    '' rendre visibles les panels de banque et le boutton courant les contenant
                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True

                Case AUTRES_GROUPES_DETAILLE + BQE_DETAILLE

                    ' report normal du resize des tableaux de groupe
                    Me.Height = (intHauteurFormLocale * FacteurLocal)
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal)
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal
                    '' rendre visible le boutton montrer groupes
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = Traduire("Masquer")
                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")

                    '' Afficher le panelAutresGroupes
                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = True

                    ''''''''''''''' BANQUE '''''''''''''''''''''
                    '' rendre visibles les panels de banque et le boutton courant les contenant
                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True

                ' With no other group, the toggle button is hidden and the other-groups panel
                ' stays collapsed, whatever its previous state.
                Case AUCUN_AUTRE_GROUPE + BQE_REDUIT

                    ' rendre invisibles les sizes Buttons et autresgroupes du panel GROUPES
                    Me.Height = (intHauteurFormLocale * FacteurLocal) - pnlAutresGroupes.Height - pnlBanque.Height
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal) - pnlAutresGroupes.Height - pnlBanque.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal - pnlAutresGroupes.Height

                    btnMontrerBanque.Text = ">>" & Traduire("Afficher")
                    '' rendre invisible le boutton montrer groupes
                    btnMontrerDetail.Visible = False
                    pnlAutresGroupes.Visible = False

                    lblAutresGroupes.Text = Traduire("Aucun groupe associé au compte")

                    ''''''''''''''' BANQUE '''''''''''''''''''''
                    '' rendre invisibles les pasnels de banque et le boutton courant les contenant
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                Case AUCUN_AUTRE_GROUPE + BQE_DETAILLE

                    ' rendre invisibles les sizes Buttons et autresgroupes du panel GROUPES
                    Me.Height = (intHauteurFormLocale * FacteurLocal) - pnlAutresGroupes.Height
                    PanelControl1.Height = (intHauteurPanelControl1 * FacteurLocal) - pnlAutresGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * FacteurLocal
                    gbxCompte.Height = intHauteurGbxCompteLocale * FacteurLocal
                    gbxGroupes.Height = intHauteurGbxGroupLocale * FacteurLocal - pnlAutresGroupes.Height

                    btnMontrerBanque.Text = "<< " & Traduire("Masquer")

                    '' rendre invisible le boutton montrer groupes
                    btnMontrerDetail.Visible = False
                    pnlAutresGroupes.Visible = False

                    lblAutresGroupes.Text = Traduire("Aucun groupe associé au compte")

                    ''''''''''''''' BANQUE '''''''''''''''''''''
                    '' rendre visibles les panels de banque et le boutton courant les contenant

                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True

            End Select

            ''''''''' report global du resize du benef (modif locale seullement)'''''''''''''''''
            Select Case intEtatAffichageBenef
                ' The reduced case always takes the benef panel off the form height set above,
                ' while gbxBenef is resized in every case.
                Case BENEF_DETAILLE
                    ' augmenter taille form
                    If pnlBenef.Visible = False Then
                        Me.Height = Me.Height + (intHauteurPnlBenefLocale * FacteurLocal)
                    End If
                    gbxBenef.Height = intHauteurGbxReference * FacteurLocal
                    pnlBenef.Visible = True
                Case BENEF_REDUIT
                    'reduire taiiille
                    Me.Height = Me.Height - (intHauteurPnlBenefLocale * FacteurLocal)
                    gbxBenef.Height = ((intHauteurGbxReference * FacteurLocal)) - (intHauteurPnlBenefLocale * FacteurLocal)
                    pnlBenef.Visible = False
            End Select

            ResumeLayout(True)
            GeneralAfficherForm(Me)

        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as one of the first eight columns of row 0 differs from the saved copy.
    ''' DBNull compares as an empty string. Column 1 goes through CDbl first, so equal numbers that
    ''' print differently, such as 1.50 and 1.5, count as unchanged; a non-numeric value in that
    ''' column throws. Both tables need at least one row.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean
        '' Defini si il y a eu ou non une modif dans les infos du groupe
        ' Ceci permet de prevenir d'une possible maj du groupe 

        Dim intIndex As Integer = 0

        Dim strChampGroupeInitial As String = ""
        Dim strChampGroupeCourant As String = ""

        If objTableCopieGroupe.Rows(0)("BENEF_AUTO") Is DataTableGroupe.Rows(0)("BENEF_AUTO") Then
            ' le benef n'a pas ete remplace
            Return True
        Else
            For intIndex = 0 To 7
                ' recupérer le champ groupe initial 
                If objTableCopieGroupe.Rows(0)(intIndex) Is DBNull.Value Then
                    strChampGroupeInitial = ""
                Else
                    Select Case intIndex
                        Case 1
                            strChampGroupeInitial = CStr(CDbl(objTableCopieGroupe.Rows(0)(intIndex)))
                        Case Else
                            strChampGroupeInitial = objTableCopieGroupe.Rows(0)(intIndex)
                    End Select
                End If

                '' recupérer le champ groupe courant 
                If DataTableGroupe.Rows(0)(intIndex) Is DBNull.Value Then
                    strChampGroupeCourant = ""
                Else
                    Select Case intIndex
                        Case 1
                            strChampGroupeCourant = CStr(CDbl(DataTableGroupe.Rows(0)(intIndex)))
                        Case Else
                            strChampGroupeCourant = DataTableGroupe.Rows(0)(intIndex)
                    End Select

                End If

                If strChampGroupeInitial <> strChampGroupeCourant Then
                    Return True
                End If
            Next
            Return False
        End If

    End Function

    ''' <summary>
    ''' Only row 0 of the group table is checked, in the order currency, reference, reason. The
    ''' first empty field returns its message number; 0 means all three are filled.
    ''' </summary>
    Private Function TestSaisieGroupes() As Integer
        '' Controle du remplissage des champs du groupe, est-ce suffisant ???

        Dim intIndex As Integer = 0

        ''' controle Devise OK
        If DataTableGroupe.Rows(0)("BENEF_DEVISE").ToString = "" Then
            Dim intRowHandle As Integer
            ' GetRowHandle maps visible index 0 to a handle, so the cell selected is the first row
            ' as currently displayed.
            intRowHandle = GridViewGroupe.GetRowHandle(0)
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_DEVISE")
            Return 5330
        End If

        ''' controle Ref OK
        If DataTableGroupe.Rows(0)("BENEF_REF_OPE").ToString = "" Then
            Dim intRowHandle As Integer
            intRowHandle = GridViewGroupe.GetRowHandle(0)
            SelectionnerLigneOuCellule(intRowHandle, "BENEF_REF_OPE")
            Return 5327
        End If

        ''' Controle Motif1 Ok
        If DataTableGroupe.Rows(0)("BENEF_MOTIF1").ToString = "" Then
            txtMotif1.Focus()
            Return 5322
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Does nothing when the grid has no selected row, so no cell gets focus in that case.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        '' Sélectionne le rowhandle passé en paramètre et, le cas échéant, 
        ''  met en inplace edit la valeur de la colonne NomColumnPP, si elle est remplie
        '' NB: met le focus sur DGVPP 

        '' S'il n'y a aucno ligne on ne sélcectionne rien
        If GridViewGroupe.SelectedRowsCount = 0 Then Exit Sub

        '' Sélection le Row Handle passé en paramètre
        GridViewGroupe.FocusedRowHandle = intRowHandleGVPP

        '' Si un nom de colonne est passé en paramètre, on le cellule de la colonne
        '' au RowHandle correspondant, pour Inplace Editing
        If strNomColumnPP <> "" Then
            GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
        End If

        '' On Focus sur DGVPP
        FocuserLaGrille(strNomColumnPP)
    End Sub

    ''' <summary>
    ''' ShowEditor runs even when no column name is given, opening the editor on whichever column
    ''' already has focus.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")

        ''' donner le focus à la grille pour pouvoir intéragir avec

        '' Focus sur DGVPP
        GridViewGroupe.Focus()

        '' On Focus sur la ligne correspondant au RowHandle passé en paramètre
        If strNomColonne <> "" Then GridViewGroupe.FocusedColumn = GridViewGroupe.Columns(strNomColonne)

        '' Mise en Inplace editing si une colonne a été spécifiée
        GridViewGroupe.ShowEditor()

    End Sub

    ''' <summary>
    ''' Returns 0 when every check passes. Otherwise it focuses the field at fault and returns the
    ''' message number of the first failed check, so the order of the checks decides which error is
    ''' shown.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        ' renvoit les erreur controles pour la valifdation du benef/du groupe
        ' Renvoi 0 sur les controles de la fonction OK
        ' renvoi un numeroi d'erreur pour les controles écehc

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

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        If cbosBanque.Text = "" Then
            cbosBanque.Focus()
            Return 5319
        End If

        If cboCodePaysBanque.Text = "" Then
            ' The bank section is expanded before the focus call, because Focus does nothing on a
            ' control that is not visible.
            Afficher(, BQE_DETAILLE)
            cboCodePaysBanque.Focus()
            Return 5320
        End If


        Dim IbanBbanAControler As String = RecupererIbanBban().Trim
        ' Full IBAN checks run only when more than the first box is filled. Because the padding is
        ' trimmed, an IBAN that holds only txtIban1 equals txtIban1.Text. BBAN checks run only
        ' when some BBAN text exists. Every other case jumps straight to the BIC and EEE rules.
        If radIBAN.Checked = True AndAlso _
           IbanBbanAControler <> txtIban1.Text Then
            ' controle de validite integral de l'iban -- 
            ' pas de controle si le contenu de la grille est = a iban1 nde controle 
        ElseIf radIBAN.Checked = False And _
               IbanBbanAControler <> "" Then
            ' test valise iban uniquement en mode iban
            ' controle de validite du bban pour les cases remplies de la grille
        Else
            GoTo TestsPaysEEE
        End If

        If radIBAN.Checked = True Then

            '' controle deu nbre de chiffres de l'iban-- controle iban ok a 97 
            ''------------------------------------------------

            ''--- IBAN --- Contrôle SELON FORMAT RECUPERE DANS COMPTEB
            'Controle de la longueur du champ "Compte"
            'La longueur du numéro du compte doit respecter le format du pays du Compte (colonne IBAN, table Compteb_format)
            Dim StrSQL As String
            ' The expected IBAN length for each country is the sum of the four part maxima plus
            ' CBF_IBAN. For example, parts of 5, 5, 11 and 2 with a CBF_IBAN of 4 give 27.
            StrSQL = " SELECT CBF_PAYS, (COMPTEB_FORMAT.CBF_P1_L_MAX + COMPTEB_FORMAT.CBF_P2_L_MAX + COMPTEB_FORMAT.CBF_P3_L_MAX + COMPTEB_FORMAT.CBF_P4_L_MAX + COMPTEB_FORMAT.CBF_IBAN) as IBAN" _
                   & " FROM COMPTEB_FORMAT ; "
            Dim objTableFormats As DataTable
            Dim intLongueurIban As Integer = 0

            objTableFormats = New DataTable
            objTableFormats = RecupererDonneesBase(StrSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            Dim blnTrouve As Integer = -1
            Dim objDatav As DataView
            objDatav = Nothing
            If Not objTableFormats Is Nothing Then
                objDatav = New DataView(objTableFormats)
                ' Find searches on the Sort column, so the sort must stay on CBF_PAYS for the
                ' lookup by bank country to work.
                objDatav.Sort = "CBF_PAYS"
                blnTrouve = objDatav.Find(cboCodePaysBanque.SelectedValue)
            End If

            ' Find returns -1 for a country missing from COMPTEB_FORMAT. The length then stays 0,
            ' and both the length check and the key check below are skipped.
            If blnTrouve >= 0 Then
                intLongueurIban = Convert.ToInt32(objDatav.Item(blnTrouve)("IBAN").ToString())
            End If

            ' Disabled boxes are emptied so leftover text does not count in the length below.
            ' IbanBbanAControler is read again afterwards, so it matches the emptied boxes.
            If txtIban3.Enabled = False Then
                txtIban3.Text = ""
            End If
            If txtIban4.Enabled = False Then
                txtIban4.Text = ""
            End If
            If txtIban5.Enabled = False Then
                txtIban5.Text = ""
            End If
            If txtIban6.Enabled = False Then
                txtIban6.Text = ""
            End If
            If txtIban7.Enabled = False Then
                txtIban7.Text = ""
            End If
            If txtIban8.Enabled = False Then
                txtIban8.Text = ""
            End If
            If txtIban9.Enabled = False Then
                txtIban9.Text = ""
            End If
            If txtIban10.Enabled = False Then
                txtIban10.Text = ""
            End If
            IbanBbanAControler = RecupererIbanBban().Trim


            Dim strIbanTotal As String
            ' This total leaves out the padding, unlike the string passed to the key and
            ' bank-code checks.
            strIbanTotal = txtIban1.Text _
                & txtIban2.Text _
                & txtIban3.Text _
                        & txtIban4.Text _
                        & txtIban5.Text _
                        & txtIban6.Text _
                        & txtIban7.Text _
                        & txtIban8.Text _
                        & txtIban9.Text _
                        & txtIban10.Text

            'si format Pays trouvé dans fichier comptebF, on le contrôle
            If intLongueurIban <> 0 Then
                If strIbanTotal.Length <> intLongueurIban Then
                    txtIban2.Focus()
                    Return 5306
                End If
            End If

            If intLongueurIban <> 0 Then
                '' appeler la fonction controle clef OK
                Dim strMsgControleClef As String = GeneralControlerIban(IbanBbanAControler)
                If strMsgControleClef <> "97" Then ' control ok si res = 97
                    txtIban2.Focus()
                    Return 5602
                End If

                ' controler validite code banque iban
                Dim strMsgControleIban As String = GeneralControlerValiditeIBAN(IbanBbanAControler)
                If strMsgControleIban <> "" Then
                    ' Messages are told apart by their prefix. "Le code banque" rejects with
                    ' 89804, "Attention" only shows warning 1170 and validation continues, and any
                    ' other text is ignored.
                    If strMsgControleIban.ToString.StartsWith("Le code banque") Then
                        txtIban2.Focus()
                        Return 89804
                    ElseIf strMsgControleIban.ToString.StartsWith("Attention") Then
                        ' Substring(4, 5) takes the five characters after the country code and
                        ' check digits, so the string needs at least nine characters.
                        Alerte1.AlerteAfficherMessage(1170, IbanBbanAControler.Substring(4, 5), "", "")
                    End If
                End If
            End If
        Else '' --- mode BBAN ---
            If GeneralControlBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "") = False Then
                txtBban1.Focus()
                Return 5615
            End If
        End If

' This label is also reached when the account checks are skipped, so the BIC, address and e-mail
' rules apply in every case.
TestsPaysEEE:

        ' InStr returns 0 only when the code is absent, so this rule applies to any bank country
        ' found anywhere in the list text, including inside a longer entry. When it applies, a BIC
        ' and IBAN mode are both required.
        If gblnSaisieIBANObligatoire = True AndAlso _
                        InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) <> 0 Then
            ' pays non EEE --> bic non obligatoire
            If txtCodeBic.Text.Length = 0 Or radIBAN.Checked = False Then
                ''Le BIC ou IBAN est obligatoire
                Return 5348
            End If
        End If

        If txtCodeBic.Text.Length > 0 Then
            ' controle BIC
            If GeneralControlerBIC(txtCodeBic.Text) = False Then
                Afficher(, BQE_DETAILLE)
                txtCodeBic.Focus()
                ' Code BIC a revoir
                Return 5603
            Else

                '' controle isPaysEEE
                If isPaysEEE(txtCodeBic.Text.Substring(4, 2).ToString()) = False AndAlso (String.IsNullOrEmpty(txtAdresse1.Text) OrElse String.IsNullOrEmpty(txtAdresse2.Text)) Then
                    Return 53071
                End If

            End If
        ElseIf txtAdresseBanque1.Text = "" Then

            Afficher(, BQE_DETAILLE)
            txtAdresseBanque1.Focus()

            Return 5107

        End If

        ' controle mails
        If GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            ' Code EMail à revoir 
            Return 5612
        End If

        Return 0

    End Function

#End Region


#End Region


End Class
