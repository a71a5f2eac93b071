' Manages the optional ultimate creditor section of the direct debit preparation form. It looks up
' a creditor by company name in the SEPA direct debit database, choosing the B2B or the standard
' database through blnIsB2b. It fills and clears the address, country and identifier fields,
' deletes creditors, and resizes the form when the section is shown or hidden. Each event handler
' first requires gintUltimate = 1 and a visible gbxUltimateCreditor, while the flags
' blnActiverEventCboSelectChanged and blnActiverEventCboLeave stop programmatic resets from
' re-running the combo handlers. SauvegarderDonnees keeps a six-value snapshot in donnees, which
' TestEnregistrerUltimateCreditor later compares with the controls to classify the creditor before
' saving.
#Region "Imports"
Imports System.Data.SqlClient
Imports TurboDLL.General

Imports ComponentFactory.Krypton
Imports TurboDLL
Imports TurboDLL.AccesModules
#End Region

Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Ultimate Creditor"
#Region "Remplir Champs"
    ''' <summary>
    ''' Looks up the creditor whose company name matches strUltimateRaisonSociale for the selected
    ''' company and copies its columns into the form. It returns 1 only when a row was found and
    ''' copied. It returns 0 when the section is off or hidden, when the combo is empty or shows the
    ''' placeholder, when the name is empty, or when no row matches.
    ''' </summary>
    Private Function RemplirChampsUltimateCreditor(ByVal strUltimateRaisonSociale As String) As Integer
        Dim TableUltimateCreditor As DataTable
        Dim intRetourAlerte As Integer

        ' Assigning to the function name sets the default result, so every guard that falls
        ' through without reaching the success branch returns 0.
        RemplirChampsUltimateCreditor = 0
        If gintUltimate = 1 Then
            If gbxUltimateCreditor.Visible = True Then
                ' The placeholder item is excluded the same way throughout the file, so that
                ' prompt text is never used as a creditor name.
                If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                    If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        If strUltimateRaisonSociale <> "" Then
                            Dim sSQL As String

                            ' Single quotes in the name are doubled so the string literal stays
                            ' closed for names such as L'Atelier. The company filter is built from
                            ' gintSocieteSelectionne, so creditors of other companies are never
                            ' returned.
                            sSQL = " SELECT ULTIMATE_CREDITOR.ULTCDT_RS, " & _
                                    " ULTIMATE_CREDITOR.ULTCDT_AD1, " & _
                                    " ULTIMATE_CREDITOR.ULTCDT_AD2, " & _
                                    " ULTIMATE_CREDITOR.ULTCDT_CODEPAYS, " & _
                                    " ULTIMATE_CREDITOR.ULTCDT_IDENT, " & _
                                    " ULTIMATE_CREDITOR.SOC_CODE " & _
                                    " FROM ULTIMATE_CREDITOR " & _
                                    " WHERE (ULTIMATE_CREDITOR.SOC_CODE = " & CStr(gintSocieteSelectionne) & ") " &
                                    " AND ULTIMATE_CREDITOR.ULTCDT_RS = '" & Replace(strUltimateRaisonSociale, "'", "''") & "'" &
                                    " ORDER BY ULTIMATE_CREDITOR.ULTCDT_RS ; "

                            ' The target database depends on blnIsB2b, so the B2B form and the
                            ' standard form read separate creditor tables.
                            TableUltimateCreditor = BaseDeDonnees.RecupererDonneesBase(sSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

                            ' A missing table and an empty result are handled alike: alert 8104 is
                            ' shown and 0 is returned. This early return also skips the enabling
                            ' of the delete button further down.
                            If TableUltimateCreditor Is Nothing OrElse (TableUltimateCreditor IsNot Nothing AndAlso TableUltimateCreditor.Rows.Count = 0) Then
                                intRetourAlerte = Alerte1.AlerteAfficherMessage(8104, "", "", "")
                                Return 0
                            End If

                            Dim drUltimateCreditorTrouve As DataRow

                            ' Only the first row is used. Rows are ordered by name, and the WHERE
                            ' clause already restricts them to that exact name.
                            drUltimateCreditorTrouve = TableUltimateCreditor.Rows(0)

                            ' strUltimateRs is the marker the rest of the file relies on. It is
                            ' non-empty only after a successful lookup, and
                            ' TestEnregistrerUltimateCreditor and the delete button both depend on
                            ' it.
                            strUltimateRs = CStr(drUltimateCreditorTrouve("ULTCDT_RS"))

                            ' Each column is copied only when it is not DBNull, so a null column
                            ' leaves the control as it was. For this reason the callers clear the
                            ' fields before calling this function.
                            If drUltimateCreditorTrouve("ULTCDT_CODEPAYS") IsNot DBNull.Value Then
                                ' The flag is raised before SelectedValue is set, so the country
                                ' change is made with event handling enabled.
                                Me.blnActiverEventCboSelectChanged = True
                                Me.cboUltimateCreditorCodePays.SelectedValue = drUltimateCreditorTrouve("ULTCDT_CODEPAYS")
                            End If

                            If drUltimateCreditorTrouve("ULTCDT_AD1") IsNot DBNull.Value Then
                                Me.txtUltimateCreditorAdresse1.Text = CStr(drUltimateCreditorTrouve("ULTCDT_AD1"))
                            End If

                            If drUltimateCreditorTrouve("ULTCDT_AD2") IsNot DBNull.Value Then
                                Me.txtUltimateCreditorAdresse2.Text = CStr(drUltimateCreditorTrouve("ULTCDT_AD2"))
                            End If

                            If drUltimateCreditorTrouve("ULTCDT_IDENT") IsNot DBNull.Value Then
                                Me.txtUltimateCreditorIdentification.Text = CStr(drUltimateCreditorTrouve("ULTCDT_IDENT"))
                            End If

                            RemplirChampsUltimateCreditor = 1

                        End If

                        ' This line is reached both after a successful lookup and when the name
                        ' passed in is empty. It is not reached when the lookup found nothing,
                        ' because of the early return above.
                        Me.btnSupprimerUltimateCreditorDEST.Enabled = True

                    End If
                End If
            End If
        End If
    End Function
#End Region
#Region "Afficher / Masquer"
    ''' <summary>
    ''' Recomputes the form layout only when a new display state is passed that differs from
    ''' intEtatAffichageUltimate. With the default -1, only the screen-fit check at the end runs.
    ''' </summary>
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1)
        Dim blnteste As Boolean
        Dim IntCoff As Double

        blnteste = False

        ' Storing the new state here makes a repeated call with the same state a no-op for the
        ' layout part.
        If intAffichageGroupe <> -1 AndAlso intEtatAffichageUltimate <> intAffichageGroupe Then
            intEtatAffichageUltimate = intAffichageGroupe
            blnteste = True
        End If

        If blnteste Then
            Dim dimForm As System.Drawing.Size
            dimForm = Me.gbxCaracteristiques.Size()

            ' The scale factor compares the current height of gbxCaracteristiques with the
            ' 303-pixel reference height. For example, a height of 303 gives 1.0 and a height of
            ' 454.5 gives 1.5.
            IntCoff = dimForm.Height / 303

            Select Case intEtatAffichageUltimate

                Case MASQUER_ULTIMATE
                    ' In the hidden state the form height is the scaled base of 398 plus the
                    ' scaled attachment panel. With a factor of 1.0 and a 100-pixel panel the form
                    ' becomes 498 pixels high. The panel then moves up to 15 pixels below where
                    ' the hidden group box starts.
                    Me.Height = 398 * IntCoff + Me.PanelControlPieceJointe.Height * IntCoff
                    Me.PanelControlPieceJointe.Location = New System.Drawing.Point(Me.PanelControlPieceJointe.Location.X, Me.gbxUltimateCreditor.Location.Y + 15)
                    ' The check box is kept at the same position as the attachment panel in both
                    ' states.
                    Me.CheckEditAddPieceJointe.Location = Me.PanelControlPieceJointe.Location
                    Me.btnMontrerUltimate.Visible = True
                    Me.btnMasquerUltimate.Visible = False
                    Me.gbxUltimateCreditor.Visible = False
                    Me.PanelSeparUltimate.Visible = False

                Case MONTRER_ULTIMATE
                    ' In the shown state the group box and its separator are added at their own
                    ' unscaled heights. With a factor of 1.0, a 100-pixel panel, a 90-pixel group
                    ' box and a 5-pixel separator, the form becomes 593 pixels high. The panel is
                    ' placed at the fixed point 19, 495.
                    Me.Height = 398 * IntCoff + Me.gbxUltimateCreditor.Height + Me.PanelSeparUltimate.Height + Me.PanelControlPieceJointe.Height * IntCoff
                    Me.PanelControlPieceJointe.Location = New System.Drawing.Point(19, 495)
                    Me.CheckEditAddPieceJointe.Location = Me.PanelControlPieceJointe.Location
                    Me.btnMontrerUltimate.Visible = False
                    Me.btnMasquerUltimate.Visible = True
                    Me.gbxUltimateCreditor.Visible = True
                    Me.PanelSeparUltimate.Visible = True

            End Select
        End If

        ' When the form fits in the primary screen's working area, auto-scroll is turned off once
        ' and the width shrinks by 20 pixels. The AutoScroll test stops the width from shrinking
        ' again on later calls. When the form does not fit, GeneralAfficherForm handles it.
        If Screen.PrimaryScreen.WorkingArea.Height > Me.Height Then
            If Me.AutoScroll = True Then
                Me.AutoScroll = False
                Me.Width = Me.Width - 20
            End If

        Else
            GeneralAfficherForm(Me)
        End If

    End Sub
