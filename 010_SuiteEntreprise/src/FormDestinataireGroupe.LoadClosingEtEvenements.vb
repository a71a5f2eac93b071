' Manages a form for adding a destinataire to a group, or editing one, along with the group's
' automatic direct-debit (PA) settings. The settings are read from and written back to row 0 of
' DataTableGroupe, and intIdDest = -1 marks add mode. Two flags coordinate the combo-box handlers.
' blnActiverEventCboSelectChanged mutes selection handlers while code changes a combo, and
' blnActiverEventCboLeave is set by the key handlers when the user types into a combo, so its
' Leave handler runs only after real typing. On close, OK validates and saves. Cancel compares the
' current fields with the stored arrays and asks whether to save before discarding.
Option Strict Off
Option Explicit On
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Prelevements
Imports TurboDLL.Impression
Imports TurboDLL.Alerte
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies the PA settings from row 0 of DataTableGroupe into the controls. The duration mode
    ''' comes from the first available source: a count in DEST_NB_AVP, then an end date in
    ''' DEST_FIN_AVP, otherwise a permanent debit. Checking a radio button fires its CheckedChanged
    ''' handler, which resets the count to "0" or the end date to today. For that reason each radio
    ''' is checked first and the stored value is written after it.
    ''' </summary>
    Private Sub MajCaractPrelAutoDansGroupbox()
        'Maj des caractéristiques PA dans le groupebox pour savoir comment paramétrer le PA
        Me.gbxCaracteristiques.Text = Traduire("Caractéristiques Prél. auto pour le groupe") & " " & DataTableGroupe.Rows(0)("DEST_REPERE").ToString
        'Si le prélèvement est auto
        If CBool(DataTableGroupe.Rows(0)("DEST_AUTO")) Then
            'On active le groupebox
            Me.pnlCaracteristiques.Enabled = True
            Me.pnlCaracteristiques2.Enabled = True
            ' Text and DateTime are assigned straight from the row, so Option Strict Off converts
            ' them implicitly, and a DBNull periodicity or first date would fail here.
            Me.txtnumPeriodicite.Text = DataTableGroupe.Rows(0)("DEST_PERIODICITE")
            Me.dtpPremierPrel.DateTime = DataTableGroupe.Rows(0)("DEST_PREMIER_AVP")
            'On recupere la date previsionnel du dernier avp genere
            If DataTableGroupe.Rows(0)("DEST_TOP_DATE") IsNot DBNull.Value AndAlso DataTableGroupe.Rows(0)("DEST_TOP_DATE").ToString <> "" Then
                Me.txtDernierPrel.Text = DataTableGroupe.Rows(0)("DEST_TOP_DATE")
            Else
                Me.txtDernierPrel.ResetText()
            End If

            'On selectionne le radiobutton coressondant
            If DataTableGroupe.Rows(0)("DEST_NB_AVP").ToString <> "" Then
                ' Checking this radio makes its handler set txtnumNbPrel to "0", so the stored
                ' count must be written after it, on the next line.
                Me.radDureeNbTotalPrel.Checked = True
                Me.txtnumNbPrel.Text = DataTableGroupe.Rows(0)("DEST_NB_AVP")
            Else
                Me.txtnumNbPrel.Text = ""
                If DataTableGroupe.Rows(0)("DEST_FIN_AVP") IsNot DBNull.Value AndAlso DataTableGroupe.Rows(0)("DEST_FIN_AVP").ToString <> "" Then
                    ' The handler for this radio resets dtpDernierPrel to Today, so the stored end
                    ' date is assigned only after the check.
                    Me.radDureeDernierPrel.Checked = True
                    Me.dtpDernierPrel.DateTime = DataTableGroupe.Rows(0)("DEST_FIN_AVP")
                Else
                    ' Neither a count nor an end date is stored, so the mode falls back to
                    ' permanent debits with today as the placeholder end date.
                    Me.dtpDernierPrel.DateTime = Today
                    Me.radDureePrelPermanents.Checked = True
                End If

            End If
        Else
            'Sinon si le PA n'est pas auto, on desactive le groupebox
            Me.pnlCaracteristiques.Enabled = False
            ' When the group has no automatic debit, the controls are disabled and reset to
            ' neutral defaults: today's dates, a period of 1, no count and permanent mode.
            Me.pnlCaracteristiques2.Enabled = False
            Me.dtpPremierPrel.DateTime = Today
            Me.dtpDernierPrel.DateTime = Today
            Me.txtDernierPrel.ResetText()
            Me.txtnumPeriodicite.Text = "1"
            Me.txtnumNbPrel.Text = ""
            Me.radDureePrelPermanents.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the in-memory debit schedule that btnEcheancier_Click previews. Each row repeats the
    ''' destinataire's name, RIB, agency, amount, label and reference from the form and the group
    ''' row. The date of row i is the first date plus periodicity × i months. Each date is computed
    ''' from the first date rather than chained, so a first date of 31/01 with a period of 1 gives
    ''' 31/01, then the last day of February, then 31/03.
    ''' </summary>
    Private Function RemplirEcheancierDest() As DataTable

        Dim dateFinPrel As Date
        Dim i As Integer
        Dim nbPrel, moisEntrePrel As Integer
        Dim dateEffetPrev As Date
        Dim datatableEcheancier As New DataTable
        Dim strPrelPermanent As String = "0"

        datatableEcheancier.Columns.Add("DEST_RS")
        datatableEcheancier.Columns.Add("DOD_RIB")
        datatableEcheancier.Columns.Add("DOD_AGENCE")
        ' Only the amount column is typed (Double). The other columns, DATE_PREL included, take
        ' the default String type.
        datatableEcheancier.Columns.Add("DEST_MONTANT", System.Type.GetType("System.Double"))
        datatableEcheancier.Columns.Add("DEST_LIBELLE")
        datatableEcheancier.Columns.Add("DEST_REF")
        ' PREL_PERMANENT holds "1" only when the schedule is the 12-row sample for a debit with no
        ' count and no end date, and "0" otherwise.
        datatableEcheancier.Columns.Add("PREL_PERMANENT")
        datatableEcheancier.Columns.Add("DATE_PREL")

        moisEntrePrel = CInt(DataTableGroupe.Rows(0)("DEST_PERIODICITE"))
        dateEffetPrev = CDate(DataTableGroupe.Rows(0)("DEST_PREMIER_AVP"))

        ' The mode is chosen in the same order as in MajCaractPrelAutoDansGroupbox: count, then
        ' end date, then permanent.
        If DataTableGroupe.Rows(0)("DEST_NB_AVP").ToString <> "" Then
            nbPrel = CInt(DataTableGroupe.Rows(0)("DEST_NB_AVP"))
        ElseIf DataTableGroupe.Rows(0)("DEST_FIN_AVP") IsNot DBNull.Value AndAlso DataTableGroupe.Rows(0)("DEST_FIN_AVP").ToString <> "" Then
            dateFinPrel = CDate(DataTableGroupe.Rows(0)("DEST_FIN_AVP"))
            ' In end-date mode nbPrel starts at 1 and is grown inside the loop until the generated
            ' date passes dateFinPrel.
            nbPrel = 1
        Else
            ' nbPrel is still zero at this point, so this branch always flags the schedule as
            ' permanent and limits it to 12 rows.
            If nbPrel = 0 Then
                strPrelPermanent = "1"
                nbPrel = 12
            End If
        End If
        i = 0
        Do While i < nbPrel
            ' dateFinPrel still equals the default Date value only when no end date was read, and
            ' in that case the loop simply runs nbPrel times.
            If dateFinPrel = #12:00:00 AM# Then
            Else
                ' DateDiff in months counts calendar-month boundaries and ignores the day.
                ' Example: first date 15/01, period 3, end 20/07. The month differences are 6, 3
                ' and 0, so rows are added for 15/01, 15/04 and 15/07. At 15/10 the difference is
                ' -3 and the loop stops. A date of 25/07 would still pass because its difference
                ' is 0.
                If DateDiff(DateInterval.Month, dateEffetPrev.AddMonths(moisEntrePrel * i), dateFinPrel) < 0 Then
                    Exit Do
                Else
                    ' Raising the bound keeps the loop going while dates are still on or before
                    ' the end month. The exit above is the only thing that ends end-date mode.
                    nbPrel = nbPrel + 1
                End If

            End If
            Dim RowEcheancier As DataRow = datatableEcheancier.NewRow
            RowEcheancier("DEST_RS") = CStr(txtRaisonSociale.Text)
            ' The RIB is rebuilt from the four on-screen fields with single spaces. This means the
            ' schedule reflects unsaved edits to the form, not the stored account.
            RowEcheancier("DOD_RIB") = CStr(txtnumRib1.Text) & " " & CStr(txtnumRib2.Text) & " " & CStr(txtRib3.Text) & " " & CStr(txtnumRib4.Text)
            RowEcheancier("DOD_AGENCE") = CStr(cbosCompte.Text)
            RowEcheancier("DEST_MONTANT") = CDbl(DataTableGroupe.Rows(0)("DEST_MONTANT"))
            RowEcheancier("DEST_LIBELLE") = DataTableGroupe.Rows(0)("DEST_LIBELLE")
            RowEcheancier("DEST_REF") = DataTableGroupe.Rows(0)("DEST_REF")
            RowEcheancier("PREL_PERMANENT") = strPrelPermanent
            RowEcheancier("DATE_PREL") = dateEffetPrev.AddMonths(moisEntrePrel * i)
            datatableEcheancier.Rows.Add(RowEcheancier)
            i = i + 1
        Loop

        Return datatableEcheancier

    End Function


