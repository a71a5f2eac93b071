' Connects the search panel's controls to the search and list-refresh routines, for the SMR
' screens (group reset, outstanding items, flow tracking, complementary info) and the B2B
' direct-debit (EuroPrel_B2B) screens. Most handlers do nothing unless the shared flag
' blnActiverEvenementsRecherche is True. Code that fills or resets controls can therefore clear
' the flag to stop chains of events. Committed selections, clicks and checkbox changes rerun
' RechercheTraitementRecherche, while DropDown and ParentChanged refill their combo through the
' matching MAJ routine. The flow-tracking section instead builds a filter string from its
' checkboxes, period options and combos and applies it to gvFrame2SMR_SuiviFlux, then refreshes
' the detail pane, toolbar and status bar.
Imports System.Text
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.Donnees
Imports SuiteEntreprise.DataGrid1
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B

Partial Module Recherche

#Region "SMR"

#Region "Groupe Motif"

#Region " Reinitialiser "
    ''' <summary>
    ''' Drops the saved amounts for the current company and group, blanks the reset text box, then
    ''' reruns the search. All of this is skipped while the search-event flag is off.
    ''' </summary>
    Private Sub SMR_Groupes_btnReinitialiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMR_Groupes_btnReinitialiser.Click

        Dim key As String
        If blnActiverEvenementsRecherche Then

            ' The saved-amount backup is keyed by module, selected company and group text. For
            ' example, company 3 and group G1 give "SMR3|G1". Removing it drops the saved amounts
            ' for that group only.
            key = "SMR" & gintSocieteSelectionne & "|" & cboselectionSMRDREGroupesSelectionnezUnGroupe.Text
            ' A dictionary that was never created and a key that is absent are both left alone, so
            ' the reset works even when nothing was saved for this group.
            If DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(key) Then
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.Remove(key)
            End If

            SMR_Groupes_txtReinitialiser.Text = " "
            ' Unlike the other handlers in this module, which pass (False, False, True), this call
            ' passes True as its second argument.
            RechercheTraitementRecherche(False, True, True)

        End If
    End Sub

#End Region

#End Region

#Region "Encours"

#Region "Encours > Groupe Réseaux"

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice, not when code sets the
    ''' selection, so refilling the combo programmatically does not start a search.
    ''' </summary>
    Private Sub cboselectionSMREncoursGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Refills the list with False as the first argument. The DropDown handler below also handles
    ''' ParentChanged, so a parent change runs both refills: this one with (False, False) and that
    ''' one with (True, False).
    ''' </summary>
    Private Sub cboselectionSMREncoursGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMREncoursGroupe(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Opening the list refills it with True as the first argument, so the choices are rebuilt each
    ''' time the user opens the combo.
    ''' </summary>
    Private Sub cboselectionSMREncoursGroupe_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursGroupe.DropDown, cboselectionSMREncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMREncoursGroupe(True, False)
        End If
    End Sub

#End Region

#Region "Encours > Groupe Destinataires"

    ''' <summary>
    ''' Same pattern as the network-group combo: only a user-committed choice of destination code
    ''' reruns the search.
    ''' </summary>
    Private Sub cboselectionSMREncoursCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursCodeDest.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionSMREncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursCodeDest.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMREncoursCodeDest(False, False)
        End If
    End Sub

    Private Sub cboselectionSMREncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMREncoursCodeDest.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMREncoursCodeDest(True, False)
        End If
    End Sub

#End Region

#Region "Encours > Demandes à afficher"

    ''' <summary>
    ''' One handler serves the three outstanding-request checkboxes. It listens to MouseUp rather
    ''' than CheckedChanged, so only mouse clicks rerun the search; checkbox states set by code do
    ''' not.
    ''' </summary>
    Private Sub ceselectionSMREncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionSMREncoursRemisEtExecutes.MouseUp, ceselectionSMREncoursRemisEtNonExecutes.MouseUp, ceselectionSMREncoursEnAttente.MouseUp
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


#End Region

#End Region

#Region "Suivi des Flux"