#End Region
#Region "ComboBox Ultimate Debiteur _ Select Changed"
    ''' <summary>
    ''' Reacts to a new creditor choice in the combo. It clears the detail fields, looks up the
    ''' chosen name, refreshes the required-field labels, takes a new snapshot, and turns the
    ''' placeholder back into an empty selection.
    ''' </summary>
    Private Sub cbosCodeUltimateCreditorDEST_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateCreditorDEST.SelectedIndexChanged
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then
                ' Programmatic changes lower blnActiverEventCboSelectChanged first, so those
                ' changes enter this handler and leave at once.
                If blnActiverEventCboSelectChanged = True Then
                    ' Lowering the Leave flag makes the combo's Leave handler skip its reset, so
                    ' leaving the combo does not wipe the fields that were just filled.
                    Me.blnActiverEventCboLeave = False
                    'Vérification si 2 Créancier présent dans la combo '
                    If cbosCodeUltimateCreditorDEST.Items.Count >= 2 Then
                        ' All detail fields and strUltimateRs are emptied before the lookup,
                        ' because RemplirChampsUltimateCreditor skips null columns and would
                        ' otherwise leave values from the previous creditor.
                        Me.txtUltimateCreditorAdresse1.Text = ""
                        Me.txtUltimateCreditorAdresse2.Text = ""
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                        Me.blnActiverEventCboSelectChanged = True
                        Me.cboUltimateCreditorCodePays.ResetText()
                        Me.txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                        Me.btnSupprimerUltimateCreditorDEST.Enabled = False
                        If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                            If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                                'Chercher les informations du Ultimate Creditor sélectionné'
                                Me.RemplirChampsUltimateCreditor(Me.cbosCodeUltimateCreditorDEST.Text)
                                ' The delete button stays enabled only if the lookup set
                                ' strUltimateRs, meaning the name matched a stored creditor.
                                Me.btnSupprimerUltimateCreditorDEST.Enabled = (strUltimateRs <> "")
                            End If
                        End If
                        'Sauvegarder les données '
                        SauvegarderDonnees(blnUltDeb:=True)

                    Else
                        ' With fewer than two items there is nothing to look up. The fields are
                        ' cleared and the empty state is saved as the new snapshot.
                        Me.txtUltimateCreditorAdresse1.Text = ""
                        Me.txtUltimateCreditorAdresse2.Text = ""
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                        Me.blnActiverEventCboSelectChanged = True
                        Me.cboUltimateCreditorCodePays.ResetText()
                        Me.txtUltimateCreditorIdentification.Text = ""
                        strUltimateRs = ""
                        SauvegarderDonnees(blnUltDeb:=True)
                        Me.btnSupprimerUltimateCreditorDEST.Enabled = False
                    End If

                    'Change le Label si besoin '
                    Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
                    ' The labels are first reset to plain text and then given an asterisk only
                    ' when the rule below holds. This keeps the asterisk from lingering after the
                    ' fields are emptied.
                    Me.lblUltimateCreditorPays.Text = "Pays"
                    Me.lblUltimateCreditorIdentification.Text = "Identifiant"

                    If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                        If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                            ' The asterisks appear when a real name is chosen and at least one of
                            ' address 1, address 2 or country has a value. The identifier alone
                            ' does not trigger them.
                            If Not IsEmpty(Me.txtUltimateCreditorAdresse1.Text, True) OrElse Not IsEmpty(Me.txtUltimateCreditorAdresse2.Text, True) OrElse Not IsEmpty(Me.cboUltimateCreditorCodePays.SelectedValue, True) Then
                                Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                                Me.lblUltimateCreditorPays.Text = "Pays *"
                                Me.lblUltimateCreditorIdentification.Text = "Identifiant *"
                            End If
                        End If
                    End If

                    'Remet la cbo sur les 2 première champs '
                    If Me.cbosCodeUltimateCreditorDEST.Text = "- Sélectionnez un créancier initial -" Then
                        ' Selecting the placeholder clears the selection. The event flag is
                        ' lowered so that the index change re-enters this handler only to leave at
                        ' once, and it is raised again before the text is reset.
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cbosCodeUltimateCreditorDEST.SelectedIndex = -1
                        'Pour ré-actualiser la cbo en simulant une insertion dans le textbox '
                        Me.blnActiverEventCboSelectChanged = False
                        Me.cbosCodeUltimateCreditorDEST.SelectedIndex = -1
                        Me.blnActiverEventCboSelectChanged = True
                        Me.cbosCodeUltimateCreditorDEST.ResetText()
                    End If

                End If
            End If
        End If
    End Sub
#End Region
#Region "Combo Ultimate Créancier Leave"
    ''' <summary>
    ''' When focus leaves the creditor combo, the fields are cleared and a fresh empty snapshot is
    ''' taken. This happens only if blnActiverEventCboLeave is still raised, which it is not after a
    ''' selection was handled in SelectedIndexChanged.
    ''' </summary>
    Private Sub cbosCodeUltimateCreditorDEST_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateCreditorDEST.Leave
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then
                If blnActiverEventCboLeave Then
                    ' The flag is lowered straight away, so at most one reset happens until other
                    ' code raises it again.
                    Me.blnActiverEventCboLeave = False
                    ' Placeholder text is wiped from the combo. A typed name is kept, while its
                    ' details are still cleared below.
                    If Me.cbosCodeUltimateCreditorDEST.Text = "- Sélectionnez un créancier initial -" Then
                        'Effacement du combobox '
                        Me.cbosCodeUltimateCreditorDEST.ResetText()
                    End If
                    'Ré-initialisation des champs '
                    Me.txtUltimateCreditorAdresse1.Text = ""
                    Me.txtUltimateCreditorAdresse2.Text = ""
                    Me.blnActiverEventCboSelectChanged = False
                    Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                    Me.blnActiverEventCboSelectChanged = False
                    Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                    Me.blnActiverEventCboSelectChanged = True
                    Me.cboUltimateCreditorCodePays.ResetText()
                    Me.txtUltimateCreditorIdentification.Text = ""
                    ' Clearing strUltimateRs makes TestEnregistrerUltimateCreditor treat whatever
                    ' is typed next as a new creditor.
                    strUltimateRs = ""
                    'Sauvegarde les données '
                    SauvegarderDonnees(blnUltDeb:=True)
                    'Desactive les bouttons '
                    Me.btnSupprimerUltimateCreditorDEST.Enabled = False
                End If
            End If
        End If
    End Sub
