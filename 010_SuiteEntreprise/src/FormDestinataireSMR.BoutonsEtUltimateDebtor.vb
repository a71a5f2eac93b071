' Event handlers for a form that edits a recipient, its bank accounts and its "Ultimate Debtor"
' entries, plus a loader for the recipient's agency list. The flag blnActiverEventCboSelectChanged
' is shared by every handler here: it is set to False before any index change made in code and set
' back to True afterwards, so that SelectedIndexChanged handlers that test it skip changes that do
' not come from the user. Every Ultimate Debtor handler does nothing unless gintUltimate is 1 and
' gbxUltimateDebtor is visible. Most changes end with a call to SauvegarderDonnees; the account
' handlers pass True as its first argument and the Ultimate Debtor handlers pass True as its
' third.
Imports System.Collections.Generic
Imports System.Runtime.Remoting.Contexts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports TurboDLL
Imports ControlUtil
Imports ClassImpression
Imports System.Data.SqlClient

Partial Public Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations des variables"

    'Gestion de combo (select index changed)
    ' pour cboCompte, cboPaysBanque, cboCodePays, cboUltimateDebtorCodeDest, cboUltimateDebtorCodePays
    '

#End Region

#Region "Controles"
#End Region

    Private Sub btnMontrerUltimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerUltimate.Click
        ' The button does nothing unless gintUltimate is 1. The group is shown first, and then
        ' both of its combos are filled.
        If gintUltimate = 1 Then
            'Affichage du groupe UltimateDebtor
            Afficher(GROUPE_MONTRER_ULTIMATE)

            'On remplit le champs "Pays" (Code Pays)
            VirementsInternationauxRemplirComboPays(objTableCodesUltimateDebtorPays, cboUltimateDebtorCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

            'On remplit le combo "Ultimate Debtor Code" (Code du destinataire final)
            SMRRemplirComboUltimateDebtorDest(objTableCodesUltimateDebtorDest, cbosCodeUltimateDebtorDest, blnActiverEventCboSelectChanged, False, "", intIdDest)

            ' An intIdDest of -1 is treated as a recipient that does not exist yet, so there are
            ' no entries to look up.
            If intIdDest <> -1 Then
                'On regarde si il y a déjà des ultimate Debtor pour cette destinataire
                If objTableCodesUltimateDebtorDest.Rows.Count = 2 AndAlso objTableCodesUltimateDebtorDest.Rows(0).Item("ULTDBT_RS") IsNot DBNull.Value Then
                    ' Exactly two rows with a non-null first row is treated as one real entry
                    ' after the first row. For example, with rows [header, "ABC"], index 1 is
                    ' selected and the fields are filled from "ABC". The flag is cleared first so
                    ' that the selection handler does not immediately empty the fields again.
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDest.SelectedIndex = 1
                    RemplirChampsUltimateDebtor(intIdDest, CStr(objTableCodesUltimateDebtorDest.Rows(1).Item("ULTDBT_RS")))

                    ' On active le bouton supprimer
                    btnSupprimerUltimateDebtorDest.Enabled = True
                    ' The flag is turned back on so that later choices made by the user are
                    ' handled normally.
                    blnActiverEventCboSelectChanged = True

                Else
                    'Vider
                    cbosCodeUltimateDebtorDest.ResetText()
                    ' With zero entries or with several, nothing is preselected. The fields are
                    ' emptied and the user must choose.
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    ' The country index is changed with the flag off, so that handlers checking
                    ' the flag ignore this change made in code.
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    ' ResetText runs after the index is cleared, to also wipe any text typed into
                    ' the editable box.
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    ' strUltimateRs is emptied together with the fields. It is the value the
                    ' delete button passes, so it must not keep a previous entry's value.
                    strUltimateRs = ""
                    ' The delete button stays disabled until a real entry is loaded.
                    btnSupprimerUltimateDebtorDest.Enabled = False
                End If
            Else
                'Vider
                cbosCodeUltimateDebtorDest.ResetText()
                ' Same clearing as above, for a recipient with no id yet.
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateDebtorDest.Enabled = False
            End If
            ' Focus is put back on the button once the group has been filled or cleared.
            btnMontrerUltimate.Focus()
        End If
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' This only raises blnNouveau; this handler saves nothing itself.
        blnNouveau = True
    End Sub

#Region "Suppression destinaitaires"
    ''' <summary>
    ''' The combos are refilled only when SMRSupprimerDestinataire returns True, so that the removed
    ''' recipient and its data drop out of the lists.
    ''' </summary>
    Private Sub btnSupprimerDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerDest.Click
        ' Suppression du destinataire
        If SMRSupprimerDestinataire(-1) = True Then
            SMRRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
            SMRRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
            VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

            ' The form is emptied after the combos are refilled, so that no field still shows the
            ' deleted recipient.
            ViderChamps(True)

            ' Called with all three arguments False, unlike the account and Ultimate Debtor
            ' handlers.
            SauvegarderDonnees(False, False, False)
        End If
    End Sub

#End Region

#Region "Gestion des comptes bancaires"

    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        ' Manual editing of the domiciliation is switched off, and change events are blocked while
        ' the account fields are cleared.
        blnEditionManuelleDom = False
        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True, True)
        ' The current state is recorded with the first argument True, the pattern these account
        ' handlers use.
        SauvegarderDonnees(True, False, False)
        '
        cbosCompte.Focus()
        ' The BIC, key and internal BIC id are reset separately from ViderChampsCompte, while
        ' events are still blocked.
        txtQXBANBIC.ResetText()
        txtQXBANCle.ResetText()
        txtQXBANIdentifiantInterneBIC.ResetText()
        ' Events are turned back on only after every field reset is done.
        blnActiverEventCboSelectChanged = True
        '
        EnableChampsIBANQXBAN()
    End Sub

    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click
        ' The index is read before anything changes, because RemoveAt needs it once the deletion
        ' succeeds.
        Dim intSelectedIndex As Integer = cbosCompte.SelectedIndex
        Dim intIdCpt As Integer = CInt(cbosCompte.SelectedValue) ' id du compte a supprimer

        ' When objTabledestinataire holds exactly two rows, the deletion is refused and alert 8931
        ' is shown instead.
        If objTabledestinataire.Rows.Count = 2 Then
            AlerteAfficherMessage(8931, "", "", "") 'Message d'erreur

        Else
            If SMRSupprimerCompte(intIdCompte) = True Then

                ' The row is removed from the in-memory table, so the combo matches without
                ' reloading from the database.
                objTabledestinataire.Rows.RemoveAt(intSelectedIndex)

                ' The account fields are cleared whether or not any account is left.
                ViderChampsCompte(True, True)
                ' If two rows remain after the removal, index 0 is selected and its fields are
                ' filled, with events blocked so that this does not fire the combo handler.
                If objTabledestinataire.Rows.Count = 2 Then
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                End If
                ' This is reached in both cases, so the flag is always back on after a successful
                ' deletion.
                blnActiverEventCboSelectChanged = True

                SauvegarderDonnees(True, False, False)

                ' The label counts Items.Count - 1. For example, 4 items show "(3 comptes)", 2
                ' items show the singular "(1 compte)", and 1 item or fewer shows no count. Each
                ' text goes through Traduire.
                If (cbosCompte.Items.Count - 1) = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf (cbosCompte.Items.Count - 1) > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & (cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If
            End If
            ' Focus returns to the account combo whether or not SMRSupprimerCompte succeeded.
            cbosCompte.Focus()
        End If
    End Sub

#End Region

#Region "Gestion du Ultimate Debtor"

    ''' <summary>
    ''' A choice made by the user sets blnActiverEventCboLeave to False, so the Leave handler does
    ''' not clear the fields the selection has just filled.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorDEST_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorDest.SelectedIndexChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            If blnActiverEventCboSelectChanged = True Then
                blnActiverEventCboLeave = False

                ' si le destinataire existe déjà
                If intIdDest <> -1 Then

                    ' si le destinataire a des ultimate Debtor
                    If cbosCodeUltimateDebtorDest.Items.Count >= 2 Then
                        ' On vide les champs
                        txtUltimateDebtorAdresse1.Text = ""
                        ' With at least two items, the fields are cleared first and refilled only
                        ' for a real code, so values from the previous entry never remain.
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        btnSupprimerUltimateDebtorDest.Enabled = False
                        ' si c'est une valeur existant dans le combo
                        If cbosCodeUltimateDebtorDest.Text <> Nothing AndAlso cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" Then
                            ' on rempli les champs
                            RemplirChampsUltimateDebtor(intIdDest, cbosCodeUltimateDebtorDest.Text)
                            ' Delete is enabled only once the fields come from an existing entry.
                            ' Choosing the placeholder text leaves it disabled.
                            btnSupprimerUltimateDebtorDest.Enabled = True
                        End If
                        ' This saves after the clear and the possible reload, with the third
                        ' argument True.
                        SauvegarderDonnees(False, False, True)

                    Else
                        ' Le destinataire sélectionné n'a aucun ultimate Debtor, On vide les champs
                        txtUltimateDebtorAdresse1.Text = ""
                        ' With fewer than two items there is no entry to load, so the fields are
                        ' only emptied and saved.
                        txtUltimateDebtorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = ""
                        strUltimateRs = ""
                        SauvegarderDonnees(False, False, True)

                        btnSupprimerUltimateDebtorDest.Enabled = False
                    End If
                Else
                    ' Le destinataire n'existe pas On vide les champs
                    txtUltimateDebtorAdresse1.Text = ""
                    ' For a recipient that does not exist yet, the fields are emptied but
                    ' SauvegarderDonnees is not called, unlike the two branches above.
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""

                    btnSupprimerUltimateDebtorDest.Enabled = False
                End If
                ' If the placeholder line was picked, the combo is set back to no selection and
                ' empty text, with events blocked, so the placeholder is never kept as a code.
                If cbosCodeUltimateDebtorDest.Text = "- Sélectionnez un Destinataire final -" Then
                    ' On reinitialise le combo
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDest.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDest.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cbosCodeUltimateDebtorDest.ResetText()
                    btnSupprimerUltimateDebtorDest.Enabled = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' This runs only while blnActiverEventCboLeave is True, and it resets the flag at once, so the
    ''' clearing happens at most once for each time the flag is raised.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorDEST_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorDest.Leave
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            If blnActiverEventCboLeave Then
                blnActiverEventCboLeave = False
                ' On vide les champs, car on a changé de destinataire
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                SauvegarderDonnees(False, False, True)
                btnSupprimerUltimateDebtorDest.Enabled = False
                ' The labels go back to their plain form, then get asterisks only if a real code
                ' is typed and at least one field or the country has a value.
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
                lblUltimateDebtorPays.Text = "Pays"
                lblUltimateDebtorIdentification.Text = "Identifiant"
                ' The same test as the TextChanged handlers below, repeated here because leaving
                ' the combo can change the code text.
                If cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then
                    If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

                        lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                        lblUltimateDebtorPays.Text = "Pays *"
                        lblUltimateDebtorIdentification.Text = "Identifiant *"
                    End If
                End If
            End If
        End If
    End Sub


    Private Sub btnNouveauUltimateDebtorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateDebtorDest.Click
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            '
            ' On vide les champs, car on a changé de destinataire
            cbosCodeUltimateDebtorDest.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""
            btnSupprimerUltimateDebtorDest.Enabled = False
        End If
    End Sub


    Private Sub btnSupprimerUltimateDebtorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateDebtorDest.Click
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            ' Suppression du destinataire final
            If SMRSupprimerultimatedebtor(intIdDest, strUltimateRs) = True Then
                ' The data source is detached before the refill, so the combo rebinds to the
                ' reloaded table.
                cbosCodeUltimateDebtorDest.DataSource = Nothing
                SMRRemplirComboUltimateDebtorDest(objTableCodesUltimateDebtorDest, cbosCodeUltimateDebtorDest, blnActiverEventCboSelectChanged, False, "", intIdDest)

                ' The same rule as in btnMontrerUltimate_Click: if exactly one real entry is left,
                ' it is selected and loaded automatically.
                If objTableCodesUltimateDebtorDest.Rows.Count = 2 AndAlso objTableCodesUltimateDebtorDest.Rows(0).Item("ULTDBT_RS") IsNot DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDest.SelectedIndex = 1
                    RemplirChampsUltimateDebtor(intIdDest, CStr(objTableCodesUltimateDebtorDest.Rows(1).Item("ULTDBT_RS")))
                    blnActiverEventCboSelectChanged = True
                Else
                    ' On vide les champs
                    cbosCodeUltimateDebtorDest.ResetText()
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                End If
                ' This saves after either branch, so the removal and the new selection are
                ' recorded together.
                SauvegarderDonnees(False, False, True)

            End If
        End If
    End Sub

    'LABELS obligatoire ou non
    Private Sub txtUltimateDebtorAdresse1_TextChanged(sender As Object, e As EventArgs) Handles txtUltimateDebtorAdresse1.TextChanged
        ' A typed code counts as real when it is neither empty nor the placeholder. Once it is
        ' real, any of address 1, address 2 or the country value marks Raison Sociale, Pays and
        ' Identifiant as required with " *". For example, code "ABC" with address 1 "x" adds the
        ' asterisks, and erasing "x" with nothing else filled removes them.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub
    Private Sub txtUltimateDebtorAdresse2_TextChanged(sender As Object, e As EventArgs) Handles txtUltimateDebtorAdresse2.TextChanged
        ' This is the same check as for address 1, so both address lines affect the labels in the
        ' same way.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub
    Private Sub txtUltimateDebtorIdentification_TextChanged(sender As Object, e As EventArgs) Handles txtUltimateDebtorIdentification.TextChanged
        ' The identification text is not part of the condition, so typing only here re-evaluates
        ' the labels without adding asterisks on its own.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub
    Private Sub cboUltimateDebtorCodePays_Leave(sender As Object, e As EventArgs) Handles cboUltimateDebtorCodePays.Leave
        ' The country is checked on Leave rather than on each change, using its SelectedValue.
        ' Convert.ToString turns a missing value into an empty string.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorDest.Text <> "" AndAlso cbosCodeUltimateDebtorDest.Text <> "- Sélectionnez un Destinataire final -" AndAlso cbosCodeUltimateDebtorDest.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text <> "" OrElse txtUltimateDebtorAdresse2.Text <> "" OrElse Not String.IsNullOrEmpty(Convert.ToString(cboUltimateDebtorCodePays.SelectedValue)) Then

                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

#End Region

    '*********************************************************************************
    'But: L'historique des modifications de l'enregistrement
    Private Sub btnHistorique_Click(sender As Object, e As EventArgs) Handles btnHistorique.Click
        ' The history form receives the company name and recipient code as text and is disposed
        ' when the modal dialog closes.
        Using formhistorique As New FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeDest.Text)
            formhistorique.ShowDialog()
        End Using
    End Sub

    Private Sub loadDomiciliations(ByVal intIdDest As Integer)
        Dim sqlCommand As String
        Dim return_Table As DataTable
        Dim dtRow As DataRow
        ' listeDomiciliations is replaced by a new list each time, so a failed or empty query
        ' leaves it empty rather than holding the previous recipient's agencies.
        listeDomiciliations = New List(Of String)
        ' The id is an Integer, so the query text is always "ID_DEST = " followed by digits, for
        ' example "ID_DEST = 42".
        sqlCommand = "SELECT DOD_AGENCE FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & intIdDest

        ' The query runs against the database of the SEPAmail RUBIS module.
        return_Table = BaseDeDonnees.RecupererDonneesBase(sqlCommand, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, Nothing, -1, Nothing, Nothing)

        ' A Nothing result and a result with zero rows are both skipped, leaving the new list
        ' empty.
        If Not IsNothing(return_Table) AndAlso return_Table.Rows.Count > 0 Then
            For Each dtRow In return_Table.Rows
                ' Each DOD_AGENCE value is added in row order, so the list keeps the order of the
                ' returned rows.
                listeDomiciliations.Add(dtRow("DOD_AGENCE"))
            Next
        End If
    End Sub


End Class
