' Handles the beneficiary form's buttons and field events, mostly for the optional ultimate
' creditor group, plus deleting a beneficiary or an account and loading branch values. Every
' ultimate creditor handler acts only when General.gintUltimate equals 1, and all but the show
' click also require gbxUltimateCreditor to be visible. The handlers share
' blnActiverEventCboSelectChanged, which is set False around code-driven combo changes so that
' cbosCodeUltimateCreditorBenef_SelectedIndexChanged ignores them. The selection handler clears
' blnActiverEventCboLeave, and that flag decides whether the combo's Leave handler runs its reset.
' The current beneficiary is intIdBenef, where -1 means none. The chosen creditor is
' strUltimateRs. Most paths end with a SauvegarderDonnees call, using different flag combinations.
Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

    'Pour la gestion des combos

    '--------Groupe (Montrer l'ultimate Creditor)

#Region " Code for clic bouton montrer ultimate "

    ''' <summary>
    ''' Shows the ultimate creditor group and refills both of its combos for intIdBenef. If exactly
    ''' one creditor is stored for the beneficiary, that creditor is preselected and its fields are
    ''' loaded. In every other case the group's fields are emptied.
    ''' </summary>
    Private Sub btnMontrerUltimate_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnMontrerUltimate.Click
        ' Any other value of gintUltimate makes this click do nothing, not even a focus change.
        If (General.gintUltimate = 1) Then
            Afficher(GROUPE_MONTRER_ULTIMATE)

            'L'ultimate Creditor
            Call VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesUltimateCreditorPays, cboUltimateCreditorCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            'Ultimate creditor
            Call CreditTransfert.SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditorBenef, cbosCodeUltimateCreditorBenef, blnActiverEventCboSelectChanged, False, "", intIdBenef)
            ' A value of -1 means no beneficiary is loaded, so there are no stored creditors to
            ' show and the last branch clears everything.
            If (intIdBenef <> -1) Then
                ' The combo's data source carries one added entry besides the stored creditors, so
                ' two rows mean one stored creditor. In that case index 1 is selected and its
                ' ULTCDT_RS fills the fields. This branch applies only when row 0's ULTCDT_RS is
                ' not DBNull.
                If objTableCodesUltimateCreditorBenef.Rows.Count = 2 Then
                    If Not objTableCodesUltimateCreditorBenef.Rows(0).Item("ULTCDT_RS") Is DBNull.Value Then
                        ' Selection events stay off while index 1 is set. Without this, the
                        ' selection handler would clear the fields and save before
                        ' RemplirChampsUltimateCreditor runs. The flag is switched back on once
                        ' the delete button is enabled.
                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateCreditorBenef.SelectedIndex = 1 ' constater si une seule valeur car on ajoute la valeur nouveau ultimate creditor au combo data source
                        Call RemplirChampsUltimateCreditor(intIdBenef, objTableCodesUltimateCreditorBenef.Rows(1).Item("ULTCDT_RS"))
                        btnSupprimerUltimateCreditorBenef.Enabled = True
                        blnActiverEventCboSelectChanged = True
                    Else
                        ' Blanks the combo text, both address lines, the country, the identifier
                        ' and strUltimateRs, and disables delete because no creditor is selected.
                        ' The same block recurs wherever the group has to be emptied.
                        cbosCodeUltimateCreditorBenef.ResetText()
                        txtUltimateCreditorAdresse1.Text = ""
                        txtUltimateCreditorAdresse2.Text = ""

                        ' The country index is set to -1 while the flag is False. The flag is
                        ' restored to True before ResetText, so only the ResetText call runs with
                        ' selection events enabled.
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateCreditorCodePays.ResetText()

                        txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                        btnSupprimerUltimateCreditorBenef.Enabled = False
                    End If
                Else
                    ' Reached with any row count other than two. For example, three rows (two
                    ' stored creditors plus the added entry) select nothing and leave the choice
                    ' to the user.
                    cbosCodeUltimateCreditorBenef.ResetText()
                    txtUltimateCreditorAdresse1.Text = ""
                    txtUltimateCreditorAdresse2.Text = ""

                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateCreditorCodePays.ResetText()

                    txtUltimateCreditorIdentification.Text = ""
                    strUltimateRs = ""
                    btnSupprimerUltimateCreditorBenef.Enabled = False
                End If

            Else
                cbosCodeUltimateCreditorBenef.ResetText()
                txtUltimateCreditorAdresse1.Text = ""
                txtUltimateCreditorAdresse2.Text = ""

                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateCreditorCodePays.ResetText()

                txtUltimateCreditorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateCreditorBenef.Enabled = False
            End If
            ' Returns focus to the show button once either branch is done.
            btnMontrerUltimate.Focus()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Only sets two flags. blnNouveau becomes True and blnEditionManuelleDom becomes False; this
    ''' handler itself neither saves nor clears anything.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True ' L'utilisation pour import xml on reste sur la meme fiche
        blnEditionManuelleDom = False ' Demande à l'utilisateur si on modifie la liste de domiciliation 
    End Sub