#End Region
#Region "Sauvegarde données gbxUltimateCreditor "
    ''' <summary>
    ''' Replaces donnees with a new six-item array. The items are the combo text, address 1, address
    ''' 2, country code, identifier and company code when the section is active and visible, and six
    ''' empty strings otherwise. blnCompte and blnBanque are not read here.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, _
                                   Optional ByVal blnBanque As Boolean = False, _
                                   Optional ByVal blnUltDeb As Boolean = False)

        ' The non-short-circuit And evaluates both sides. Either condition failing gives the empty
        ' snapshot.
        If gintUltimate = 1 And Me.gbxUltimateCreditor.Visible = True Then

            If blnUltDeb Then
                ' These indexed writes need donnees to already hold at least six items. After any
                ' earlier call to this method it does.
                donnees(0) = Me.cbosCodeUltimateCreditorDEST.Text
                donnees(1) = Me.txtUltimateCreditorAdresse1.Text
                donnees(2) = Me.txtUltimateCreditorAdresse2.Text
                ' CStr of a null SelectedValue gives an empty string, so the snapshot always holds
                ' six strings.
                donnees(3) = CStr(Me.cboUltimateCreditorCodePays.SelectedValue)
                donnees(4) = Me.txtUltimateCreditorIdentification.Text
                donnees(5) = CStr(gintSocieteSelectionne)
            End If

            'Description des données issues des controles'
            Dim donneesControles() As String = {Me.cbosCodeUltimateCreditorDEST.Text, _
                                                Me.txtUltimateCreditorAdresse1.Text, _
                                                Me.txtUltimateCreditorAdresse2.Text, _
                                                CStr(Me.cboUltimateCreditorCodePays.SelectedValue), _
                                                Me.txtUltimateCreditorIdentification.Text, _
                                                CStr(gintSocieteSelectionne)}

            ' The array is always replaced here, so the snapshot reflects the controls at the
            ' moment of this call whether or not blnUltDeb was passed.
            donnees = donneesControles

        Else
            Dim donneesVides() As String = {"", _
                                            "", _
                                            "", _
                                            "", _
                                            "", _
                                            ""}

            donnees = donneesVides
        End If

    End Sub
