' Event handlers for the beneficiary-group form: the beneficiary-code and account combos, the
' buttons, the RIB fields and the postal-code and town fields. Selecting a beneficiary asks
' BaseDeDonnees to lock it for the current user before the fields are filled. On failure the combo
' is put back on intIdBenef. The shared flags blnActiverEventCboSelectChanged and
' blnActiverEventCboLeave are switched off around programmatic changes so the combo handlers don't
' fire again in a loop. Most paths end with SauvegarderDonnees, passing False for beneficiary
' changes and True for account changes.
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'VARIABLE POUR EVITER REBOUCLAGE CBO

    'Enumération de visibilité du groupe d'autres bénéficiaires de la société

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As KeyPressEventArgs)

    ''' <summary>
    ''' Writes Nothing into eight beneficiary columns of the first row only. DataTableGroupe must
    ''' already hold at least one row, or Rows(0) throws.
    ''' </summary>
    Private Sub ViderGrilleGroupe()
        DataTableGroupe.Rows(0)("BENEF_LIBELLE") = Nothing
        DataTableGroupe.Rows(0)("BENEF_REF") = Nothing
        DataTableGroupe.Rows(0)("BENEF_PERIODICITE") = Nothing
        DataTableGroupe.Rows(0)("BENEF_PREMIER_VIR") = Nothing
        DataTableGroupe.Rows(0)("BENEF_NB_VIR") = Nothing
        DataTableGroupe.Rows(0)("BENEF_FIN_VIR") = Nothing
        DataTableGroupe.Rows(0)("BENEF_TOP_DATE") = Nothing
        DataTableGroupe.Rows(0)("BENEF_AUTO") = Nothing
    End Sub

    ''' <summary>
    ''' Leave handling is switched off first, so leaving the combo right after a selection does
    ''' nothing. The "new" option and the empty selection take the clearing path; any other entry
    ''' must obtain the lock first.
    ''' </summary>
    Private Sub cbosCode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            'EMPECHER REBONCLAGE
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False

            ' And binds tighter than Or, so this reads (at least two items And the last item
            ' selected) Or nothing selected. With 5 items, index 4 or -1 clears the form, while
            ' index 3 takes the lock path.
            If cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1 Or cbosCodeBenef.SelectedIndex = -1 Then
                ViderChamps(True)
                'Cacher le groupe d'autres bénéficiaires
                Afficher(AUCUN_AUTRE_GROUPE)
                SauvegarderDonnees(False)
            Else
                'demander modif
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosCodeBenef.SelectedValue,
                                                                                         intIdBenef, 0, 0, General.gintSocieteSelectionne, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF, -1, -1)

                If blnModifAutorisee Then
                    ViderChamps(False)
                    ' A non-zero result keeps the new selection and jumps past the code that
                    ' restores the combo. A zero result repeats the lock call with intIdBenef and
                    ' the selected value in swapped argument positions.
                    If RemplirChampsBenef(cbosCodeBenef.SelectedValue, -1) <> 0 Then
                        SauvegarderDonnees(False)
                        GoTo PositionnerCurseur
                    Else
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur,
                                                                                                 intIdBenef,
                                                                                                 cbosCodeBenef.SelectedValue,
                                                                                                 0,
                                                                                                 0,
                                                                                                 General.gintSocieteSelectionne,
                                                                                                 0, 0, TurboDLL.General.ListeTypeElement.TYPE_BENEF, -1, -1)
                    End If
                Else
                    ' Shown when the lock is refused; the combo then falls back to the previous
                    ' beneficiary below.
                    Alerte1.AlerteAfficherMessage(8602, "", "", "")
                End If
                ' Selection events are switched off while the combo is set back by code, because
                ' setting SelectedValue would otherwise re-enter this handler. An id of -1 has no
                ' item to show, so the text is also cleared.
                blnActiverEventCboSelectChanged = False
                cbosCodeBenef.SelectedValue = intIdBenef
                If intIdBenef = -1 Then
                    cbosCodeBenef.ResetText()
                End If
                blnActiverEventCboSelectChanged = True
            End If
PositionnerCurseur:
            ' Puts the caret after the text when the user is typing in the combo.
            If cbosCodeBenef.Focused Then
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
        End If
    End Sub

    Private Sub cbosCodeBenef_Leave(sender As System.Object, e As System.EventArgs) Handles cbosCodeBenef.Leave

        ' Runs once per arming of the flag: it is cleared at once, and the selection handler also
        ' clears it.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            blnAjouterBenefASocieteSelectionnee = False

            ' Empty text or the placeholder clears everything. Any other text that was typed but
            ' not selected clears the fields with False, releases this user's locked elements,
            ' forgets the current id and moves focus to the company name.
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then
                ViderChamps(True)
                SauvegarderDonnees(False)
            Else
                ViderChamps(False)
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the beneficiary combo, without locking. The last item or no selection clears
    ''' the account, and any other index fills the account fields from that index.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            'EMPECHER REBONCLAGE
            blnActiverEventCboLeave = False

            If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex, True)
                SauvegarderDonnees(True)
            End If
            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If

    End Sub

    Private Sub cbosCompte_leave(sender As System.Object, e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave Then
            'EMPECHER REBONCLAGE

            blnActiverEventCboLeave = False


            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                ' Empty text with no pending RIB update is left alone. The placeholder, or empty
                ' text after a RIB change, clears the account.
                If cbosCompte.Text = "" AndAlso blnMajRIB = False Then
                    'Ne rien faire
                Else
                    ViderChampsCompte(True)
                    SauvegarderDonnees(True)
                End If

            Else
                ' Free text only clears the account fields when a RIB update is pending.
                If blnMajRIB Then
                    ViderChampsCompte(False)
                    SauvegarderDonnees(True)
                End If

            End If
        End If

    End Sub

    Private Sub btnFormulaireDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormulaire.Click
        Dim objTableEmetteur As DataTable
        Dim strChaineSQL As String
        Dim strNumEmetteur As String
        Dim strNomCabinet As String
        Dim strRIB As String

        Dim strParams As String()
        Dim strRetour As New DialogResult

        strNumEmetteur = ""

        ' The society code is an integer, so it is concatenated straight into the SQL. The query
        ' is limited to the application code 'GTVW'.
        strChaineSQL = "SELECT NO_EMETTEUR.DOS_EMETTEUR " &
                " from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " &
                " WHERE SOCIETE.SOC_CODE = " & General.gintSocieteSelectionne &
                " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " &
                " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE" &
                " AND NO_EMETTEUR.APPL_CODE = 'GTVW';"

        objTableEmetteur = Nothing
        objTableEmetteur = BaseDeDonnees.RecupererDonneesBase(strChaineSQL, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        ' With no emitter the button does nothing. With several, the user picks one in a dialog,
        ' and the chosen number comes back through the dialog's Tag. With exactly one, it is used
        ' directly.
        If objTableEmetteur Is Nothing OrElse objTableEmetteur.Rows.Count = 0 Then
            Exit Sub
        ElseIf objTableEmetteur.Rows.Count > 1 Then

            Using ChoixCompteSociete = New FormChoixCompteSociete()
                strRetour = ChoixCompteSociete.ShowDialog()

                If strRetour <> DialogResult.OK Then Exit Sub

                strNumEmetteur = CStr(ChoixCompteSociete.Tag)
            End Using
        Else
            strNumEmetteur = CStr(objTableEmetteur.Rows(0)("DOS_EMETTEUR"))
        End If

        ' CREER L'ADRESSE DU BENEFICIAIRE
        If txtAdresse2.Text <> "" Then
            ' Builds the address lines joined by vbCr, leaving out the second address line when it
            ' is empty. For example: name, street, "75001 Paris".
            strNomCabinet = txtRaisonSociale.Text & vbCr & txtAdresse1.Text & vbCr & txtAdresse2.Text & vbCr & txtnumCodePostal.Text & " " & txtVille.Text
        Else
            strNomCabinet = txtRaisonSociale.Text & vbCr & txtAdresse1.Text & vbCr & txtnumCodePostal.Text & " " & txtVille.Text
        End If

        ' The four RIB parts are joined with no separator. The parameter order of name block, RIB,
        ' emitter must match what the "FormulaireDest" print expects.
        strRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        strParams = {strNomCabinet, strRIB, strNumEmetteur}
        Impression.ImpressionApercu(False, "FormulaireDest", strParams, Nothing, Nothing)

    End Sub

    Private Sub btnMontrerDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click
        ' Toggles between the reduced and detailed display based on the current panel visibility.
        If pnlAutresGroupes.Visible Then
            Afficher(AUTRES_GROUPES_REDUIT)
        Else
            Afficher(AUTRES_GROUPES_DETAILLE)
        End If
    End Sub

    Private Sub btnNouveauBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauBenef.Click
        ' Selection events are off while clearing, so programmatic changes to the combo don't run
        ' the lock logic. They are switched back on before focusing the combo.
        blnActiverEventCboSelectChanged = False

        ViderChamps(True)
        SauvegarderDonnees(False)

        blnActiverEventCboSelectChanged = True
        cbosCodeBenef.Focus()
    End Sub

    Private Sub btnChangerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True)
        blnActiverEventCboSelectChanged = True
        SauvegarderDonnees(True)
    End Sub

    ''' <summary>
    ''' The flag is restored only after Focus, so nothing that fires while clearing, saving or
    ''' focusing runs the account selection handler.
    ''' </summary>
    Private Sub btnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True)
        SauvegarderDonnees(True)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub btnEnrEtNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only raises the flag; the save-and-new behaviour depends on code reading blnNouveau.
        blnNouveau = True
    End Sub

    ''' <summary>
    ''' Wired to the second to fourth RIB fields, the ones that have a preceding field.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    ''' <summary>
    ''' Wired to the first to third RIB fields, the ones that have a following field.
    ''' </summary>
    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtnumRib2.KeyUp, txtnumRib1.KeyUp, txtRib3.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib2.Leave, txtnumRib1.Leave
        ' Leaving either of the first two RIB parts triggers the bank and branch lookup from both
        ' parts. The account combo, the initial account label and the state flags are handed over
        ' with them.
        General.GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, objTableBeneficiaire, "DOB_AGENCE",
                                     strLibelleCompteInitial, cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, Nothing)

    End Sub

    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave
        Dim blnPositionnerCurseur As Boolean

        blnPositionnerCurseur = False
        ' The lookup runs only when the code differs from the remembered value or the town is
        ' still empty. The remembered value is updated first, so leaving again without a change
        ' doesn't search again.
        If txtnumCodePostal.Text <> strCodePostalInitial OrElse txtVille.Text = "" Then
            strCodePostalInitial = txtnumCodePostal.Text
            General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
            blnPositionnerCurseur = True
        End If
        ' When the town combo is shown, it takes focus. It only drops down if a lookup just ran,
        ' so returning to an unchanged code does not reopen the list.
        If cboVilles.Visible Then
            cboVilles.Focus()
            If blnPositionnerCurseur = True Then
                cboVilles.DroppedDown = True
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        ' Copies the chosen town into the town text box.
        txtVille.Text = cboVilles.Text
    End Sub
End Class