#Region "Suivi des Flux > Groupes de Destinataires"
    ''' <summary>
    ''' Builds the grid filter for the flow-tracking view from its controls and applies it. State
    ''' conditions are OR-ed inside one pair of parentheses, and the period, destination and group
    ''' conditions are AND-ed after them. If the grid accepts the new filter, the method picks the
    ''' focused request number, refreshes the detail pane and toolbar, and optionally writes the row
    ''' count to the status bar.
    ''' </summary>
    Public Sub UpdateFiltreSMRSuiviFlux(Optional ByVal blnRefreshStatusBarPP As Boolean = True)

        ' The grid view may not exist yet (for example before the screen is built), and then there
        ' is nothing to filter.
        If gvFrame2SMR_SuiviFlux Is Nothing Then
            Exit Sub
        End If

        Dim blnErreur As Boolean
        Dim strFiltre As String = String.Empty
        ' Saved so it can be put back if the grid rejects the new filter string.
        Dim oldfilter = gvFrame2SMR_SuiviFlux.ActiveFilterString

        Dim listEtats As List(Of String) = New List(Of String)
        Dim listDatesFiltre As List(Of String) = New List(Of String)

        If SMR_SuiviFlux_DemandesAcceptees.Checked Then
            ' Several entries are themselves OR expressions. They stay correct because the whole
            ' state list is later wrapped in one pair of parentheses before any AND is added.
            listEtats.Add("ETAT_DRE_TXT = 'Acceptée' OR ETAT_DRE_TXT LIKE '%anticipé%'")
        End If
        If SMR_SuiviFlux_DemandesAccepteesPartiellement.Checked Then
            listEtats.Add("ETAT_DRE_TXT LIKE '%partiellement%'")
        End If
        If SMR_SuiviFlux_DemandesNonRepondues.Checked Then
            listEtats.Add("ETAT_DRE_TXT = 'En Attente'")
        End If

        If SMR_SuiviFlux_DemandesExpirees.Checked Then
            listEtats.Add("ETAT_DRE_TXT LIKE '%Expirée%' OR ETAT_DRE_TXT LIKE '%Expiration possible%'")
        End If
        If SMR_SuiviFlux_DemandesRefusees.Checked Then
            listEtats.Add("ETAT_DRE_TXT LIKE '%Refusée%'")
        End If
        If SMR_SuiviFlux_ErreursTechniques.Checked Then
            listEtats.Add("ETAT_DRE_TXT = 'Erreur technique'")
        End If

        If SMR_SuiviFlux_DemandesClotureesEtPayees.Checked Then
            listEtats.Add("ETAT_DRE_TXT LIKE '%Payée%'")
        End If

        ' The period options are tested in this order, and only the first one that is checked is
        ' used. "All requests" adds no date condition.
        If SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.Checked Then
            ' Tous
        ElseIf SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked Then

            Dim dtDe As Date = Nothing
            Try
                dtDe = CDate(SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Text)
            Catch ex As Exception
                dtDe = Now
            End Try

            ' Matches the month combo's text as a substring of DRE_EXECUTION, so the text must
            ' appear in the same format as the column's values for any row to match.
            listDatesFiltre.Add("DRE_EXECUTION LIKE '%" & SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Text & "%'")

        ElseIf SMR_SuiviFlux_ProfondeurDanalyse_Du.Checked Then
            ' Option Du
            If SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Checked AndAlso SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Checked Then
                listDatesFiltre.Add("DRE_EXECUTION >= " & FormaterDate(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue) _
                                & " AND DRE_EXECUTION <= " & FormaterDate(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue))
            ElseIf SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Checked Then
                listDatesFiltre.Add("DRE_EXECUTION >= " & FormaterDate(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue))
            ElseIf SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Checked Then
                listDatesFiltre.Add("DRE_EXECUTION <= " & FormaterDate(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue))
            End If

        End If

        ' The destination and group conditions go into the same AND list as the dates, and are
        ' left out when the combo reads TOUS after normalisation by TransformeCStr.
        If TransformeCStr(SMR_SuiviFlux_PourLeDestinataire.Text, , True) <> "TOUS" Then
            listDatesFiltre.Add("DEST_CODE = '" & CleanSqlArgument(SMR_SuiviFlux_PourLeDestinataire.Text) & "'")
        End If

        If TransformeCStr(SMR_SuiviFlux_PourLeGroupe.Text, , True) <> "TOUS" Then
            listDatesFiltre.Add("DRE_REPERE = '" & CleanSqlArgument(SMR_SuiviFlux_PourLeGroupe.Text) & "'")
        End If


        ' Everything in listDatesFiltre is used only when at least one state checkbox is ticked.
        ' With no state selected, the period, destination and group choices are ignored.
        If listEtats.Count > 0 Then
            Dim sb As StringBuilder = New StringBuilder()
            sb.Append("(")
            For Each statFil As String In listEtats
                sb.Append(statFil).Append(" OR ")
            Next
            ' Strips the trailing " OR " (four characters) left by the loop, before the closing
            ' parenthesis is added.
            sb.Remove(sb.Length - 4, 4)
            sb.Append(")")
            strFiltre = sb.ToString()

            If (listDatesFiltre.Count > 0) Then
                Dim sb2 As StringBuilder = New StringBuilder()
                For Each datFil As String In listDatesFiltre
                    sb2.Append(datFil).Append(" AND ")
                Next
                ' Strips the last "AND " left by the loop; the space before it stays in the
                ' string.
                sb2.Remove(sb2.Length - 4, 4)
                ' strFiltre already holds the state clause here, so the " AND ( " branch is taken.
                ' For example, Refusées plus group G1 gives "(ETAT_DRE_TXT LIKE '%Refusée%') AND (
                ' DRE_REPERE = 'G1' )" with the spacing as built.
                strFiltre = strFiltre & If(IsEmpty(strFiltre), "(", " AND ( ") & sb2.ToString() & ")"
            End If
        End If


        ' An empty ActiveFilterString would show every row, so an empty selection falls back to
        ' this fixed condition on ETAT_DRE instead.
        If strFiltre = String.Empty Then strFiltre = "ETAT_DRE = 99"

        blnErreur = False
        ' blnErreur becomes True only after the grid accepts the new string. If the assignment
        ' throws, the previous filter is restored and all the refresh steps below are skipped.
        Try
            gvFrame2SMR_SuiviFlux.ActiveFilterString = strFiltre
            blnErreur = True
        Catch ex As Exception
            gvFrame2SMR_SuiviFlux.ActiveFilterString = oldfilter
        End Try

        If blnErreur Then
            ' An empty result clears the selected element to -1, so the detail pane below has no
            ' request to show.
            If gvFrame2SMR_SuiviFlux.RowCount = 0 Then
                ' Vide
                gintIdElementSelectionne = -1
            Else
                ' After a filter change the grid can have rows with no focused row. Focusing row 0
                ' makes sure DRE_NUM is read from a real row.
                If gvFrame2SMR_SuiviFlux.FocusedRowHandle < 0 Then
                    gvFrame2SMR_SuiviFlux.FocusedRowHandle = 0  ' car row = -1 ICI
                    gintIdElementSelectionne = CInt(gvFrame2SMR_SuiviFlux.GetFocusedRowCellValue("DRE_NUM"))
                Else
                    gintIdElementSelectionne = CInt(gvFrame2SMR_SuiviFlux.GetFocusedRowCellValue("DRE_NUM"))
                End If
            End If

            ' Runs on every accepted filter, including one that leaves no rows, so the detail pane
            ' always follows gintIdElementSelectionne.
            DetailMAJDetail()

            If gvFrame2SMR_SuiviFlux.RowCount > 0 Then
                DataGridGestionBoutonsToolbar()
            End If

            If blnRefreshStatusBarPP Then
                If gvFrame2SMR_SuiviFlux.RowCount = 0 Then
                    StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Else
                    ' For example, 12 visible rows give "12 demande(s) disponible(s)", with each
                    ' word passed through Traduire.
                    Dim varNumeroDemandes As Integer = gvFrame2SMR_SuiviFlux.RowCount
                    StatusBarChangerTexte(varNumeroDemandes & " " & Traduire("demande(s)") & " " & Traduire("disponible(s)"), Brushes.Black, Nothing, False, False)
                End If
            End If
        End If

    End Sub

    Private Sub cboselectionSMRSuiviFluxGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionSMRSuiviFluxGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRSuiviFluxGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionSMRSuiviFluxGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeGroupe.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRSuiviFluxGroupe(True, False)
        End If
    End Sub

#End Region

#Region "Suivi des Flux > Groupe Destinataires"


    Private Sub cboselectionSMRSuiviFluxCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeDestinataire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionSMRSuiviFluxCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeDestinataire.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRSuiviFluxCodeDest(False, False)
        End If
    End Sub

    Private Sub cboselectionSMRSuiviFluxCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_PourLeDestinataire.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRSuiviFluxCodeDest(True, False)
        End If
    End Sub

#End Region

#Region "Suivi des Flux > Demandes à afficher"

    ''' <summary>
    ''' Keeps the group checkboxes and their sub-states in step, enables the matching period
    ''' controls, and then rebuilds the filter directly instead of running the full search.
    ''' </summary>
    Private Sub ceselectionSMRSuiviFluxEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SMR_SuiviFlux_DemandesRefusees.MouseUp, SMR_SuiviFlux_DemandesAcceptees.MouseUp, SMR_SuiviFlux_DemandesNonRepondues.MouseUp, SMR_SuiviFlux_DemandesExpirees.MouseUp, SMR_SuiviFlux_DemandesEnErreur.MouseUp, SMR_SuiviFlux_DemandesEnCours.MouseUp, SMR_SuiviFlux_DemandesClotureesEtPayees.MouseUp, SMR_SuiviFlux_Historique_Des_Demandes.MouseUp, SMR_SuiviFlux_ErreursTechniques.MouseUp,
    SMR_SuiviFlux_DemandesAccepteesPartiellement.MouseUp, SMR_SuiviFlux_ProfondeurDanalyse_ToutesLesDemandes.MouseUp, SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.MouseUp, SMR_SuiviFlux_ProfondeurDanalyse_Du.MouseUp, SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.MouseUp, SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.MouseUp

        ' Cleared while checkboxes are set from code, so that handlers gated by the flag, such as
        ' the date-combo EditValueChanged handlers, stay quiet during the sync.
        blnActiverEvenementsRecherche = False
        If TypeOf (sender) Is CheckEdit Then
            Dim cChk As CheckEdit = CType(sender, CheckEdit)


            ' A click on a group checkbox copies its state to every checkbox it covers. "En cours"
            ' covers accepted, partially accepted and unanswered requests; "En erreur" covers
            ' expired, refused and technical errors.
            If cChk.Name = SMR_SuiviFlux_DemandesEnCours.Name Then
                SMR_SuiviFlux_DemandesAcceptees.Checked = SMR_SuiviFlux_DemandesEnCours.Checked
                SMR_SuiviFlux_DemandesAccepteesPartiellement.Checked = SMR_SuiviFlux_DemandesEnCours.Checked
                SMR_SuiviFlux_DemandesNonRepondues.Checked = SMR_SuiviFlux_DemandesEnCours.Checked

            ElseIf cChk.Name = SMR_SuiviFlux_DemandesEnErreur.Name Then
                SMR_SuiviFlux_DemandesExpirees.Checked = SMR_SuiviFlux_DemandesEnErreur.Checked
                SMR_SuiviFlux_DemandesRefusees.Checked = SMR_SuiviFlux_DemandesEnErreur.Checked
                SMR_SuiviFlux_ErreursTechniques.Checked = SMR_SuiviFlux_DemandesEnErreur.Checked

            ElseIf cChk.Name = SMR_SuiviFlux_Historique_Des_Demandes.Name Then
                SMR_SuiviFlux_DemandesClotureesEtPayees.Checked = SMR_SuiviFlux_Historique_Des_Demandes.Checked
            ElseIf cChk.Name = SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Name Then
                ' "For the month" enables the month combo and disables all four range controls,
                ' and unticking it does the opposite.
                SMR_SuiviFlux_ProfondeurDanalyse_cboPourLeMois.Enabled = SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked

                SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Enabled = Not SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked
                SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Enabled = Not SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked
                SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Enabled = Not SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked
                SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Enabled = Not SMR_SuiviFlux_ProfondeurDanalyse_PourLeMois.Checked

            ElseIf cChk.Name = SMR_SuiviFlux_ProfondeurDanalyse_Du.Name Then
                SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Enabled = SMR_SuiviFlux_ProfondeurDanalyse_Du.Enabled
                SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Enabled = SMR_SuiviFlux_ProfondeurDanalyse_Du.Enabled

                SMR_SuiviFlux_ProfondeurDanalyse_DuChkFrom.Enabled = SMR_SuiviFlux_ProfondeurDanalyse_Du.Enabled
                SMR_SuiviFlux_ProfondeurDanalyse_DuChkTo.Enabled = SMR_SuiviFlux_ProfondeurDanalyse_Du.Enabled
            ElseIf cChk.Name = SMR_SuiviFlux_DemandesClotureesEtPayees.Name Then
                ' Clicking "closed and paid" sets the history checkbox to match, the reverse of
                ' the history branch above.
                SMR_SuiviFlux_Historique_Des_Demandes.Checked = SMR_SuiviFlux_DemandesClotureesEtPayees.Checked
            End If

        End If

        ' Force l'equalite :
        If (SMR_SuiviFlux_DemandesAcceptees.Checked = SMR_SuiviFlux_DemandesAccepteesPartiellement.Checked) AndAlso (SMR_SuiviFlux_DemandesAcceptees.Checked = SMR_SuiviFlux_DemandesNonRepondues.Checked) Then
            SMR_SuiviFlux_DemandesEnCours.Checked = SMR_SuiviFlux_DemandesAcceptees.Checked
        End If

        If (SMR_SuiviFlux_DemandesExpirees.Checked = SMR_SuiviFlux_DemandesRefusees.Checked) AndAlso (SMR_SuiviFlux_DemandesExpirees.Checked = SMR_SuiviFlux_ErreursTechniques.Checked) Then
            SMR_SuiviFlux_DemandesEnErreur.Checked = SMR_SuiviFlux_DemandesExpirees.Checked
        End If

        ' Applied after every click, whichever control was clicked, so "closed and paid" always
        ' ends equal to the history checkbox.
        SMR_SuiviFlux_DemandesClotureesEtPayees.Checked = SMR_SuiviFlux_Historique_Des_Demandes.Checked


        ' The flag is set back to True whatever its value was on entry, so the test that follows
        ' always passes and each click rebuilds the filter.
        blnActiverEvenementsRecherche = True
        If blnActiverEvenementsRecherche Then
            UpdateFiltreSMRSuiviFlux()
        End If


    End Sub

    ''' <summary>
    ''' When the start date moves past the end date, the end date is pushed forward. Here dtDuTo
    ''' holds the From value and dtDuFrom holds the To value. For example, From 15/03 with To 10/03
    ''' sets To to 15/03.
    ''' </summary>
    Private Sub SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValueChanged
        If blnActiverEvenementsRecherche Then
            Dim dtDuTo As DateTime = TransformeCDateTime(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Text)
            Dim dtDuFrom As DateTime = TransformeCDateTime(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue)
            ' Setting To raises its own EditValueChanged while the flag is still on. That handler
            ' finds the dates equal, changes nothing, and rebuilds the filter once more.
            If dtDuTo > dtDuFrom Then SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValue = dtDuTo
            UpdateFiltreSMRSuiviFlux()
        End If
    End Sub

    ''' <summary>
    ''' The mirror rule: an end date earlier than the start date pulls the start date back to it, so
    ''' the two bounds never cross.
    ''' </summary>
    Private Sub SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.EditValueChanged
        If blnActiverEvenementsRecherche Then
            Dim dtDuFrom As DateTime = TransformeCDateTime(SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue)
            Dim dtDuTo As DateTime = TransformeCDateTime(SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Text)
            If dtDuTo < dtDuFrom Then SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.EditValue = dtDuTo
            UpdateFiltreSMRSuiviFlux()
        End If
    End Sub