#Region " Code clic bouton supprimer beneficiaire "

    ''' <summary>
    ''' Asks CreditTransfert to delete the current beneficiary. Only when that call returns True are
    ''' the combos refilled, the form cleared and the state saved, so a False return leaves the form
    ''' untouched.
    ''' </summary>
    Private Sub btnSupprimerBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSupprimerBenef.Click

        ' EVALG-1048
        If CreditTransfert.SCTSupprimerBeneficiaire(intIdBenef) Then

            ' Vider les champs
            Call CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
            ' Refills the bank country and country combos after the beneficiary combo, with the
            ' shared flag passed through, before the fields are emptied.
            Call CreditTransfert.SCTRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)

            Call VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            ' Runs after the combos are reloaded, so the clearing applies to fresh data.
            ' SauvegarderDonnees then runs with all three flags False.
            ViderChamps(True)
            Call SauvegarderDonnees(False, False, False)

        End If
    End Sub

#End Region

#Region " Code btnNouveauCompte "

    ''' <summary>
    ''' Starts a new account by emptying the account fields and saving with the first flag True,
    ''' then puts focus on the account combo.
    ''' </summary>
    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles btnNouveauCompte.Click

        blnEditionManuelleDom = False
        ' Selection events stay off through the clearing, the save and the focus change. The flag
        ' is turned back on only at the end, so none of those steps trigger the selection
        ' handlers.
        blnActiverEventCboSelectChanged = False

        ' Vider les champs
        ViderChampsCompte(True, True)

        Call SauvegarderDonnees(True, False, False)
        cbosCompte.Focus()

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Deletes the account selected in cbosCompte, but never the last one, then updates the account
    ''' label with the new count.
    ''' </summary>
    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSupprimerCompte.Click
        Dim intCurrentComboIndex As Integer
        Dim intCurrentComboValue As Integer

        ' The index is read before any deletion because it is later used to remove the matching
        ' row from objTableBeneficiaire.
        intCurrentComboIndex = Me.cbosCompte.SelectedIndex
        intCurrentComboValue = Me.cbosCompte.SelectedValue

        ' 1 seul compte => pas possible de supprimer tous les comptes 
        If objTableBeneficiaire.Rows.Count = 2 Then
            ' Two rows mean a single real account (plus the extra entry), so an alert is shown and
            ' nothing is deleted.
            Call Alerte1.AlerteAfficherMessage(8932, "", "", "")
        Else

            'Cas d'un Compte existant, supprimer 
            If CreditTransfert.SCTSupprimerCompte(intIdCompte) Then
                ' Removes the row at the combo's index, which assumes the combo's items are in the
                ' same order as the table's rows. The row is removed only after the database
                ' delete succeeds.
                objTableBeneficiaire.Rows.RemoveAt(intCurrentComboIndex)
                'Vider les champs
                ViderChampsCompte(True, True)

                ' If one account remains, for example when three rows drop to two, it is selected
                ' at index 0 and its fields are filled with selection events off.
                If objTableBeneficiaire.Rows.Count = 2 Then
                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                End If

                blnActiverEventCboSelectChanged = True
                SauvegarderDonnees(True, False, False)

                ' The combo's item count minus one gives the number of accounts. For example, four
                ' items give "(3 comptes)", two items give the single-account text, and one item
                ' gives the plain translated label.
                If (Me.cbosCompte.Items.Count - 1) = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf (Me.cbosCompte.Items.Count - 1) > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & CStr(Me.cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else : lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If
            End If

            ' Focus returns to the account combo whether or not the delete succeeded, but not when
            ' the single-account alert was shown.
            cbosCompte.Focus()
        End If
    End Sub

#End Region

    ' Quand on leave de l'onlget (Les control sont cacher donc pas de leaver)
    Private Sub ElementsgbxCaractGroupe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMotif1.Leave
        ' The group characteristics are copied into DataTableGroupe only when it already has rows.
        ' This runs when txtMotif1 loses focus.
        If DataTableGroupe.Rows.Count > 0 Then
            Call MajCaractGroupeDansDataTable()
        End If
    End Sub

    ''' <summary>
    ''' Reacts when the user changes the ultimate creditor combo. The handler first clears the
    ''' group, then loads the chosen creditor when it names a real entry, and saves the state.
    ''' </summary>
    Private Sub cbosCodeUltimateCreditorBenef_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateCreditorBenef.SelectedIndexChanged
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            If blnActiverEventCboSelectChanged = True Then
                ' Disables the Leave handler's reset, so leaving the combo after a selection does
                ' not wipe the fields loaded here.
                blnActiverEventCboLeave = False
                If intIdBenef <> -1 Then
                    ' With at least two items, stored creditors may exist. The fields are cleared
                    ' and then reloaded from the combo text, unless that text is empty or is the
                    ' "- Sélectionnez un Bénéficiaire final -" prompt.
                    If cbosCodeUltimateCreditorBenef.Items.Count >= 2 Then
                        txtUltimateCreditorAdresse1.Text = ""
                        txtUltimateCreditorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateCreditorCodePays.ResetText()

                        txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                        btnSupprimerUltimateCreditorBenef.Enabled = False
                        If cbosCodeUltimateCreditorBenef.Text <> Nothing AndAlso cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" Then
                            Call RemplirChampsUltimateCreditor(intIdBenef, cbosCodeUltimateCreditorBenef.Text)
                            btnSupprimerUltimateCreditorBenef.Enabled = True
                        End If
                        ' Saves with the third flag True after the fields are loaded or left
                        ' empty. The same save call is used on the other creditor paths.
                        SauvegarderDonnees(False, False, True)
                    Else
                        txtUltimateCreditorAdresse1.Text = ""
                        txtUltimateCreditorAdresse2.Text = ""

                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateCreditorCodePays.ResetText()

                        txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                        SauvegarderDonnees(False, False, True)
                        btnSupprimerUltimateCreditorBenef.Enabled = False
                    End If
                Else
                    ' With no beneficiary (intIdBenef = -1), the group is cleared but
                    ' SauvegarderDonnees is not called.
                    txtUltimateCreditorAdresse1.Text = ""
                    txtUltimateCreditorAdresse2.Text = ""

                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateCreditorCodePays.ResetText()

                    txtUltimateCreditorIdentification.Text = ""
                    strUltimateRs = ""
                    btnSupprimerUltimateCreditorBenef.Enabled = False
                End If
                ' Choosing the prompt entry unselects the combo and blanks its text with the flag
                ' off. This keeps the prompt from staying as a value and keeps these changes from
                ' re-entering this handler.
                If cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateCreditorBenef.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateCreditorBenef.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cbosCodeUltimateCreditorBenef.ResetText()
                    btnSupprimerUltimateCreditorBenef.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When blnActiverEventCboLeave is True, leaving the creditor combo clears the group, saves,
    ''' and then recomputes the required-field marks. The flag is cleared immediately, so the reset
    ''' runs once until something sets it True again.
    ''' </summary>
    Private Sub cbosCodeUltimateCreditorBenef_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateCreditorBenef.Leave
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            If blnActiverEventCboLeave = True Then
                blnActiverEventCboLeave = False

                txtUltimateCreditorAdresse1.Text = ""
                txtUltimateCreditorAdresse2.Text = ""

                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                blnActiverEventCboSelectChanged = False
                cboUltimateCreditorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateCreditorCodePays.ResetText()

                txtUltimateCreditorIdentification.Text = ""
                strUltimateRs = ""
                SauvegarderDonnees(False, False, True)
                btnSupprimerUltimateCreditorBenef.Enabled = False

                ' The labels go back to their unmarked text first, so a star is removed whenever
                ' the rule below no longer holds.
                lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
                lblUltimateCreditorPays.Text = "Pays"
                lblUltimateCreditorIdentification.Text = "Identifiant"
                ' A star marks name, country and identifier as required when a real creditor name
                ' is present and at least one of address 1, address 2 or the country has a value.
                ' For example, a name with only address 2 filled gives stars, while a name with
                ' all three empty exits early and leaves the labels plain.
                If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                    If txtUltimateCreditorAdresse1.Text = "" Then
                        If txtUltimateCreditorAdresse2.Text = "" Then
                            If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                                Exit Sub
                            End If
                        End If
                    End If
                    lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateCreditorPays.Text = "Pays *"
                    lblUltimateCreditorIdentification.Text = "Identifiant *"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prepares entry of a new creditor by blanking the combo text and all group fields, without
    ''' saving and without changing the combo's data. Delete stays disabled because nothing is
    ''' selected.
    ''' </summary>
    Private Sub btnNouveauUltimateCreditorBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateCreditorBenef.Click
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            cbosCodeUltimateCreditorBenef.ResetText()
            txtUltimateCreditorAdresse1.Text = ""
            txtUltimateCreditorAdresse2.Text = ""

            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateCreditorCodePays.ResetText()

            txtUltimateCreditorIdentification.Text = ""
            strUltimateRs = ""
            btnSupprimerUltimateCreditorBenef.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes the creditor named by strUltimateRs for intIdBenef. On success the combo is refilled
    ''' and the same one-creditor preselection rule as the show click is applied.
    ''' </summary>
    Private Sub btnSupprimerUltimateCreditorBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateCreditorBenef.Click
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            If CreditTransfert.SCTSupprimerUltimateCreditor(intIdBenef, strUltimateRs) Then
                ' The combo is detached from its data source before
                ' SCTRemplirComboUltimateCreditorBenef fills objTableCodesUltimateCreditorBenef
                ' and the combo again.
                cbosCodeUltimateCreditorBenef.DataSource = Nothing
                Call CreditTransfert.SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditorBenef, cbosCodeUltimateCreditorBenef, blnActiverEventCboSelectChanged, False, "", intIdBenef)
                If objTableCodesUltimateCreditorBenef.Rows.Count = 2 Then
                    If Not objTableCodesUltimateCreditorBenef.Rows(0).Item("ULTCDT_RS") Is DBNull.Value Then
                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateCreditorBenef.SelectedIndex = 1 ' constater si une seule valeur car on ajoute la valeur nouveau ultimate creditor au combo data source
                        Call RemplirChampsUltimateCreditor(intIdBenef, objTableCodesUltimateCreditorBenef.Rows(1).Item("ULTCDT_RS"))
                        blnActiverEventCboSelectChanged = True
                    Else
                        cbosCodeUltimateCreditorBenef.ResetText()
                        txtUltimateCreditorAdresse1.Text = ""
                        txtUltimateCreditorAdresse2.Text = ""

                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateCreditorCodePays.ResetText()

                        txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                    End If
                Else
                    cbosCodeUltimateCreditorBenef.ResetText()
                    txtUltimateCreditorAdresse1.Text = ""
                    txtUltimateCreditorAdresse2.Text = ""

                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1 'corectif bug anomalie page 7
                    blnActiverEventCboSelectChanged = False
                    cboUltimateCreditorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateCreditorCodePays.ResetText()

                    txtUltimateCreditorIdentification.Text = ""
                    strUltimateRs = ""
                End If
                ' Saves once after either branch, so the state after the deletion is stored even
                ' when the group ends up empty.
                SauvegarderDonnees(False, False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates the required-field stars on each edit of address 1, with the same rule as the
    ''' Leave handler. For example, clearing the only filled field removes the stars.
    ''' </summary>
    Private Sub txtUltimateCreditorAdresse1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorAdresse1.TextChanged
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
            lblUltimateCreditorPays.Text = "Pays"
            lblUltimateCreditorIdentification.Text = "Identifiant"
            If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                If txtUltimateCreditorAdresse1.Text = "" Then
                    If txtUltimateCreditorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                            Exit Sub
                        End If
                    End If
                End If
                lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateCreditorPays.Text = "Pays *"
                lblUltimateCreditorIdentification.Text = "Identifiant *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same star rule, triggered by edits to address 2.
    ''' </summary>
    Private Sub txtUltimateCreditorAdresse2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorAdresse2.TextChanged
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
            lblUltimateCreditorPays.Text = "Pays"
            lblUltimateCreditorIdentification.Text = "Identifiant"
            If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                If txtUltimateCreditorAdresse1.Text = "" Then
                    If txtUltimateCreditorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                            Exit Sub
                        End If
                    End If
                End If
                lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateCreditorPays.Text = "Pays *"
                lblUltimateCreditorIdentification.Text = "Identifiant *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same star rule, triggered by edits to the identifier. The identifier itself is not part of
    ''' the condition, so filling only it never adds stars.
    ''' </summary>
    Private Sub txtUltimateCreditorIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorIdentification.TextChanged
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
            lblUltimateCreditorPays.Text = "Pays"
            lblUltimateCreditorIdentification.Text = "Identifiant"
            If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                If txtUltimateCreditorAdresse1.Text = "" Then
                    If txtUltimateCreditorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                            Exit Sub
                        End If
                    End If
                End If
                lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateCreditorPays.Text = "Pays *"
                lblUltimateCreditorIdentification.Text = "Identifiant *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same star rule, applied when focus leaves the country combo. The country counts as filled
    ''' when its SelectedValue converts to a non-empty string.
    ''' </summary>
    Private Sub cboUltimateCreditorCodePays_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUltimateCreditorCodePays.Leave
        If General.gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then
            lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
            lblUltimateCreditorPays.Text = "Pays"
            lblUltimateCreditorIdentification.Text = "Identifiant"
            If cbosCodeUltimateCreditorBenef.Text <> "" AndAlso cbosCodeUltimateCreditorBenef.Text <> "- Sélectionnez un Bénéficiaire final -" AndAlso cbosCodeUltimateCreditorBenef.Text <> Nothing Then
                If txtUltimateCreditorAdresse1.Text = "" Then
                    If txtUltimateCreditorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateCreditorCodePays.SelectedValue) = "" Then
                            Exit Sub
                        End If
                    End If
                End If
                lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateCreditorPays.Text = "Pays *"
                lblUltimateCreditorIdentification.Text = "Identifiant *"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the history dialog modally with the company name and beneficiary code as typed. The
    ''' Using block disposes the dialog once it closes.
    ''' </summary>
    Private Sub btnHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorique.Click
        Using objForm As New FormHistoriqueFicheClient(txtRaisonSociale.Text, cbosCodeBenef.Text)
            objForm.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Builds listeDomiciliations from the DOB_AGENCE column of every DOMICILIATION_BENEFICIAIRE
    ''' row, without filtering, sorting or removing duplicates.
    ''' </summary>
    Private Sub loadDomiciliations()

        ' A new list is created before the query, so a Nothing result or zero rows leaves an empty
        ' list rather than the earlier contents.
        listeDomiciliations = New List(Of String)

        Dim strSql As String
        Dim Ds As DataTable
        strSql = "SELECT DOB_AGENCE FROM DOMICILIATION_BENEFICIAIRE"

        ' Reads through the SEPA credit transfer module's database with the remaining optional
        ' arguments left as Nothing or -1.
        Ds = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, -1, Nothing, Nothing)

        If (Not IsNothing(Ds)) Then
            If (Ds.Rows.Count > 0) Then

                For Each row As DataRow In Ds.Rows

                    listeDomiciliations.Add(row("DOB_AGENCE"))

                Next

            End If
        End If


    End Sub


End Class