#Region "     Frame Destinataire"


    ''' <summary>Routine appellée lors de l'appui sur une touche du clavier.</summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Turns Enter into Tab so that Enter moves focus to the next control.
        If e.KeyCode = System.Windows.Forms.Keys.Enter OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        ' Any other key pressed while a ComboBox-derived control has focus counts as typing.
        ' Setting the flag lets cbosCode_Leave and cbosCompte_leave process the typed text.
        If e.KeyCode <> System.Windows.Forms.Keys.Enter _
            AndAlso e.KeyCode <> Keys.Return _
            AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = True
        End If

    End Sub

    ''' <summary>Routine appellée lors de l'appui sur un caractère.</summary>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Cancel has value 3, the character produced by Ctrl+C. Copying from a combo
        ' therefore clears the typing flag, so its Leave handler treats the combo as untouched.
        If Asc(e.KeyChar) = Keys.Cancel AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = False
        End If
    End Sub

    Private Sub FormDestinataireGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        'Aide contextuelle
        If intIdDest = -1 Then
            ' The help anchor depends on the mode: -1 means adding a destinataire, and any other
            ' id means editing one.
            AideMajParametres(ListeModule.ModulePrelevement.PREL_GROUPE_DEST, "#AjouterDest", "")
        Else
            AideMajParametres(ListeModule.ModulePrelevement.PREL_GROUPE_DEST, "#ModifierDest", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub


    ''' <summary>
    ''' Prepares the form for add or edit mode. Events are muted while the destinataire combo is
    ''' filled and selected, so the fill does not trigger the selection logic. Once the fields and
    ''' stored data are set up, the combo events are switched on and the Leave flag is cleared, so
    ''' the initial state is not treated as user typing.
    ''' </summary>
    Private Sub FormDestinataireGroupe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grid editors get masks for the label (31 characters), reference (12 characters) and
        ' amount (10 and 2).
        Me.RepositoryItemTextEditLibelle.Mask.EditMask = setEditMask("CFONB+ESPACE", 31)
        Me.RepositoryItemTextEditReference.Mask.EditMask = setEditMask("CFONB+ESPACE", 12)
        Me.RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)

        'Remplir le combobox destinataire
        PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
        ' The flag is forced to False after the fill so that setting SelectedValue or
        ' SelectedIndex below does not run cbosCode_SelectedIndexChanged.
        blnActiverEventCboSelectChanged = False

        'Suivant si on ajoute ou on modifie on affiche les donnees
        If intIdDest <> -1 Then
            Me.Text = Traduire("Modification d'un destinataire du groupe")
            Me.cbosCodeDest.SelectedValue = intIdDest
            Me.Tag = "MODIF"
            'Remplir les champs de la frame destinataire
            RemplirChampsDest(intIdDest, intIdCompte)

        Else
            Me.Text = Traduire("Ajout d'un destinataire au groupe")
            Me.Tag = "AJOUT"
            ' In add mode both combos start with no selection, and the group grids are prefilled
            ' with no existing destinataire.
            Me.cbosCodeDest.SelectedIndex = -1
            Me.cbosCompte.SelectedIndex = -1
            'Preremplir datagridAutreGroupes et Groupe
            PreremplirDataGridAutresGroupes()
            PreremplirDataGridGroupe(Nothing)
        End If

        SauvegarderDonnees(False)
        ' Events are re-enabled only after SauvegarderDonnees, so that later user choices are
        ' handled normally.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        'Texte GRAS sur le code et le libelle
        If intIdDest = -1 Then
            Me.lblCode.Text = "Code *"
            Me.lblRaisonSociale.Text = "Raison Sociale *"
        End If


        ' The beneficiary panels are locked only when all three conditions hold: profile
        ' management is switched on, the current profile forbids client management, and the user
        ' is not an administrator.
        If DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso _
            DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso _
            Not gblnProfilEnCoursAdministrateur Then
            Me.PanelControlBeneficiaire1.Enabled = False
            Me.PanelControlBeneficiaire2.Enabled = False
        Else
            Me.PanelControlBeneficiaire1.Enabled = True
            Me.PanelControlBeneficiaire2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' On OK, the field and group checks run in order and the first non-zero message code cancels
    ''' the close. A successful save refreshes the search panel. In "save and new" mode it also
    ''' resets the form and cancels the close for the next entry. On Cancel, the ten key fields are
    ''' compared with donneesBase in add mode or donnees in edit mode. If anything differs, the user
    ''' is asked. Yes jumps back to the OK path, No closes without saving, and any other reply keeps
    ''' the form open.
    ''' </summary>
    Private Sub FormDestinataireGroupe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