#End Region
#Region "Combo Ultimate Créancier Nouveau Créanvier "
    ''' <summary>
    ''' Prepares the section for entering a new creditor. It empties the combo text and every detail
    ''' field and clears strUltimateRs, which routes the next save check to the new-creditor branch.
    ''' It does not update the donnees snapshot.
    ''' </summary>
    Private Sub btnNouveauUltimateCreditorDEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateCreditorDEST.Click
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then

                Me.cbosCodeUltimateCreditorDEST.ResetText()
                Me.txtUltimateCreditorAdresse1.Text = ""
                Me.txtUltimateCreditorAdresse2.Text = ""
                Me.blnActiverEventCboSelectChanged = False
                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                Me.blnActiverEventCboSelectChanged = False
                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                Me.blnActiverEventCboSelectChanged = True
                Me.cboUltimateCreditorCodePays.ResetText()
                Me.txtUltimateCreditorIdentification.Text = ""
                strUltimateRs = ""
                Me.btnSupprimerUltimateCreditorDEST.Enabled = False
            End If
        End If
    End Sub
#End Region
#Region "Combo Ultimate Créancier Supprimer Créancier "
    ''' <summary>
    ''' Deletes the creditor named by strUltimateRs through DebitDirect, using the database chosen
    ''' by blnIsB2b. On success it rebinds the combo and either selects the one remaining creditor
    ''' or clears everything, then takes a new snapshot.
    ''' </summary>
    Private Sub btnSupprimerUltimateCreditorDEST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateCreditorDEST.Click
        Dim blnRetour As Boolean

        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then

                If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then

                    If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        ' The delete uses strUltimateRs, which is set by the last successful
                        ' lookup, rather than the combo text. The text may have been edited since
                        ' that lookup.
                        blnRetour = DebitDirect.SDDSupprimerultimatecreditor(strUltimateRs, blnIsB2b)

                        ' On failure nothing changes: fields, combo and snapshot stay as they
                        ' were.
                        If blnRetour = True Then
                            'Pour supprimer les ultimates creditor pour le nouveau compte '
                            Me.cbosCodeUltimateCreditorDEST.DataSource = Nothing

                            ' The combo data source is removed before refilling, so
                            ' objTableUltimateCreditor can be reloaded and bound again.
                            DebitDirect.SDDRemplirComboultimatecreditorDest(objTableUltimateCreditor, Me.cbosCodeUltimateCreditorDEST, Me.blnActiverEventCboSelectChanged, blnIsB2b, False, "", 0)

                            'Si il y a '
                            If objTableUltimateCreditor.Rows.Count = 2 AndAlso objTableUltimateCreditor.Rows(0).Item("ULTCDT_RS") IsNot System.DBNull.Value Then
                                'Obligation de selectionner un utlimate créancier afin de ne pas passer de code vide '
                                Me.blnActiverEventCboSelectChanged = False
                                'Obligation de selectionner un utlimate créancier afin de ne pas passer de code vide '
                                Me.cbosCodeUltimateCreditorDEST.SelectedIndex = 1
                                Me.txtUltimateCreditorAdresse1.Text = ""
                                Me.txtUltimateCreditorAdresse2.Text = ""
                                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                                Me.cboUltimateCreditorCodePays.ResetText()
                                Me.txtUltimateCreditorIdentification.Text = ""
                                strUltimateRs = ""
                                'Remplissage des champs Ultimate Créancier par rapport au A Rown '
                                If objTableUltimateCreditor.Rows(1).Item("ULTCDT_RS").ToString <> "" AndAlso objTableUltimateCreditor.Rows(1).Item("ULTCDT_RS").ToString <> "- Sélectionnez un créancier initial -" Then
                                    RemplirChampsUltimateCreditor(CStr(objTableUltimateCreditor.Rows(1).Item("ULTCDT_RS")))

                                End If
                                ' The flag is raised only after the index change and the fill, so
                                ' SelectedIndexChanged did not run during the selection. The
                                ' delete button then depends on whether the lookup of row 1 set
                                ' strUltimateRs.
                                Me.blnActiverEventCboSelectChanged = True
                                Me.btnSupprimerUltimateCreditorDEST.Enabled = (strUltimateRs <> "")
                            Else
                                'Effacement du combobox '
                                Me.cbosCodeUltimateCreditorDEST.ResetText()
                                'Ré-initialisation des champs '
                                Me.txtUltimateCreditorAdresse1.Text = ""
                                ' For any other row count, the combo and all detail fields are
                                ' cleared and the delete button is disabled.
                                Me.txtUltimateCreditorAdresse2.Text = ""
                                Me.blnActiverEventCboSelectChanged = False
                                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                                Me.blnActiverEventCboSelectChanged = False
                                Me.cboUltimateCreditorCodePays.SelectedIndex = -1
                                Me.blnActiverEventCboSelectChanged = True
                                Me.cboUltimateCreditorCodePays.ResetText()
                                Me.txtUltimateCreditorIdentification.Text = ""
                                strUltimateRs = ""
                                Me.btnSupprimerUltimateCreditorDEST.Enabled = False
                            End If

                            'Sauvegarder les données '
                            SauvegarderDonnees(blnUltDeb:=True)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
