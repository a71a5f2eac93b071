' Gathers the beneficiary, account and bank fields into the shared donnees array, and resizes and
' shows or hides the form's sections according to three stored display states. It also detects
' edits to a group row by comparing it with its copy, and validates the input in a fixed order,
' returning a numeric code. Clearing cascades from beneficiary to account to bank, and each step
' ends by reloading the account's reference rows and grids. Combo changes made in code are wrapped
' in blnActiverEventCboSelectChanged = False/True so the change handlers can tell them apart from
' user selections. Afficher reads the row count of objTableGroupesCompteSelectionne, which
' RecupererReperesCompteSelectionne fills.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' With neither flag set, donnees is rebuilt as a fresh 17-slot array. With blnCompte, slot 9
    ''' and the bank slots 10 to 16 are overwritten. With blnBanque alone, only slots 10 to 16
    ''' change, so slots 0 to 8 keep their previous values. Either flag assumes donnees already
    ''' holds at least 17 elements.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False)

        Dim strIban As String
        ' The IBAN is stored as the nine segment boxes joined with no separator, so segments
        ' "AB12" and "3456" with the rest empty give "AB123456".
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        If blnCompte = True Then
            donnees(9) = cbosCompte.Text

            ' Saving the account also refreshes the bank slots, because blnCompte implies
            ' blnBanque.
            blnBanque = True
        End If

        If blnBanque = True Then
            donnees(10) = strIban
            donnees(11) = cbosBanque.Text
            donnees(12) = CStr(cboCodePaysBanque.SelectedValue)
            donnees(13) = txtAdresseBanque1.Text
            donnees(14) = txtAdresseBanque2.Text
            donnees(15) = txtAdresseBanque3.Text
            donnees(16) = txtCodeBic.Text
        Else

            ' An upper bound of 16 gives 17 slots, indexes 0 to 16, matching the positions written
            ' in the other branch.
            Dim valeur(16) As String

            valeur(0) = cbosCodeBenef.Text
            valeur(1) = txtRaisonSociale.Text
            valeur(2) = txtAdresse1.Text
            valeur(3) = txtAdresse2.Text
            valeur(4) = txtAdresse3.Text
            valeur(5) = CStr(cboCodePays.SelectedValue)
            valeur(6) = txtIdentification.Text
            valeur(7) = txtnumTelephone.Text
            valeur(8) = txtMail.Text
            valeur(9) = cbosCompte.Text

            ' -- Partie banque
            valeur(10) = strIban
            valeur(11) = cbosBanque.Text
            valeur(12) = CStr(cboCodePaysBanque.SelectedValue)
            valeur(13) = txtAdresseBanque1.Text
            valeur(14) = txtAdresseBanque2.Text
            valeur(15) = txtAdresseBanque3.Text
            valeur(16) = txtCodeBic.Text

            ' donnees now refers to the new array, so every slot reflects the current form fields.
            donnees = valeur

        End If

    End Sub
    ''' <summary>
    ''' A value of -1 leaves that section's state unchanged. Layout is recomputed only when a passed
    ''' state differs from the stored one. Otherwise nothing happens, including the final
    ''' GeneralAfficherForm call, so Afficher() with no arguments does nothing.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupes As Integer = -1, Optional ByVal intAffichageBanque As Integer = -1)

        Dim blnTraiter As Boolean = False
        Dim dblProportion As Double

        If intAffichageBanque <> -1 Then
            If intEtatAffichageBanque <> intAffichageBanque Then
                intEtatAffichageBanque = intAffichageBanque
                blnTraiter = True
            End If
        End If

        If intAffichageGroupes <> -1 Then
            If intEtatAffichageGroupes <> intAffichageGroupes Then
                intEtatAffichageGroupes = intAffichageGroupes
                blnTraiter = True
            End If
        End If

        If intAffichageBanque <> -1 Then
            If intAffichageBanque <> intAffichageBanque Then
                intAffichageBanque = intAffichageBanque
                blnTraiter = True
            End If
        End If

        If blnTraiter = True Then
            ' Calcul de la proportion de la taille du formulaire
            dblProportion = gbxBenef.Size.Height / intHauteurGbxReference
            ' Layout is suspended so the many height changes below are applied together when
            ' ResumeLayout(True) runs.
            Me.SuspendLayout()

            ' The branch is picked from the sum of the two states, so each group constant plus
            ' bank constant must give a distinct total. A sum matching no case leaves every height
            ' untouched, but the beneficiary section below is still processed.
            Select Case intEtatAffichageBanque + intEtatAffichageGroupes

                Case AUTRES_GROUPES_REDUIT + BQE_REDUIT
                    ' Each collapsed section subtracts its panel height from the form, from
                    ' PanelControl1 and from the group boxes that contain it. Here both the bank
                    ' panel and the other-groups panel are removed.
                    Me.Height = intHauteurFormLocale * dblProportion - pnlBanque.Height - pnlAutresGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion - pnlBanque.Height - pnlAutresGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion - pnlAutresGroupes.Height
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = TurboDLL.General.Traduire("Afficher")
                    btnMontrerBanque.Text = (">>" & TurboDLL.General.Traduire("Afficher"))
                    'label aucun groupe métier au cas où...
                    pnlAutresGroupes.Visible = True
                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = False
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                ' Groups are shown in detail and the bank is collapsed, so only pnlBanque's height
                ' is taken off.
                Case AUTRES_GROUPES_DETAILLE + BQE_REDUIT
                    Me.Height = intHauteurFormLocale * dblProportion - pnlBanque.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion - pnlBanque.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion

                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = TurboDLL.General.Traduire("Masquer")
                    btnMontrerBanque.Text = (">>" & TurboDLL.General.Traduire("Afficher"))

                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = True

                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                ' The bank is detailed and the groups are collapsed, so the bank and account boxes
                ' keep their full scaled height.
                Case AUTRES_GROUPES_REDUIT + BQE_DETAILLE
                    Me.Height = intHauteurFormLocale * dblProportion - pnlAutresGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion - pnlAutresGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion - pnlAutresGroupes.Height

                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = TurboDLL.General.Traduire("Afficher")
                    btnMontrerBanque.Text = "<< " & TurboDLL.General.Traduire("Masquer")

                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = False
                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True

                ' Both sections are detailed, so every height is the stored height times the
                ' ratio, with nothing subtracted.
                Case AUTRES_GROUPES_DETAILLE + BQE_DETAILLE
                    Me.Height = intHauteurFormLocale * dblProportion
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion

                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.Text = TurboDLL.General.Traduire("Masquer")
                    btnMontrerBanque.Text = "<< " & TurboDLL.General.Traduire("Masquer")

                    lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"
                    pnlAutresGroupes.Visible = True
                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True

                ' With no other group, the toggle button and the groups panel are hidden, and the
                ' label shows a "no group" message instead of the row count.
                Case AUCUN_AUTRE_GROUPE + BQE_REDUIT
                    Me.Height = intHauteurFormLocale * dblProportion - pnlAutresGroupes.Height - pnlBanque.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion - pnlAutresGroupes.Height - pnlBanque.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion - pnlBanque.Height
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion - pnlBanque.Height
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion - pnlAutresGroupes.Height

                    btnMontrerBanque.Text = (">>" & TurboDLL.General.Traduire("Afficher"))

                    btnMontrerDetail.Visible = False
                    pnlAutresGroupes.Visible = False
                    lblAutresGroupes.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte")
                    pnlBanque.Visible = False
                    BoutonTooltip1.Visible = False

                Case AUCUN_AUTRE_GROUPE + BQE_DETAILLE
                    Me.Height = intHauteurFormLocale * dblProportion - pnlAutresGroupes.Height
                    PanelControl1.Height = intHauteurPanelControl1 * dblProportion - pnlAutresGroupes.Height
                    gbxBanque.Height = intHauteurGbxBanqueLocale * dblProportion
                    gbxCompte.Height = intHauteurGbxCompteLocale * dblProportion
                    gbxGroupes.Height = intHauteurGbxGroupLocale * dblProportion - pnlAutresGroupes.Height

                    btnMontrerBanque.Text = "<< " & TurboDLL.General.Traduire("Masquer")
                    btnMontrerDetail.Visible = False
                    pnlAutresGroupes.Visible = False
                    lblAutresGroupes.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte")
                    pnlBanque.Visible = True
                    BoutonTooltip1.Visible = True
            End Select

            ' The beneficiary panel is handled separately from the sum above. The form height
            ' grows or shrinks by the scaled panel height only when the panel's visibility
            ' actually flips, so repeated calls in the same state do not add or remove it twice.
            Select Case intEtatAffichageBenef
                Case BENEF_DETAILLE
                    If pnlBenef.Visible = False Then
                        Me.Height = Me.Height + intHauteurPnlBenefLocale * dblProportion
                    End If
                    gbxBenef.Height = intHauteurGbxReference * dblProportion
                    pnlBenef.Visible = True
                Case BENEF_REDUIT
                    If pnlBenef.Visible = True Then
                        Me.Height = Me.Height - intHauteurPnlBenefLocale * dblProportion
                    End If
                    ' When reduced, the beneficiary box keeps its reference height minus the
                    ' scaled panel height. This is the height the next call divides by.
                    gbxBenef.Height = intHauteurGbxReference * dblProportion - intHauteurPnlBenefLocale * dblProportion

                    pnlBenef.Visible = False

            End Select
            Me.ResumeLayout(True)

            General.GeneralAfficherForm(Me)
        End If

    End Sub
    ''' <summary>
    ''' Returns True as soon as BENEF_AUTO or any of columns 0 to 7 differ between row 0 of the copy
    ''' and row 0 of the edited table. Only the first row is compared, so both tables need at least
    ''' one row and eight columns. DBNull is read as "", so null against an empty string counts as
    ''' unchanged.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean
        Dim intIndex As Integer = 0
        Dim strValCopieGroupe As String = ""
        Dim strValGroupe As String = ""

        ' BENEF_AUTO is checked first and by name, so a change there short-circuits the column
        ' loop.
        If objTableCopieGroupe.Rows(0)("BENEF_AUTO").ToString <> DataTableGroupe.Rows(0)("BENEF_AUTO").ToString Then
            Return True
        Else
            For intIndex = 0 To 7
                If objTableCopieGroupe.Rows(0)(intIndex) Is DBNull.Value Then
                    strValCopieGroupe = ""
                Else
                    Select Case intIndex
                        Case 1
                            ' Column 1 is compared as a number on both sides. The edited value
                            ' goes through FormaterMontant with 30, then CDbl. An amount stored as
                            ' 12.5 and an edit that formats to 12.50 both become the same Double
                            ' text and do not count as a change.
                            strValCopieGroupe = CDbl(objTableCopieGroupe.Rows(0)(intIndex))
                        Case Else
                            strValCopieGroupe = objTableCopieGroupe.Rows(0)(intIndex)
                    End Select
                End If

                If DataTableGroupe.Rows(0)(intIndex) Is DBNull.Value Then
                    strValGroupe = ""
                Else
                    Select Case intIndex
                        Case 1
                            strValGroupe = CDbl(TurboDLL.General.FormaterMontant(CStr(DataTableGroupe.Rows(0)(intIndex)), 30)).ToString
                        Case Else
                            strValGroupe = CStr(DataTableGroupe.Rows(0)(intIndex))
                    End Select
                End If

                ' Both sides end as strings, so every other column compares by its text form.
                If strValCopieGroupe <> strValGroupe Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns 0 when every check passes. Otherwise it focuses the first failing control and
    ''' returns its code, so the order of the checks decides which error the user sees. Failures on
    ''' the bank country and on the BIC first switch the bank section to detailed, so the focused
    ''' control is visible.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        Dim strCodeErreur As String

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
            Afficher(, BQE_DETAILLE)
            cboCodePaysBanque.Focus()
            Return 5320
        End If

        Dim DataRowFormat As DataRow

        Dim strIban As String

        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' The format row is picked by the combo's SelectedIndex, so objTableCodesPaysBanque must
        ' list its rows in the same order as the combo items.
        DataRowFormat = objTableCodesPaysBanque.Rows(cboCodePaysBanque.SelectedIndex)
        ' longueur occupée

        If Not DataRowFormat("FOR_LONGUEUR") Is DBNull.Value Then
            ' The joined IBAN must match FOR_LONGUEUR exactly. For example, a length of 27 with 26
            ' characters typed returns 5306. A missing length is also rejected with the same code.
            If Not strIban.Length = CInt(DataRowFormat("FOR_LONGUEUR")) Then
                txtIban2.Focus()
                Return 5306
            End If
        ElseIf DataRowFormat("FOR_LONGUEUR") Is DBNull.Value Then
            txtIban2.Focus()
            Return 5306
        End If

        ' The BIC is checked before the IBAN checksum, so a bad BIC is reported even when the IBAN
        ' is also wrong.
        If General.GeneralControlerBIC(txtCodeBic.Text) = False Then
            Afficher(, BQE_DETAILLE)
            txtCodeBic.Focus()
            Return 5603
        End If

        strCodeErreur = TurboDLL.General.GeneralControlerIban(strIban)

        ' Any result from GeneralControlerIban other than "97" is treated as a failure.
        If Not strCodeErreur = "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        If General.GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function

    ''' <summary>
    ''' With blnViderCombo, releases the elements locked by the current user and resets intIdBenef
    ''' to -1 before anything reloads. The account clear below therefore queries with beneficiary
    ''' -1. The beneficiary text fields are cleared in every case.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        If blnViderCombo = True Then
            ' dévérouiller le compte sélectionné
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

            intIdBenef = -1

            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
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

        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""

        ' Runs before the account combo loses its data source, with the default arguments, so the
        ' bank fields are cleared as well.
        ViderChampsCompte()

        blnActiverEventCboSelectChanged = False
        ' The account list is detached with events suppressed, so unbinding does not trigger a
        ' selection handler for a beneficiary that no longer exists.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")

    End Sub

    ''' <summary>
    ''' intIdCompte is reset first, so the reference query further down runs with account -1 even
    ''' when the combo is kept. The order is: ids reset, combo cleared, optional bank clear, then
    ''' the reference rows are reloaded and the other-groups grid and group grid are refilled from
    ''' that state.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)

        intIdCompte = -1

        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If

        If blnViderBanque = True Then
            ViderChampsBanque()
        End If
        RecupererReperesCompteSelectionne()
        PreremplirDataGridAutresGroupes()
        PreremplirDataGridGroupe(Nothing)

    End Sub

    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        ' dévérouiller la banque sélectionnée
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, TurboDLL.General.gintIdUtilisateur)

        intIdBanque = -1

        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosBanque.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosBanque.ResetText()
        End If

        ' The bank country combo is always cleared, whatever blnViderCombo says, because the IBAN
        ' format depends on it.
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()

        txtAdresseBanque1.ResetText()
        txtAdresseBanque2.ResetText()
        txtAdresseBanque3.ResetText()
        txtCodeBic.ResetText()

        ' Code Bic à vide donc plus obligatoire
        General.GeneralTestCodeBic("EUR", txtCodeBic, ErrorProvider1)

        '' Formatage des parties IBAN/BBAN
        cboCodePaysBanque.Enabled = True

        ' The IBAN/BBAN segment layout is reset with empty formats and then emptied. txtIban1 is
        ' reset separately after that.
        General.GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")

        General.GeneralViderChampsIbanBban(pnlIbanBban, "")

        txtIban1.ResetText()

        ' blnMajBanque is left True after every bank clear.
        blnMajBanque = True

    End Sub
    ''' <summary>
    ''' Loads the EUR reference rows for the current intIdBenef and intIdCompte into
    ''' objTableGroupesCompteSelectionne, ordered by BENEF_REPERE. Afficher counts these rows for
    ''' its label. Returns False when the retrieval gives Nothing. The table is set to Nothing
    ''' first, so a failed load does not leave the previous account's rows in place.
    ''' </summary>
    Private Function RecupererReperesCompteSelectionne() As Boolean

        Dim InstructionSql As String

        InstructionSql = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE, REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                        "REPERE_BENEFICIAIRE.BENEF_REF_OPE, REPERE_BENEFICIAIRE.BENEF_CODEPAYS_BDF, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MOTIF1, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MOTIF2, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MOTIF3, " & _
                        " REPERE_BENEFICIAIRE.BENEF_MOTIF4, " & _
                        " REPERE_BENEFICIAIRE.BENEF_PERIODICITE, REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, REPERE_BENEFICIAIRE.BENEF_NB_VIR, REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " & _
                        "REPERE_BENEFICIAIRE.BENEF_TOP_DATE, REPERE_BENEFICIAIRE.BENEF_AUTO " & _
                        " FROM REPERE_BENEFICIAIRE " & _
                        " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " AND " & _
                        "REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & " AND " & _
                        "REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " & _
                        " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        objTableGroupesCompteSelectionne = Nothing
        ' Both ids are integers concatenated into the SQL text. After a clear they are -1, and the
        ' query then matches the rows stored under those ids, if any.
        objTableGroupesCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(InstructionSql, AccesModules.ListeModule.ModuleVIREUR.BDD)

        If objTableGroupesCompteSelectionne Is Nothing Then Return False

        Return True

    End Function

End Class