ControleSaisieChamps:
            Dim intResultTestSaisieChamps As Integer = TestValidationChamps()
            If intResultTestSaisieChamps <> 0 Then
                AlerteAfficherMessage(intResultTestSaisieChamps, "", "", "")
                e.Cancel = True
                GoTo LibererFormDestinataire
            End If

            intResultTestSaisieChamps = TestSaisieGroupes()
            If intResultTestSaisieChamps <> 0 Then
                AlerteAfficherMessage(intResultTestSaisieChamps, "", "", "")
                e.Cancel = True
                GoTo LibererFormDestinataire
            End If

            ' If the save fails the form stays open, so the user's input is kept for correction.
            If Not Enregistrer() Then
                e.Cancel = True
            Else
                gintIdElementSelectionne = intIdDest
                RechercheMAJPanelRecherche(False, Nothing, False, True)
                ' blnNouveau is set by btnEnrEtNouveau_Click. In this mode the form refills the
                ' combo, clears the destinataire and group fields, and cancels the close so
                ' another destinataire can be added right away.
                If blnNouveau Then
                    'Si en ajout, permet de rajouter un destinataire au groupe
                    PrelevementsRemplirComboDest(objTableCodesDest, cbosCodeDest, blnActiverEventCboSelectChanged, False, "")
                    'vider tous les champs
                    ViderChamps(True)
                    SauvegarderDonnees(False)
                    'Vider les champs du groupe
                    ViderGrilleGroupe()
                    cbosCodeDest.Focus()
                    e.Cancel = True
                End If
            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            Dim tabDonnees(9) As String
            Dim strRib As String
            ' The RIB parts are joined without separators here. The stored arrays must be built
            ' the same way, or every comparison would report a change.
            strRib = Me.txtnumRib1.Text & Me.txtnumRib2.Text & Me.txtRib3.Text & Me.txtnumRib4.Text
            tabDonnees(0) = Me.cbosCodeDest.Text
            tabDonnees(1) = Me.txtRaisonSociale.Text
            tabDonnees(2) = Me.txtAdresse1.Text
            tabDonnees(3) = Me.txtAdresse2.Text
            tabDonnees(4) = Me.txtnumCodePostal.Text
            tabDonnees(5) = Me.txtVille.Text
            tabDonnees(6) = Me.txtnumTelephone.Text
            tabDonnees(7) = Me.txtMail.Text
            tabDonnees(8) = Me.cbosCompte.Text
            tabDonnees(9) = strRib
            Dim intArray As Integer
            Dim intIndexErr As Integer = -1
            ' Tag was set to "AJOUT" or "MODIF" in Load. Each mode compares against its own array
            ' and uses its own message code: 7200 for add, 7103 for edit.
            If CStr(Me.Tag) = "AJOUT" Then
                For intArray = 0 To 9
                    If donneesBase(intArray) <> tabDonnees(intArray) Then
                        intIndexErr = 7200
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then intIndexErr = 7200
            Else
                For intArray = 0 To 9
                    If donnees(intArray) <> tabDonnees(intArray) Then
                        intIndexErr = 7103
                        Exit For
                    End If
                Next
                If TestModificationChampsGroupes() Then intIndexErr = 7103
            End If
            If intIndexErr <> -1 Then
                Dim result As MsgBoxResult = AlerteAfficherMessage(intIndexErr, "", "", "")
                Me.Refresh()
                Select Case result
                    Case MsgBoxResult.No
                        GoTo LibererFormDestinataire
                    Case MsgBoxResult.Yes
                        ' A Yes reply jumps back into the OK branch to validate and save, even
                        ' though DialogResult is Cancel.
                        GoTo ControleSaisieChamps
                    Case Else
                        e.Cancel = True
                End Select
            End If
        End If