#Region "TextBox Ultimate Créancier Adresse 1 "
    ''' <summary>
    ''' Refreshes the asterisks on the required-field labels after the address 1 text changes, using
    ''' the same rule as the selection handler.
    ''' </summary>
    Private Sub txtUltimateCreditorAdresse1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorAdresse1.TextChanged
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then

                'Change le Label si besoin '

                Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
                Me.lblUltimateCreditorPays.Text = "Pays"
                Me.lblUltimateCreditorIdentification.Text = "Identifiant"

                If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                    If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        If Not IsEmpty(Me.txtUltimateCreditorAdresse1.Text, True) OrElse Not IsEmpty(Me.txtUltimateCreditorAdresse2.Text, True) OrElse Not IsEmpty(Me.cboUltimateCreditorCodePays.SelectedValue, True) Then
                            Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                            Me.lblUltimateCreditorPays.Text = "Pays *"
                            Me.lblUltimateCreditorIdentification.Text = "Identifiant *"
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
#Region "TextBox Ultimate Créancier Adresse 2 "
    ''' <summary>
    ''' Refreshes the asterisks on the required-field labels after the address 2 text changes, using
    ''' the same rule as the selection handler.
    ''' </summary>
    Private Sub txtUltimateCreditorAdresse2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorAdresse2.TextChanged
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then

                'Change le Label si besoin '

                Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
                Me.lblUltimateCreditorPays.Text = "Pays"
                Me.lblUltimateCreditorIdentification.Text = "Identifiant"

                If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                    If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                        If Not IsEmpty(Me.txtUltimateCreditorAdresse1.Text, True) OrElse Not IsEmpty(Me.txtUltimateCreditorAdresse2.Text, True) OrElse Not IsEmpty(Me.cboUltimateCreditorCodePays.SelectedValue, True) Then
                            Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                            Me.lblUltimateCreditorPays.Text = "Pays *"
                            Me.lblUltimateCreditorIdentification.Text = "Identifiant *"
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
#Region "TextBox Ultimate Créancier Identification "
    ''' <summary>
    ''' Refreshes the asterisks on the required-field labels after the identifier changes. Because
    ''' the rule looks only at the addresses and the country, typing an identifier alone never adds
    ''' the asterisks.
    ''' </summary>
    Private Sub txtUltimateCreditorIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateCreditorIdentification.TextChanged
        If gintUltimate = 1 Then
            If Me.gbxUltimateCreditor.Visible = True Then
                'Change le Label si besoin '

                Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
                Me.lblUltimateCreditorPays.Text = "Pays"
                Me.lblUltimateCreditorIdentification.Text = "Identifiant"


                If Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) Then
                    If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then

                        If Not IsEmpty(Me.txtUltimateCreditorAdresse1.Text, True) OrElse Not IsEmpty(Me.txtUltimateCreditorAdresse2.Text, True) OrElse Not IsEmpty(Me.cboUltimateCreditorCodePays.SelectedValue, True) Then
                            Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale *"
                            Me.lblUltimateCreditorPays.Text = "Pays *"
                            Me.lblUltimateCreditorIdentification.Text = "Identifiant *"
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region
#Region "Test Enregistrer Ultimate Créancier"
    ''' <summary>
    ''' Classifies the creditor before saving. It compares the current controls with the donnees
    ''' snapshot when strUltimateRs marks an existing creditor, and otherwise asks
    ''' TrouverDoublonUltimateCreditor whether the name is already stored.
    ''' </summary>
    Private Function TestEnregistrerUltimateCreditor() As Integer
        'Pas de saisi pour une nouvelle création '
        'Si copie ou modif, test des information à l'enregistrement '
        'Retourne 0 si ancienne données = nouvelle donnée '
        'Retourne 1 si ancienne donnée different de la nouvelle donnée '
        'Retourne 2 si nouveau créancier avec nouveaux jeu de donnée '
        'Retourne 3 si nouveau créancier mais meme jeu de donnée qu'un autre créancier existant '

        TestEnregistrerUltimateCreditor = 0

        ' When the section is off, hidden or shows the placeholder, the default 0 stands, meaning
        ' nothing needs saving.
        If gintUltimate = 1 Then
            'Si le gbx est visible et que les champs sont remplie '
            If Me.gbxUltimateCreditor.Visible = True AndAlso Not IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text = "", True) Then
                If Me.cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then

                    If IsEmpty(Me.cbosCodeUltimateCreditorDEST.Text, True) OrElse Me.cbosCodeUltimateCreditorDEST.Text = "- Sélectionnez un créancier initial -" Then
                        Return 0
                    Else
                        'Si le créancier existe déja (RS remplie) alors comparer données pour vérifier si modifié ou non '
                        If strUltimateRs <> "" Then
                            'Test si modifié ou non par rapport aux données sauvegardé '
                            Dim VerifDonnees() As String = {Nothing}

                            ' The current values are gathered in the same order and with the same
                            ' CStr conversion as SauvegarderDonnees, so the two arrays can be
                            ' compared item by item.
                            Dim donneesActuelle() As String = {Me.cbosCodeUltimateCreditorDEST.Text, _
                                                                Me.txtUltimateCreditorAdresse1.Text, _
                                                                Me.txtUltimateCreditorAdresse2.Text, _
                                                                CStr(Me.cboUltimateCreditorCodePays.SelectedValue), _
                                                                Me.txtUltimateCreditorIdentification.Text, _
                                                                CStr(gintSocieteSelectionne)}
                            VerifDonnees = donneesActuelle

                            Dim inti As Integer

                            ' The loop returns 1 at the first difference. For example, if only
                            ' address 2 changed from "Bat A" to "Bat B", it returns at index 2. If
                            ' all six items match, the function keeps its default 0.
                            For inti = 0 To 5
                                If donnees(inti) <> VerifDonnees(inti) Then
                                    Return 1
                                End If
                            Next

                        Else
                            'Nouveau créancier RS n'existe pas '
                            If TrouverDoublonUltimateCreditor(Me.cbosCodeUltimateCreditorDEST.Text) Then
                                'Données non identique avec un autre créancier '
                                Return 2
                            Else
                                'Données identique avec un autre créancier '
                                Return 3
                            End If

                        End If
                    End If

                End If

            End If
        End If
    End Function