#End Region

#End Region

#End Region

#Region "Info Compl"

#Region "Info Compl > Types d'informations"
    ''' <summary>
    ''' The type-of-information combo is refilled before the search runs, then the search is rerun.
    ''' </summary>
    Private Sub cboselectionSMRInfoComplTypeInformations_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMRInfoComplTypeInformations.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRInfoComplTypeInformations(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionSMRInfoComplTypeInformations_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMRInfoComplTypeInformations.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRInfoComplTypeInformations(False, False)
        End If
    End Sub

    Private Sub cboselectionSMRInfoComplTypeInformations_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionSMRInfoComplTypeInformations.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionSMRInfoComplTypeInformations(True, False)
        End If
    End Sub
#End Region

#Region "Info Compl > Filtre Fichiers Intégrés"
    Private Sub ceselectionSMRInfoComplFiltreFichiersIntegres_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionSMRInfoComplFiltreFichiersIntegres.CheckedChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#End Region

#Region "Euro Prelevements"

    Private Sub cboselectionEuroPrel_B2BEnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BEnAttenteDateExecution_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEnAttenteDateExecution.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BEnAttenteDateExecution(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BEnAttenteDateExecution_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEnAttenteDateExecution.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BEnAttenteDateExecution(True, False)
        End If
    End Sub

    Private Sub lueselectionEuroPrel_B2BEnAttenteICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueselectionEuroPrel_B2BEnAttenteICS.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#Region "Euro B2B > Destinataires"

    ''' <summary>
    ''' This handler is not gated by the search-event flag, so the report request always runs for
    ''' the current company, with Nothing as its second argument.
    ''' </summary>
    Private Sub sbselectionEuroPrel_B2B_Destinataires_RapportRating_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionEuroPrel_B2B_Destinataires_RapportRating.Click
        GestionDemandeRapportXML(gintSocieteSelectionne, Nothing)
    End Sub

    Private Sub sbsearchEuroPrel_B2BDestinatairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbsearchEuroPrel_B2BDestinatairesBoutonActiver.Click
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Only switches the group combo on or off. The EnabledChanged handler further down then
    ''' refills or clears the combo and may rerun the search.
    ''' </summary>
    Private Sub cesearchEuroPrel_B2BDestinatairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchEuroPrel_B2BDestinatairesPourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche Then
            If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked Then
                cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = True
            Else
                cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False
            End If
        End If

    End Sub

    Private Sub cbosearchEuroPrel_B2BDestinatairesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchEuroPrel_B2BDestinatairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            ' Closes the list first, then runs the search with the committed group.
            cbosearchEuroPrel_B2BDestinatairesGroupe.DroppedDown = False
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchEuroPrel_B2BDestinatairesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchEuroPrel_B2BDestinatairesGroupe.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcbosearchEuroPrel_B2BDestinatairesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Lines the combo's Enabled state up with the "for the group" checkbox whenever the combo is
    ''' re-parented.
    ''' </summary>
    Private Sub cbosearchEuroPrel_B2BDestinatairesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchEuroPrel_B2BDestinatairesGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked = False Then
                cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False
            Else
                cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enabling the combo refills its list; disabling it empties the text so that no group stays
    ''' selected. The search reruns only while the destinations node is the one selected.
    ''' </summary>
    Private Sub cbosearchEuroPrel_B2BDestinatairesGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchEuroPrel_B2BDestinatairesGroupe.EnabledChanged
        If blnActiverEvenementsRecherche Then
            If cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled Then
                MAJcbosearchEuroPrel_B2BDestinatairesGroupe(True, False)
            Else
                cbosearchEuroPrel_B2BDestinatairesGroupe.Text = ""
            End If

            If gstrNoeudSelectionne = SDD_B2B_DESTINATAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub cesearchEuroPrel_B2BDestinatairesAfficherUniquement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchEuroPrel_B2BDestinatairesAfficherUniquement.CheckedChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Euro B2B > Groupes de Destinataires"

    Private Sub sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionEuroPrel_B2BGroupesDeDestBoutonActiver.Click
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.CheckedChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGroupesDeDestPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGroupesDeDestGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            cboselectionEuroPrel_B2BGroupesDeDestGroupe.DroppedDown = False
            ' Closes the list and repaints the container three levels up before the search. The
            ' combo must therefore sit at least three containers deep, or Parent returns Nothing
            ' and this line throws.
            cboselectionEuroPrel_B2BGroupesDeDestGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both ParentChanged and DropDown, always with (True, False, Nothing), so
    ''' both events refill the list the same way.
    ''' </summary>
    Private Sub cboselectionEuroPrel_B2BGroupesDeDestPourLeGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGroupesDeDestGroupe.ParentChanged, cboselectionEuroPrel_B2BGroupesDeDestGroupe.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BGroupesDeDestPourLeGroupe(True, False, Nothing)
        End If
    End Sub

#End Region

#Region "Euro B2B > Generation Automatique"

    Private Sub cboselectionEuroPrel_B2BGenerationAutoMois_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoMois.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGenerationAutoMois_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoMois.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BGenerationAutoMois(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGenerationAutoMois_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoMois.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BGenerationAutoMois(True, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGenerationAutoGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGenerationAutoGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BGenerationAutoGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BGenerationAutoGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BGenerationAutoGroupe.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2BGenerationAutoGroupe(True, False)
        End If
    End Sub

    Private Sub lueselectionEuroPrel_B2BGenerationAutoICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueselectionEuroPrel_B2BGenerationAutoICS.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Euro B2B > Groupes"

    Private Sub sbselectionEuroPrel_B2BEuroPrel_B2BGroupesBouttonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionEuroPrel_B2B_EuroPrel_B2B_GroupesBouttonAppliquer.Click
        If blnActiverEvenementsRecherche Then
            ' Sends the typed reason and reference to SDDChangerMotifReferenceGroupes. Unlike the
            ' other buttons in this module, it does not rerun the search.
            SDDChangerMotifReferenceGroupes(teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Text, teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Text)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe(True, False)
        End If
    End Sub

#End Region

#End Region

End Module