LibererFormDestinataire:
        ' Every close attempt clears the "save and new" flag, so that button has to be clicked
        ' again for each further entry.
        blnNouveau = False
    End Sub

    ''' <summary>
    ''' Resets the group row for a new destinataire: amount "0,00" with a comma decimal, no label,
    ''' reference, count, end date or last date, and automatic debit off. Periodicity and first date
    ''' are not reset.
    ''' </summary>
    Private Sub ViderGrilleGroupe()

        DataTableGroupe.Rows(0)("DEST_MONTANT") = "0,00"
        DataTableGroupe.Rows(0)("DEST_LIBELLE") = Nothing
        DataTableGroupe.Rows(0)("DEST_REF") = Nothing
        DataTableGroupe.Rows(0)("DEST_NB_AVP") = Nothing
        DataTableGroupe.Rows(0)("DEST_FIN_AVP") = Nothing
        DataTableGroupe.Rows(0)("DEST_TOP_DATE") = Nothing
        DataTableGroupe.Rows(0)("DEST_AUTO") = False

    End Sub

    Private Sub cbosCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged

        ' The handler does nothing while code is changing the selection. It also clears the Leave
        ' flag, so a mouse selection is not handled a second time as typed text.
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            blnAjouterDestASocieteSelectionnee = False
            'Si c'est le dernier item de la combobox
            If (Me.cbosCodeDest.Items.Count >= 2 And Me.cbosCodeDest.SelectedIndex = Me.cbosCodeDest.Items.Count - 1) _
            Or Me.cbosCodeDest.SelectedIndex = -1 Then
                ' This branch runs when there is no selection, or when the last item is picked in
                ' a list of at least two. Either choice starts a blank entry with the "no other
                ' group" layout.
                ViderChamps(True)
                Afficher(AUCUN_AUTRE_GROUPE)
                SauvegarderDonnees(False)
            Else
                ' The selected destinataire is locked before its fields are loaded. If it is
                ' locked elsewhere, message 8601 is shown and the combo reverts to intIdDest.
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(Me.cbosCodeDest.SelectedValue), intIdDest, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                'ATTENTION ON VERIFIE LE VERROUILLAGE
                If blnModifAutorisee Then
                    ViderChamps(False)
                    'Remplir les champs de la frame destinataire
                    If RemplirChampsDest(CInt(Me.cbosCodeDest.SelectedValue), -1) = 0 Then
                        ' A return value of 0 from RemplirChampsDest means the load did not go
                        ' through. The lock call is repeated with the two ids swapped, and the
                        ' combo is set back to intIdDest with events muted so this handler is not
                        ' re-entered.
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, CInt(Me.cbosCodeDest.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST, -1, -1)
                        blnActiverEventCboSelectChanged = False
                        Me.cbosCodeDest.SelectedValue = intIdDest
                        If intIdDest = -1 Then
                            Me.cbosCodeDest.ResetText()
                        End If
                        blnActiverEventCboSelectChanged = True
                    Else
                        SauvegarderDonnees(False)
                    End If

                Else
                    AlerteAfficherMessage(8601, "", "", "")
                    blnActiverEventCboSelectChanged = False
                    Me.cbosCodeDest.SelectedValue = intIdDest
                    If intIdDest = -1 Then
                        Me.cbosCodeDest.ResetText()
                    End If
                    blnActiverEventCboSelectChanged = True
                End If
            End If
            ' Moves the caret to the end of the text so that typing continues after the selected
            ' code.
            If Me.cbosCodeDest.Focused Then
                Me.cbosCodeDest.SelectionStart = Me.cbosCodeDest.Text.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the user typed into the code combo. Blank text or "Nouveau....." clears the
    ''' whole form. Any other text is treated as a new code: the partly cleared form keeps the text,
    ''' locked elements are released, intIdDest becomes -1, and focus moves to the company name
    ''' field.
    ''' </summary>
    Private Sub cbosCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            blnAjouterDestASocieteSelectionnee = False

            If CStr(Me.cbosCodeDest.Text) = "" Or CStr(Me.cbosCodeDest.Text) = "Nouveau....." Then
                ViderChamps(True)
                SauvegarderDonnees(False)
            Else
                ViderChamps(False)
                'Libérer de la base de données UNIQUEMENT les éléments verrouillés
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                ' intIdDest = -1 switches the form to add mode for help and saving, because the
                ' typed code matches no existing destinataire.
                intIdDest = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the destinataire combo. No selection, or the last of at least two items, clears
    ''' the account fields. Any other item loads the account at that index.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            If Me.cbosCompte.Items.Count >= 2 And Me.cbosCompte.SelectedIndex = Me.cbosCompte.Items.Count - 1 _
            Or Me.cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else
                RemplirChampsCompte(Me.cbosCompte.SelectedIndex, True)
                SauvegarderDonnees(True)
            End If
            If Me.cbosCompte.Focused Then
                Me.cbosCompte.SelectionStart = Me.cbosCompte.Text.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only after typing in the account combo. Blank text does nothing unless blnMajRIB is
    ''' set, and "Nouveau....." always clears the account fields fully. Any other text clears them
    ''' partly, but only when blnMajRIB is set.
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            If CStr(Me.cbosCompte.Text) = "" Or CStr(Me.cbosCompte.Text) = "Nouveau....." Then
                If CStr(Me.cbosCompte.Text) = "" AndAlso blnMajRIB = False Then
                    Exit Sub
                Else
                    ViderChampsCompte(True)
                    SauvegarderDonnees(True)
                End If
            ElseIf blnMajRIB Then
                ViderChampsCompte(False)
                SauvegarderDonnees(True)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Prints the destinataire form. The company's emitter number is looked up across its
    ''' domiciliations for application code 'GTAW'. If several rows come back,
    ''' FormChoixCompteSociete lets the user choose one and returns it in its Tag. Cancelling that
    ''' choice aborts the print.
    ''' </summary>
    Private Sub btnFormulaireDest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFormulaire.Click

        Dim strRS As String
        Dim strRib As String
        Dim strCopie As String = ""
        Dim strSQL As String
        Dim DatatableDOM_EMETTEUR As DataTable
        Dim tabParametres() As String
        Dim strAgence As String

        strSQL = "SELECT NO_EMETTEUR.DOS_EMETTEUR " & _
                 " from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                 " WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & _
                 " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
                 " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE" & _
                 " AND NO_EMETTEUR.APPL_CODE = 'GTAW';"
        DatatableDOM_EMETTEUR = Nothing
        DatatableDOM_EMETTEUR = RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If DatatableDOM_EMETTEUR Is Nothing Then
            Exit Sub
        End If
        If DatatableDOM_EMETTEUR.Rows.Count > 1 Then
            Using Frm As New FormChoixCompteSociete
            Dim result As DialogResult = Frm.ShowDialog
            If result <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            strCopie = Frm.Tag
            End Using
        Else
            strCopie = DatatableDOM_EMETTEUR.Rows(0)("DOS_EMETTEUR")

        End If

        'Remplir les variables rs, rib Agence
        If Me.txtAdresse2.Text <> "" Then
            ' The address block is built from lines separated by carriage returns. The second
            ' address line is included only when it is not empty.
            strRS = Me.txtRaisonSociale.Text & vbCr & Me.txtAdresse1.Text & vbCr & Me.txtAdresse2.Text & vbCr & Me.txtnumCodePostal.Text & " " & Me.txtVille.Text
        Else
            strRS = Me.txtRaisonSociale.Text & vbCr & Me.txtAdresse1.Text & vbCr & Me.txtnumCodePostal.Text & " " & Me.txtVille.Text
        End If
        strRib = Me.txtnumRib1.Text & " " & Me.txtnumRib2.Text & " " & Me.txtRib3.Text & " " & Me.txtnumRib4.Text
        strAgence = Me.cbosCompte.Text
        If strAgence Is Nothing Then
            strAgence = ""
        End If
        ' The preview receives four strings in this order: name and address, RIB, emitter number,
        ' agency.
        tabParametres = New String() {strRS, strRib, strCopie, strAgence}
        ImpressionApercu(False, "FormulaireDest", tabParametres, Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' The group settings are validated first, so RemplirEcheancierDest is never reached with input
    ''' that TestSaisieGroupes rejects.
    ''' </summary>
    Private Sub btnEcheancier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEcheancier.Click

        Dim intResultTestSaisieChamps As Integer = TestSaisieGroupes()
        If intResultTestSaisieChamps <> 0 Then
            AlerteAfficherMessage(intResultTestSaisieChamps, "", "", "")
            Exit Sub
        End If


        Dim dataTableEcheancier As DataTable
        dataTableEcheancier = RemplirEcheancierDest()

        ImpressionApercu(False, "EcheancierDest", dataTableEcheancier, Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Toggles the other-groups area between its reduced and detailed layouts, based on whether the
    ''' panel is currently visible.
    ''' </summary>
    Private Sub btnMontrerDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMontrerDetail.Click

        If Me.pnlAutresGroupes.Visible Then
            Afficher(AUTRES_GROUPES_REDUIT)
        Else
            Afficher(AUTRES_GROUPES_DETAILLE)
        End If
    End Sub
    Private Sub btnNouveauDest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauDest.Click

        ' Events are muted so that clearing the code combo does not run
        ' cbosCode_SelectedIndexChanged and its locking logic.
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(False)
        blnActiverEventCboSelectChanged = True
        Me.cbosCodeDest.Focus()

    End Sub
    ''' <summary>
    ''' Clears the account fields with selection events muted, then stores the data with False,
    ''' unlike btnNouveauCompte_Click, which passes True.
    ''' </summary>
    Private Sub btnChangerCompte_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True)
        blnActiverEventCboSelectChanged = True
        SauvegarderDonnees(False)

    End Sub

    ''' <summary>
    ''' Same muting pattern as btnNouveauDest_Click, applied to the account combo. The events are
    ''' re-enabled only after focus has moved.
    ''' </summary>
    Private Sub btnNouveauCompte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauCompte.Click

        blnActiverEventCboSelectChanged = False
        ViderChampsCompte(True)
        SauvegarderDonnees(True)
        Me.cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Only sets the flag. The actual save and form reset happen in FormDestinataireGroupe_Closing.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub


    ''' <summary>
    ''' Count mode enables the count field with a starting value of "0". Leaving count mode disables
    ''' and empties it.
    ''' </summary>
    Private Sub radDureeNbTotalPrel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeNbTotalPrel.CheckedChanged

        If radDureeNbTotalPrel.Checked = True Then
            Me.txtnumNbPrel.Enabled = True
            Me.txtnumNbPrel.Text = "0"
        Else
            Me.txtnumNbPrel.Enabled = False
            Me.txtnumNbPrel.Text = ""
        End If
    End Sub

    Private Sub radDureeDernierPrel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeDernierPrel.CheckedChanged

        If radDureeDernierPrel.Checked = True Then
            txtCache.Visible = False
            Me.dtpDernierPrel.Visible = True
        Else
            Me.txtCache.Visible = True
            Me.dtpDernierPrel.Visible = False
        End If
        ' The end date goes back to today on every change, whether checked or unchecked. Any
        ' loader has to set the real date after checking the radio.
        Me.dtpDernierPrel.DateTime = Today
    End Sub

    ''' <summary>
    ''' Acts only when this radio becomes checked, and hides the date picker behind txtCache just as
    ''' the end-date handler does.
    ''' </summary>
    Private Sub radDureePermanent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureePrelPermanents.CheckedChanged

        If Me.radDureePrelPermanents.Checked = True Then
            Me.txtnumNbPrel.Enabled = False
            Me.txtCache.Visible = True
            Me.dtpDernierPrel.Visible = False
            Me.txtnumNbPrel.Text = ""
            Me.dtpDernierPrel.DateTime = Today
        End If

    End Sub
    ''' <summary>
    ''' Leaving any of these seven controls runs MajCaractPrelAutoDansDataTable, so each edit to the
    ''' PA settings is handled as soon as focus moves on.
    ''' </summary>
    Private Sub ElementsgbxCaractPrelAuto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureePrelPermanents.Leave, _
                                                                                                             radDureeDernierPrel.Leave, _
                                                                                                             radDureeNbTotalPrel.Leave, _
                                                                                                             txtnumPeriodicite.Leave, _
                                                                                                             dtpPremierPrel.Leave, _
                                                                                                             dtpDernierPrel.Leave, _
                                                                                                             txtnumNbPrel.Leave

        MajCaractPrelAutoDansDataTable()

    End Sub

    ''' <summary>
    ''' KeyDown is wired on RIB parts 2 to 4 and KeyUp on parts 1 to 3. The first part therefore has
    ''' no previous-field handler and the last part has no next-field handler.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib2.KeyDown, _
                                                                                                          txtRib3.KeyDown, _
                                                                                                          txtnumRib4.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib1.KeyUp, _
                                                                                                        txtnumRib2.KeyUp, _
                                                                                                        txtRib3.KeyUp

        GeneralRIBSelectionChampSuivant(sender, e)

    End Sub

#End Region


End Class