#End Region
#Region "Trouver Doublon Ultimate Créancier "
    ''' <summary>
    ''' Counts the stored creditors of the selected company that carry the name StrUltCredRS. It
    ''' returns True when there are none. It returns False, after alert 5715, when one exists, and
    ''' also returns False when the query gives no table.
    ''' </summary>
    Public Function TrouverDoublonUltimateCreditor(ByVal StrUltCredRS As String) As Boolean
        Dim sSQL As String
        Dim tabDoublonUltimateCreditor As DataTable

        ' The name has its single quotes doubled and is filtered by company, in the same way as
        ' the lookup query.
        sSQL = " SELECT * FROM ULTIMATE_CREDITOR " & _
                " WHERE SOC_CODE = " & CStr(gintSocieteSelectionne) &
                " AND ULTCDT_RS = '" & Replace(StrUltCredRS, "'", "''") & "' ; "

        tabDoublonUltimateCreditor = New DataTable
        ' This call reads the same B2B or standard database as the lookup, so the two checks
        ' cannot disagree about which table they inspect.
        tabDoublonUltimateCreditor = BaseDeDonnees.RecupererDonneesBase(sSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD(), ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

        If tabDoublonUltimateCreditor Is Nothing Then
            Return False
        End If

        ' The integer count is used as a condition, so any non-zero count counts as a match.
        If tabDoublonUltimateCreditor.Rows.Count Then
            Alerte1.AlerteAfficherMessage(5715, "", "", "")
            Return False
        Else
            Return True
        End If

    End Function
#End Region
#End Region

End Class
