' Manages the optional ultimate debtor block of the credit transfer preparation form. It shows or
' hides the group box and resizes the form, loads a saved payer's addresses, country and
' identifier from the ULTIMATE_DEBTOR table when one is picked in the combo, clears or deletes
' that payer, and copies the current values into the shared donnees array. Each event handler
' first requires gintUltimate = 1 and a visible group box. The flags
' blnActiverEventCboSelectChanged and blnActiverEventCboLeave let code change the combos without
' the matching handlers reacting. After a selection change or deletion, SauvegarderDonnees is
' called so donnees mirrors the fields.
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Remplis les champs Donneur d'order ultime
    ''' </summary>
    Private Function RemplirChampsUltimateDebtor(ByVal strUltimateRaisonSociale As String) As Integer
        ' Returns 1 only when a matching row was found and copied into the fields. It stays 0 when
        ' the block is inactive, no payer is chosen, the name is empty, or the lookup finds
        ' nothing.
        RemplirChampsUltimateDebtor = 0
        Dim myRow As DataRow
        Dim strSql As String
        Dim objTable As DataTable = Nothing
        ' Plain And evaluates both sides. The result is True only when the feature is on
        ' (gintUltimate = 1) and the group box is shown.
        Dim blnUltimateAControper As Boolean = (gintUltimate = 1 And Me.gbxUltimateDebtor.Visible)
        Dim blnDonneurOrdreSelectionne As Boolean

        ' The combo counts as unselected when its text is empty or still shows the placeholder
        ' prompt.
        If cbosCodeUltimateDebtorBenef.Text = Nothing OrElse cbosCodeUltimateDebtorBenef.Text = "" OrElse cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
            blnDonneurOrdreSelectionne = False
        Else
            blnDonneurOrdreSelectionne = True
        End If

        If blnUltimateAControper And blnDonneurOrdreSelectionne Then
            If strUltimateRaisonSociale <> "" Then
                With objTable
                    ' Looks up the payer by exact company name within the selected company. Single
                    ' quotes are doubled so a name like O'Neil stays one SQL literal ('O''Neil').
                    strSql = " SELECT ULTIMATE_DEBTOR.ULTDEB_RS, " _
                                & " ULTIMATE_DEBTOR.ULTDEB_AD1, " _
                                & " ULTIMATE_DEBTOR.ULTDEB_AD2, " _
                                & " ULTIMATE_DEBTOR.ULTDEB_CODEPAYS, " _
                                & " ULTIMATE_DEBTOR.ULTDEB_IDENT, " _
                                & " ULTIMATE_DEBTOR.SOC_CODE " _
                                & " FROM ULTIMATE_DEBTOR " _
                                & " WHERE (ULTIMATE_DEBTOR.SOC_CODE = " & gintSocieteSelectionne & ") " _
                                & " AND ULTIMATE_DEBTOR.ULTDEB_RS = '" & Replace(strUltimateRaisonSociale, "'", "''") & "'" _
                                & " ORDER BY ULTIMATE_DEBTOR.ULTDEB_RS ; "

                    objTable = basededonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                    ' A missing table or zero rows shows message 8104 and returns 0, leaving the
                    ' function before the delete button is enabled.
                    If objTable Is Nothing OrElse (objTable IsNot Nothing AndAlso objTable.Rows.Count = 0) Then
                        Alerte1.AlerteAfficherMessage(8104, "", "", "")
                        Exit Function
                    End If
                    ' Only the first row is used if several payers share the same name.
                    myRow = objTable.Rows(0)

                    ' strUltimateRs keeps the loaded name. The delete handler uses it as the key,
                    ' and callers test it to decide whether the delete button stays enabled.
                    strUltimateRs = myRow.Item("ULTDEB_RS")

                    ' "Code Pays"
                    If Not myRow.Item("ULTDEB_CODEPAYS") Is System.DBNull.Value Then
                        ' Sets the shared flag to True before changing the country. As a result, a
                        ' later SelectedIndexChanged on the payer combo is no longer suppressed.
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.SelectedValue = myRow.Item("ULTDEB_CODEPAYS")
                    End If

                    ' 	"Adresse1"
                    If Not myRow.Item("ULTDEB_AD1") Is System.DBNull.Value Then
                        ' A DBNull column leaves the field untouched, so callers clear the fields
                        ' beforehand to avoid keeping a previous payer's values.
                        txtUltimateDebtorAdresse1.Text = myRow.Item("ULTDEB_AD1")
                    End If

                    ' 	"Adresse2"
                    If Not myRow.Item("ULTDEB_AD2") Is System.DBNull.Value Then
                        txtUltimateDebtorAdresse2.Text = myRow.Item("ULTDEB_AD2")
                    End If

                    ' 	"Identifiant "
                    If Not myRow.Item("ULTDEB_IDENT") Is System.DBNull.Value Then
                        txtUltimateDebtorIdentification.Text = myRow.Item("ULTDEB_IDENT")
                    End If

                    RemplirChampsUltimateDebtor = 1

                End With
            End If
            ' Enabled whenever the block is active and a payer is named, even if the name passed
            ' in was empty.
            btnSupprimerUltimateDebtorBenef.Enabled = True
        End If
    End Function

    ''' <summary>
    ''' Gere l'affichage du controle
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1)
        ' Any exception is logged at severity 2, and the form is still handed to
        ' GeneralAfficherForm.
        Try
            Dim blnRedimensionner As Boolean = False
            'Tester si le Groupe a Changé
            If intAffichageGroupe <> -1 Then
                ' Resizing happens only when a new display state differs from
                ' intEtatAffichageUltimate. The default -1 goes straight to the screen-height
                ' check.
                If intEtatAffichageUltimate <> intAffichageGroupe Then
                    intEtatAffichageUltimate = intAffichageGroupe
                    blnRedimensionner = True
                End If
            End If

            If blnRedimensionner Then

                Dim tailleForm As Size = gbxCaracteristiques.Size
                ' Scales designed heights by the ratio of the characteristics box to its designed
                ' height of 303. For a height of 460 the factor is about 1.518, so 398 becomes
                ' about 604.
                Dim facteur As Double = tailleForm.Height / 303
                'Exemple : 460 / 303 = 1,51815181518152

                Select Case intEtatAffichageUltimate
                    Case MASQUER_ULTIMATE
                        ' Hidden state: the form height is the base height plus the attachments
                        ' panel. The panel moves up into the group box's place, 15 pixels below
                        ' its top.
                        Me.Height = 398 * facteur + PanelControlPieceJointe.Height
                        PanelControlPieceJointe.Location = New System.Drawing.Point(PanelControlPieceJointe.Location.X, gbxUltimateDebtor.Location.Y + 15)
                        ' The attachment check box is placed at exactly the same point as the
                        ' panel.
                        CheckEditAddPieceJointe.Location = PanelControlPieceJointe.Location

                        btnMontrerUltimate.Visible = True
                        btnMasquerUltimate.Visible = False
                        gbxUltimateDebtor.Visible = False
                        PanelSeparUltimate.Visible = False
                    Case MONTRER_ULTIMATE
                        ' Shown state: the form height is the base height plus the group box
                        ' height plus the attachments panel. The panel goes to the fixed position
                        ' (19, 490) below the box.
                        Me.Height = 398 * facteur + gbxUltimateDebtor.Height + PanelControlPieceJointe.Height

                        btnMontrerUltimate.Visible = False
                        btnMasquerUltimate.Visible = True
                        gbxUltimateDebtor.Visible = True
                        PanelSeparUltimate.Visible = True

                        PanelControlPieceJointe.Location = New System.Drawing.Point(19, 490)
                        CheckEditAddPieceJointe.Location = PanelControlPieceJointe.Location

                End Select
            End If

            'si fenetre dépasse en hauteur compensation par scroll bar
            If Screen.PrimaryScreen.WorkingArea.Height <= Me.Height Then
                ' When the form is as tall as or taller than the primary screen's working area,
                ' display goes through GeneralAfficherForm.
                GeneralAfficherForm(Me)
            ElseIf Me.AutoScroll Then
                ' When the form fits, a previously enabled AutoScroll is switched off and 20
                ' pixels are taken from the width.
                Me.AutoScroll = False
                Me.Width -= 20
                Exit Sub
            End If

        Catch ex As Exception
            AddErreurSev2ToLog("Afficher > Erreur > " & ex.Message & ex.StackTrace)
            GeneralAfficherForm(Me)
        End Try
    End Sub 'Afficher

    ''' <summary>
    ''' Runs when the payer combo changes and the guard flag is on. It clears the detail fields,
    ''' reloads them from the database for a real choice, refreshes the required-field markers and
    ''' saves into donnees.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorBenef.SelectedIndexChanged

        If gintUltimate = 1 And gbxUltimateDebtor.Visible AndAlso blnActiverEventCboSelectChanged Then

            ' Turning off the Leave flag stops cbosCodeUltimateDebtorBenef_Leave from clearing the
            ' fields that are about to be loaded.
            blnActiverEventCboLeave = False
            ' With fewer than two items nothing is looked up; the fields are only cleared and
            ' saved.
            If Me.cbosCodeUltimateDebtorBenef.Items.Count >= 2 Then
                Me.txtUltimateDebtorAdresse1.Text = ""
                Me.txtUltimateDebtorAdresse2.Text = ""
                ' "Code Pays"
                blnActiverEventCboSelectChanged = False
                ' The guard is off while the country combo is reset, then turned back on before
                ' ResetText.
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                Me.cboUltimateDebtorCodePays.ResetText()
                Me.txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateDebtorBenef.Enabled = False
                ' Empty or placeholder text skips the lookup. Afterwards, the delete button is
                ' enabled only if a row was actually loaded into strUltimateRs.
                If cbosCodeUltimateDebtorBenef.Text <> Nothing AndAlso cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then
                    RemplirChampsUltimateDebtor(Me.cbosCodeUltimateDebtorBenef.Text)
                    btnSupprimerUltimateDebtorBenef.Enabled = (strUltimateRs <> "")
                End If

                'Sauvegarde des données
                SauvegarderDonnees(False, False, True)
            Else
                Me.txtUltimateDebtorAdresse1.Text = ""
                Me.txtUltimateDebtorAdresse2.Text = ""

                ' "Code Pays"
                blnActiverEventCboSelectChanged = False
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                Me.cboUltimateDebtorCodePays.ResetText()
                Me.txtUltimateDebtorIdentification.Text = ""

                strUltimateRs = ""
                'Sauvegarde des données
                SauvegarderDonnees(False, False, True)

                btnSupprimerUltimateDebtorBenef.Enabled = False

            End If
            ' Labels are reset, then given a trailing asterisk when a payer is named and at least
            ' one address or the country is filled.
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                ' Example: payer "ABC" with both addresses empty and country "FR" chosen fails
                ' this test, so the labels become "Raison Sociale *", "Pays *" and "Identifiant
                ' *".
                If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If

            ' If the placeholder ended up selected, the combo is emptied with the guard off so
            ' this handler does not react to its own reset.
            If Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                blnActiverEventCboSelectChanged = False
                Me.cbosCodeUltimateDebtorBenef.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                Me.cbosCodeUltimateDebtorBenef.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                Me.cbosCodeUltimateDebtorBenef.ResetText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On leaving the payer combo, clears the detail fields and saves the emptied state. It runs
    ''' only while blnActiverEventCboLeave is True and turns that flag off itself, so later exits do
    ''' nothing until other code sets it again.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorBenef_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorBenef.Leave
        If gintUltimate = 1 And gbxUltimateDebtor.Visible AndAlso blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            ' Placeholder text is wiped, but typed text stays in the combo even though the detail
            ' fields are cleared.
            If Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                Me.cbosCodeUltimateDebtorBenef.ResetText()
            End If

            Me.txtUltimateDebtorAdresse1.Text = ""
            Me.txtUltimateDebtorAdresse2.Text = ""
            ' "Code Pays"
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cboUltimateDebtorCodePays.ResetText()
            Me.txtUltimateDebtorIdentification.Text = ""

            strUltimateRs = ""
            'Sauvegarde des données
            SauvegarderDonnees(False, False, True)
            btnSupprimerUltimateDebtorBenef.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves donnees as a new six-element string array in the order payer name, address 1, address
    ''' 2, country code, identifier, company code. When the block is off or hidden, all six entries
    ''' are empty strings.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, _
                                   Optional ByVal blnBanque As Boolean = False, _
                                   Optional ByVal blnUltDeb As Boolean = False)

        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then

            If blnUltDeb Then
                ' These writes go into the current array; the donnees2 assignment below then
                ' replaces the whole array in either case.
                donnees(0) = CStr(Me.cbosCodeUltimateDebtorBenef.Text)
                donnees(1) = Me.txtUltimateDebtorAdresse1.Text
                donnees(2) = Me.txtUltimateDebtorAdresse2.Text
                donnees(3) = Me.cboUltimateDebtorCodePays.SelectedValue
                donnees(4) = Me.txtUltimateDebtorIdentification.Text
                donnees(5) = gintSocieteSelectionne
            End If

            ' The country SelectedValue and the integer company code are converted to String. With
            ' no country selected, slot 3 holds Nothing.
            Dim donnees2() As String = New String() {Me.cbosCodeUltimateDebtorBenef.Text, _
                                                      Me.txtUltimateDebtorAdresse1.Text, _
                                                      Me.txtUltimateDebtorAdresse2.Text, _
                                                      Me.cboUltimateDebtorCodePays.SelectedValue, _
                                                      Me.txtUltimateDebtorIdentification.Text, _
                                                      gintSocieteSelectionne}

            donnees = donnees2
        Else
            Dim donnees3() As String = New String() {"", "", "", "", "", ""}
            donnees = donnees3
        End If

    End Sub

    ''' <summary>
    ''' Gère le bouton nouveau du donneur d'ordre ultime
    ''' </summary>
    Private Sub btnNouveauUltimateDebtorBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateDebtorBenef.Click
        ' Empties the payer combo and all detail fields so a new payer can be typed. Unlike the
        ' other clearing paths, it does not update donnees.
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            Me.cbosCodeUltimateDebtorBenef.ResetText()
            Me.txtUltimateDebtorAdresse1.Text = ""
            Me.txtUltimateDebtorAdresse2.Text = ""
            ' "Code Pays"
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cboUltimateDebtorCodePays.ResetText()
            Me.txtUltimateDebtorIdentification.Text = ""
            Me.cbosCodeUltimateDebtorBenef.ResetText()
            strUltimateRs = ""
            btnSupprimerUltimateDebtorBenef.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Deletes the loaded payer through SCTSupprimerUltimateDebtor, keyed by strUltimateRs. It then
    ''' rebuilds the combo from objTableUltimateDebtor and either selects the one remaining entry or
    ''' clears the form.
    ''' </summary>
    Private Sub btnSupprimerUltimateDebtorBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateDebtorBenef.Click

        Dim blnTesterBoutonSupprimer As Boolean
        Dim blnUltimateAControper As Boolean = (gintUltimate = 1 And Me.gbxUltimateDebtor.Visible)
        Dim blnDonneurOrdreSelectionne As Boolean

        If cbosCodeUltimateDebtorBenef.Text = Nothing OrElse cbosCodeUltimateDebtorBenef.Text = "" OrElse cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
            blnDonneurOrdreSelectionne = False
        Else
            blnDonneurOrdreSelectionne = True
        End If

        ' Deletion is attempted only with the block active and a real payer in the combo;
        ' otherwise the handler exits.
        blnTesterBoutonSupprimer = blnUltimateAControper And blnDonneurOrdreSelectionne

        If blnTesterBoutonSupprimer Then
            If SCTSupprimerUltimateDebtor(strUltimateRs) Then
                ' The DataSource is cleared before refilling so the combo rebinds to the refreshed
                ' table.
                Me.cbosCodeUltimateDebtorBenef.DataSource = Nothing
                SCTRemplirComboUltimateDebtorBenef(objTableUltimateDebtor, cbosCodeUltimateDebtorBenef, blnActiverEventCboSelectChanged, False, "")
                ' Exactly two rows with a non-null first name means one payer remains at index 1.
                ' It is selected with the guard off and its details are reloaded directly.
                If objTableUltimateDebtor.Rows.Count = 2 AndAlso Not objTableUltimateDebtor.Rows(0).Item("ULTDEB_RS") Is System.DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    Me.cbosCodeUltimateDebtorBenef.SelectedIndex = 1
                    Me.txtUltimateDebtorAdresse1.Text = ""
                    Me.txtUltimateDebtorAdresse2.Text = ""
                    Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                    Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                    Me.cboUltimateDebtorCodePays.ResetText()
                    Me.txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                    ' Row 1 is not reloaded when it is empty or holds the placeholder text, so the
                    ' fields stay cleared.
                    If objTableUltimateDebtor.Rows(1).Item("ULTDEB_RS").ToString <> "" _
                       AndAlso objTableUltimateDebtor.Rows(1).Item("ULTDEB_RS").ToString <> "- Sélectionnez un Donneur d'ordre initial -" Then
                        RemplirChampsUltimateDebtor(objTableUltimateDebtor.Rows(1)("ULTDEB_RS"))
                    End If
                    ' The guard is turned back on only after the fields are in place.
                    blnActiverEventCboSelectChanged = True
                    btnSupprimerUltimateDebtorBenef.Enabled = True
                Else

                    ' Any other row count leaves no selection and empty fields.
                    Me.cbosCodeUltimateDebtorBenef.ResetText()
                    Me.txtUltimateDebtorAdresse1.Text = ""
                    Me.txtUltimateDebtorAdresse2.Text = ""
                    ' "Code Pays"
                    blnActiverEventCboSelectChanged = False
                    Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    Me.cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    Me.cboUltimateDebtorCodePays.ResetText()
                    Me.txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                End If
                'Sauvegarde des données
                SauvegarderDonnees(False, False, True)
                ' The button stays enabled only when the remaining payer was reloaded above.
                btnSupprimerUltimateDebtorBenef.Enabled = (strUltimateRs <> "")
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the asterisks on the three labels whenever address 1 changes. It uses the same
    ''' rule as the end of the combo handler, so the markers appear as soon as an address or country
    ''' is entered.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse1.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same marker rule, triggered by changes to address 2.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse2.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same marker rule, triggered by the identifier. Only the addresses and the country decide the
    ''' markers; the identifier's own text is not tested.
    ''' </summary>
    Private Sub txtUltimateDebtorIdentification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorIdentification.TextChanged
        If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"

            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" AndAlso txtUltimateDebtorAdresse2.Text = "" AndAlso Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                Else
                    lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                    lblUltimateDebtorPays.Text = "Pays *"
                    lblUltimateDebtorIdentification.Text = "Identifiant *"
                End If
            End If
        End If
    End Sub


End Class
