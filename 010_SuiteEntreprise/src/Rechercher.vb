' Connects the search-panel controls of five panels to the module's search routines: B2B direct
' debit groups and mandates, statement extracts, statement entries, complementary information and
' the cash-flow table. Most handlers do nothing unless blnActiverEvenementsRecherche is set, so
' setting it to False lets code fill the controls without starting searches. Selection changes
' write to shared module state (gintSocieteSelectionne, intCompteSelectionReleve, strBanqueReleve,
' strSelectionTabTreso). They then refresh the dependent combos through the MAJ… routines before
' RechercheTraitementRecherche reruns the search, so the search reads the new parent value and the
' rebuilt child lists. Changes that only narrow the current result go to
' Releves.UpdateFiltreReleveEcriture or DebitDirect.UpdateFiltreSDD_B2BGestionDesMandats instead
' of a full search, and some display choices are saved to bpeuro.ini.
Option Explicit On


Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports TurboDLL.ControlesEtAffichages
Imports TurboDLL.DateEtHeure
Imports TurboDLL.GestionDesFichiersIni

Imports TurboDLL.ListesEtTableaux
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL

Partial Module Recherche

#Region "PANELGROUPE B2B GESTION DES MANDATS"

    ''' <summary>
    ''' Committing a direct debit group clears the reference and reason filters, reruns the search,
    ''' then records the group on DataGrid1. The cache key is "B2B", then the company number, "|",
    ''' group text and ICS value: company 3, group "G1" and ICS "X" give "B2B3|G1X".
    ''' </summary>
    Private Sub cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.SelectionChangeCommitted
        ' Ignored while code is filling the panel, so loading a group list does not start one
        ' search per item.
        If blnActiverEvenementsRecherche Then
            ' The reference and reason filters belong to the previous group, so they are emptied
            ' before the search; otherwise the new group would be filtered by stale text.
            teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Text = ""
            teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Text = ""
            RechercheTraitementRecherche(False, False, True)
            ' Records the group after the search. The cache check below reads this field, so an
            ' empty group text always shows the blank notice, even when a key happens to match.
            DataGrid1.gstrDataGridLastIntituleGroupe_B2B = cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text

            ' Built the same way in all three B2B group handlers; if one of them changes the
            ' format, the keys stop matching and the cache notice or the reset stops finding
            ' entries.
            Dim gstrDataGridLastIntituleCompte As String = "B2B" + CStr(gintSocieteSelectionne) + "|" + cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text + lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString


            ' The notice appears only when a group is recorded, the backup dictionary exists and
            ' it holds an entry for this exact company, group and ICS. Any other case writes a
            ' single space, which hides the previous notice.
            If TurboDLL.General.IsEmpty(DataGrid1.gstrDataGridLastIntituleGroupe_B2B, True) = False AndAlso
               DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
               DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(gstrDataGridLastIntituleCompte) = True Then

                SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur """ + "Réinitialiser" + """ pour revenir aux données par défaut"

            Else
                SDD_B2B_Groupes_txtReinitialiser.Text = " "
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs when the ICS lookup changes. Unlike the group handler, it keeps the reference and
    ''' reason filters and does not update gstrDataGridLastIntituleGroupe_B2B, so the cache check
    ''' uses the group recorded at the last group commit.
    ''' </summary>
    Private Sub lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)

            ' EditValue.ToString runs on every change, so an ICS lookup whose value is Nothing
            ' raises an exception here instead of producing a key.
            Dim gstrDataGridLastIntituleCompte As String = "B2B" + CStr(gintSocieteSelectionne) + "|" + cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text + lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString


            If TurboDLL.General.IsEmpty(DataGrid1.gstrDataGridLastIntituleGroupe_B2B, True) = False AndAlso
               DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
               DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(gstrDataGridLastIntituleCompte) = True Then

                SDD_B2B_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur """ + "Réinitialiser" + """ pour revenir aux données par défaut"

            Else
                SDD_B2B_Groupes_txtReinitialiser.Text = " "
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops the cached amounts for the current company, group and ICS, then searches again so the
    ''' grid goes back to the default data.
    ''' </summary>
    Private Sub SDD_B2B_Groupes_btnReinitialiser_Click(sender As Object, e As EventArgs) Handles SDD_B2B_Groupes_btnReinitialiser.Click
        If blnActiverEvenementsRecherche Then
            ' Same key format as the two handlers above, so the entry removed here is the one
            ' their notice refers to.
            Dim gstrDataGridLastIntituleCompte_B2B As String = "B2B" + CStr(gintSocieteSelectionne) + "|" + cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text + lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString

            ' Remove runs only when the key is present; with no dictionary or no entry, the
            ' handler only clears the notice and searches.
            If DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
                   DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(gstrDataGridLastIntituleCompte_B2B) = True Then

                DataGrid1.DataGridDictionaryDatatablesMontantBackup.Remove(gstrDataGridLastIntituleCompte_B2B)

            End If

            SDD_B2B_Groupes_txtReinitialiser.Text = " "
            ' The second argument is True here and False in every other call in this module; it is
            ' the only difference between this search and the ones that a selection starts.
            RechercheTraitementRecherche(False, True, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrel_B2BEncoursGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub
    ''' <summary>
    ''' ParentChanged refreshes the list with first argument False, while the DropDown handler below
    ''' passes True when the user opens the list.
    ''' </summary>
    Private Sub cboselectionEuroPrel_B2BEncoursGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionEuroPrel_B2BEncoursGroupe(False, False)
    End Sub

    ''' <summary>
    ''' This handler is also bound to ParentChanged, so a parent change runs both this handler and
    ''' the one above. The list is then refreshed once with True and once with False.
    ''' </summary>
    Private Sub cboselectionEuroPrel_B2BEncoursGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursGroupe.DropDown, cboselectionEuroPrel_B2BEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionEuroPrel_B2BEncoursGroupe(True, False)
    End Sub

    Private Sub cboselectionEuroPrel_B2BEncoursCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursCodeDest.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub
    Private Sub cboselectionEuroPrel_B2BEncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursCodeDest.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionEuroPrel_B2BEncoursCodeDest(False, False)
    End Sub

    Private Sub cboselectionEuroPrel_B2BEncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionEuroPrel_B2BEncoursCodeDest.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionEuroPrel_B2BEncoursCodeDest(True, False)
    End Sub

    ''' <summary>
    ''' The three status check boxes share one handler. MouseUp fires only for mouse clicks, so a
    ''' check changed from the keyboard or by code does not start a search.
    ''' </summary>
    Private Sub ceselectionEuroPrel_B2BEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionEuroPrel_B2BEncoursEnAttente.MouseUp, ceselectionEuroPrel_B2BEncoursRemisEtExecutes.MouseUp, ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.MouseUp
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub
    ''' <summary>
    ''' All the mandate range boxes and the ICS lookup send their changes to the mandate filter. The
    ''' grid is filtered again through DebitDirect without a full search.
    ''' </summary>
    Private Sub LookUpEdit_B2B_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.EditValueChanged, teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.EditValueChanged, lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.EditValueChanged, teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.EditValueChanged, teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.EditValueChanged, teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.EditValueChanged, teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.EditValueChanged
        If blnActiverEvenementsRecherche Then DebitDirect.UpdateFiltreSDD_B2BGestionDesMandats(True)
    End Sub
    ''' <summary>
    ''' EditValueChanging fires before the new value is stored, so the query takes e.NewValue;
    ''' reading EditValue here would load the previous group.
    ''' </summary>
    Private Sub LookUpEdit_B2B_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValueChanging

        ' Leaves when no group was selected before, so the first value put into the lookup does
        ' not fill the grid. This handler does not check blnActiverEvenementsRecherche.
        If lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue Is Nothing Then Exit Sub

        ' Loads the mandates of the chosen group and passes the table straight to the grid
        ' refresh.
        DataGrid1.DatagridRemplirRafraichirDatagrid(RechercheTraitementRechercheSDD_B2B_GESTION_DES_MANDATS(e.NewValue))

    End Sub

#End Region


#Region "PANELGROUPE RELEVE EXTRAITS"


    ''' <summary>
    ''' The account list is rebuilt for the new company before the search, so the search never pairs
    ''' the new company with an account of the previous one.
    ''' </summary>
    Private Sub cboselectionReleveExtraitsSociete_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsSociete.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveExtraitsCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' "-1" is the value of a non-company entry in the list. Choosing it leaves
    ''' gintSocieteSelectionne at the last real company, so other panels keep their company.
    ''' </summary>
    Private Sub cboselectionReleveExtraitsSociete_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsSociete.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            If IsNothing(cboselectionReleveExtraitsSociete.SelectedValue) = False Then
                If cboselectionReleveExtraitsSociete.SelectedValue.ToString <> "-1" Then
                    ' Stores the company globally; the B2B cache key and the other panels read
                    ' gintSocieteSelectionne.
                    gintSocieteSelectionne = CInt(cboselectionReleveExtraitsSociete.SelectedValue)
                End If
            End If
        End If
    End Sub

    Private Sub cboselectionReleveExtraitsSociete_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsSociete.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveExtraitsSociete(False, False)
    End Sub

    Private Sub cboselectionReleveExtraitsSociete_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsSociete.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveExtraitsSociete(True, False)
    End Sub


    ''' <summary>
    ''' Order matters: the bank details are updated, then the month list is rebuilt for the new
    ''' account, then the search runs with both.
    ''' </summary>
    Private Sub cboselectionReleveExtraitsCompteBancaire_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsCompteBancaire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJRIBREL_RELEVE()
            MAJcboselectionReleveExtraitsMois(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionReleveExtraitsCompteBancaire_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsCompteBancaire.SelectedValueChanged

        If blnActiverEvenementsRecherche Then
            ' Stores the account and then looks up its bank from it. A "-1" entry is stored as it
            ' is, unlike the company handlers, which skip "-1".
            intCompteSelectionReleve = cboselectionReleveExtraitsCompteBancaire.SelectedValue
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(intCompteSelectionReleve, True, False)
        End If
    End Sub

    Private Sub cboselectionReleveExtraitsCompteBancaire_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveExtraitsCompteBancaire(False, False)
    End Sub

    Private Sub cboselectionReleveExtraitsCompteBancaire_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsCompteBancaire.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveExtraitsCompteBancaire(True, False)
    End Sub


    ''' <summary>
    ''' Saves the choice to bpeuro.ini in the application start folder as 1 or 0 under
    ''' GENERAL/AfficherEcrituresComplementaires, the key also written by the statement-entries
    ''' panel.
    ''' </summary>
    Private Sub ceselectionReleveExtraitsVisualiser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveExtraitsVisualiser.CheckedChanged
        Dim cheminIni As String

        If blnActiverEvenementsRecherche Then
            Dim monIni As GestionFichierIni

            cheminIni = Path.Combine(Windows.Forms.Application.StartupPath, "bpeuro.ini")
            monIni = New GestionFichierIni(cheminIni)

            ' Writes only when the ini file already exists; if it is missing, the choice is not
            ' saved but the search below still runs.
            If File.Exists(cheminIni) = True Then
                If ceselectionReleveExtraitsVisualiser.Checked = True Then
                    monIni.EcrireINI("GENERAL", "AfficherEcrituresComplementaires", 1)
                Else
                    monIni.EcrireINI("GENERAL", "AfficherEcrituresComplementaires", 0)
                End If
            End If

            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Checking turns on the month filter: the month list is enabled, refilled and searched.
    ''' Unchecking only disables the list and starts no search, so the grid keeps its month-filtered
    ''' rows until the next search.
    ''' </summary>
    Private Sub ceselectionReleveExtraitsPourLeMois_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveExtraitsPourLeMois.CheckedChanged

        If blnActiverEvenementsRecherche Then
            If ceselectionReleveExtraitsPourLeMois.Checked = True Then
                cboselectionReleveExtraitsMois.Enabled = True
                ' Refilled each time the filter is checked, so the months match the account chosen
                ' since the last refill.
                MAJcboselectionReleveExtraitsMois(False, False)
                RechercheTraitementRecherche(False, False, True)
            Else
                cboselectionReleveExtraitsMois.Enabled = False
            End If
        End If
    End Sub
    Private Sub cboselectionReleveExtraitsMois_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsMois.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveExtraitsMois(True, False)
    End Sub
    Private Sub cboselectionReleveExtraitsMois_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveExtraitsMois.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub

    ''' <summary>
    ''' When the date range is on, each date editor is enabled only if its own check box is ticked.
    ''' The two check boxes themselves are enabled in either case.
    ''' </summary>
    Private Sub ceselectionReleveExtraitsDu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveExtraitsDu.CheckedChanged
        If blnActiverEvenementsRecherche Then
            If ceselectionReleveExtraitsDu.Checked = True Then

                If ceselectionReleveExtraitsDateMin.Checked = False Then
                    deselectionReleveExtraitsDateMin.Enabled = False
                Else
                    deselectionReleveExtraitsDateMin.Enabled = True
                End If

                If ceselectionReleveExtraitsDateMax.Checked = False Then
                    deselectionReleveExtraitsDateMax.Enabled = False
                Else
                    deselectionReleveExtraitsDateMax.Enabled = True
                End If

                ceselectionReleveExtraitsDateMax.Enabled = True
                ceselectionReleveExtraitsDateMin.Enabled = True
                RechercheTraitementRecherche(False, False, True)
            Else
                ' Turning the range off disables all four controls and starts no search, as with
                ' the month filter above.
                deselectionReleveExtraitsDateMin.Enabled = False
                deselectionReleveExtraitsDateMax.Enabled = False
                ceselectionReleveExtraitsDateMax.Enabled = False
                ceselectionReleveExtraitsDateMin.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Not gated by blnActiverEvenementsRecherche, so the editors follow their check boxes even
    ''' while the panel is being filled. This handler starts no search; the editors'
    ''' EditValueChanged handlers below do.
    ''' </summary>
    Private Sub ceselectionReleveExtraitsDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveExtraitsDateMax.CheckedChanged, ceselectionReleveExtraitsDateMin.CheckedChanged
        deselectionReleveExtraitsDateMax.Enabled = ceselectionReleveExtraitsDateMax.Checked
        deselectionReleveExtraitsDateMin.Enabled = ceselectionReleveExtraitsDateMin.Checked
    End Sub

    ''' <summary>
    ''' Searches only when the box becomes checked. Unchecking starts no search, because the month
    ''' or date option picked instead starts its own.
    ''' </summary>
    Private Sub ceselectionReleveExtraitsTousLesReleves_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveExtraitsTousLesReleves.CheckedChanged
        If blnActiverEvenementsRecherche Then
            If ceselectionReleveExtraitsTousLesReleves.Checked = True Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub deselectionReleveExtraitsDateMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles deselectionReleveExtraitsDateMin.EditValueChanged
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub
    Private Sub deselectionReleveExtraitsDateMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles deselectionReleveExtraitsDateMax.EditValueChanged
        If blnActiverEvenementsRecherche Then RechercheTraitementRecherche(False, False, True)
    End Sub

#End Region
#Region "PANELGROUPE RELEVE ECRITURES"

    ''' <summary>
    ''' The toolbar is updated after the search, so buttons that depend on the result or the company
    ''' show the new state.
    ''' </summary>
    Private Sub cboselectionReleveEcrituresSociete_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresSociete.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveEcrituresCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
            MAJBoutonsToolbar()
        End If
    End Sub

    ''' <summary>
    ''' Same "-1" rule as the extract panel; gintSocieteSelectionne is shared, so a change here also
    ''' applies to the other panels.
    ''' </summary>
    Private Sub cboselectionReleveEcrituresSociete_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresSociete.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            If IsNothing(cboselectionReleveEcrituresSociete.SelectedValue) = False Then
                If cboselectionReleveEcrituresSociete.SelectedValue.ToString <> "-1" Then
                    gintSocieteSelectionne = cboselectionReleveEcrituresSociete.SelectedValue
                End If
            End If
        End If
    End Sub

    Private Sub cboselectionReleveEcrituresSociete_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresSociete.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveEcrituresSociete(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveEcrituresSociete_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresSociete.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveEcrituresSociete(True, False)
        End If
    End Sub

    Private Sub cboselectionReleveEcrituresCompteBancaire_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresCompteBancaire.SelectionChangeCommitted

        If blnActiverEvenementsRecherche Then

            ' Saves the account before this handler changes it, so the search below runs only for
            ' a different account.
            Dim intCompteSelectionReleve_old As Integer = intCompteSelectionReleve

            MAJRIBREL_ECRITURES()

            ' The bank is looked up from the combo value directly, before intCompteSelectionReleve
            ' is updated.
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(cboselectionReleveEcrituresCompteBancaire.SelectedValue, False, True)

            ' Closes the list in code before the toolbar update and the search.
            cboselectionReleveEcrituresCompteBancaire.DroppedDown = False


            intCompteSelectionReleve = cboselectionReleveEcrituresCompteBancaire.SelectedValue


            MAJBoutonsToolbar()

            ' Example: with account 12 active, committing 12 again refreshes the bank details and
            ' the toolbar but does not search; committing 15 searches. SelectedValueChanged below
            ' also writes intCompteSelectionReleve, and this comparison only sees a change that is
            ' still present when this handler starts.
            If intCompteSelectionReleve_old <> intCompteSelectionReleve Then RechercheTraitementRecherche(False, False, True)

        End If
    End Sub

    Private Sub cboselectionReleveEcrituresCompteBancaire_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresCompteBancaire.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            ' Keeps the bank and the account in step with the combo on every value change,
            ' including changes made by code.
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(cboselectionReleveEcrituresCompteBancaire.SelectedValue, False, True)
            intCompteSelectionReleve = cboselectionReleveEcrituresCompteBancaire.SelectedValue
        End If
    End Sub
    Private Sub cboselectionReleveEcrituresCompteBancaire_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveEcrituresCompteBancaire(False, False)
    End Sub

    Private Sub cboselectionReleveEcrituresCompteBancaire_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveEcrituresCompteBancaire.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveEcrituresCompteBancaire(True, False)
    End Sub

    ''' <summary>
    ''' The three display check boxes share one handler. The first part runs even when events are
    ''' off, so the complementary option is enabled only while realised entries are shown.
    ''' </summary>
    Private Sub chkChercherEcrPrevREL_ECRITURES_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceselectionReleveEcrituresAfficherEcrituresRealisees.CheckedChanged, ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.CheckedChanged, ceselectionReleveEcrituresAfficherEcrituresComplementaires.CheckedChanged

        If ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked = True Then
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Enabled = True
        Else
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Enabled = False
        End If
        ' Repaints the frame so the enabled state appears before the search below, which may take
        ' time.
        PanelRechercheGroupBoxFrame2.Refresh()

        If blnActiverEvenementsRecherche Then

            ' Only the check box that raised the event has its preference saved, under its own ini
            ' key. A change to the realised-entries box saves nothing but still searches.
            If sender Is ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles Then

                If ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked Then
                    gintAfficherEcrPrevNoeudEcritures = 1
                Else
                    gintAfficherEcrPrevNoeudEcritures = 0
                End If

                ' This path uses the application directory from My.Application, while the extract
                ' panel uses Application.StartupPath; both must point to the same bpeuro.ini.
                Dim cheminIni As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
                Dim monIni As GestionFichierIni

                monIni = New GestionFichierIni(cheminIni)
                If File.Exists(cheminIni) = True Then monIni.EcrireINI("GENERAL", "AfficherEcrPrevNoeudEcritures", gintAfficherEcrPrevNoeudEcritures)


            Else
                If sender Is ceselectionReleveEcrituresAfficherEcrituresComplementaires Then

                    If ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked Then
                        gintAfficherEcrituresComplementaires = 1
                    Else
                        gintAfficherEcrituresComplementaires = 0
                    End If


                    Dim cheminIni As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
                    Dim monIni As GestionFichierIni


                    monIni = New GestionFichierIni(cheminIni)
                    ' Writes the same ini key as the extract panel's check box, so the last panel
                    ' changed decides the saved value.
                    If File.Exists(cheminIni) = True Then monIni.EcrireINI("GENERAL", "AfficherEcrituresComplementaires", gintAfficherEcrituresComplementaires)

                End If

            End If
            ' Set before the search for every one of the three boxes, so the search treats the
            ' change as needing fresh data.
            gblnNeedRefresh = True

            RechercheTraitementRecherche(False, False, True)
        End If

    End Sub


    Private Sub cbosearchReleveEcrituresTypeOpeDetaille_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchReleveEcrituresTypeOpeDetaille.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            ' SelectedValue is expected to be a String. A detailed type other than "-1" resets the
            ' group combo to index 0, so the detailed and grouped operation-type filters are not
            ' active together.
            If DirectCast(cbosearchReleveEcrituresTypeOpeDetaille.SelectedValue, String) <> "-1" Then cbosearchReleveEcrituresTypeOpeGroupe.SelectedIndex = 0

            ' Filters the current entries through Releves instead of searching again.
            Releves.UpdateFiltreReleveEcriture(True)
        End If
    End Sub

    Private Sub sbsearchReleveEcrituresBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbsearchReleveEcrituresBoutonActiver.Click
        If blnActiverEvenementsRecherche Then
        End If
    End Sub

    Private Sub EvenementsReleveEcritures_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchReleveEcrituresDateOpeMax.CheckedChanged, cesearchReleveEcrituresDateOpeMin.CheckedChanged, cesearchReleveEcrituresDateValMax.CheckedChanged, cesearchReleveEcrituresDateValMin.CheckedChanged
        Dim objCB As DevExpress.XtraEditors.CheckEdit

        ' The handler is bound only to the four date check boxes, and the Select compares names to
        ' find which editor to toggle.
        objCB = TryCast(sender, DevExpress.XtraEditors.CheckEdit)

        Select Case objCB.Name
            Case cesearchReleveEcrituresDateOpeMax.Name
                If cesearchReleveEcrituresDateOpeMax.Checked = True Then
                    desearchReleveEcrituresDateOpeMax.Enabled = True
                Else
                    desearchReleveEcrituresDateOpeMax.Enabled = False
                End If
            Case cesearchReleveEcrituresDateOpeMin.Name
                If cesearchReleveEcrituresDateOpeMin.Checked = True Then
                    desearchReleveEcrituresDateOpeMin.Enabled = True
                Else
                    desearchReleveEcrituresDateOpeMin.Enabled = False
                End If
            Case cesearchReleveEcrituresDateValMax.Name
                If cesearchReleveEcrituresDateValMax.Checked = True Then
                    desearchReleveEcrituresDateValMax.Enabled = True
                Else
                    desearchReleveEcrituresDateValMax.Enabled = False
                End If
            Case cesearchReleveEcrituresDateValMin.Name
                If cesearchReleveEcrituresDateValMin.Checked = True Then
                    desearchReleveEcrituresDateValMin.Enabled = True
                Else
                    desearchReleveEcrituresDateValMin.Enabled = False
                End If
        End Select

        ' This handler and the three below update the filter without checking
        ' blnActiverEvenementsRecherche, so code that fills these controls also refilters the
        ' entries.
        Releves.UpdateFiltreReleveEcriture(True)
    End Sub
    ''' <summary>
    ''' Called on every keystroke in the number, text and amount boxes, so the filter is rebuilt for
    ''' each character typed.
    ''' </summary>
    Private Sub tmSearchReleveEcritures_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tansearchReleveEcrituresNumPiece.TextChanged, tansearchReleveEcrituresLibRefCommentaire.TextChanged, tmsearchReleveEcrituresMontantMin.TextChanged, tmsearchReleveEcrituresMontantMax.TextChanged
        Releves.UpdateFiltreReleveEcriture(True)
    End Sub

    Private Sub cboSearchReleveEcritures_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchReleveEcrituresTypeOpeDetaille.SelectedValueChanged, cbosearchReleveEcrituresTypeOpeGroupe.SelectedValueChanged
        Releves.UpdateFiltreReleveEcriture(True)
    End Sub
    Private Sub desearchReleveEcritures(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles desearchReleveEcrituresDateValMin.EditValueChanged, desearchReleveEcrituresDateValMax.EditValueChanged, desearchReleveEcrituresDateOpeMin.EditValueChanged, desearchReleveEcrituresDateOpeMax.EditValueChanged
        Releves.UpdateFiltreReleveEcriture(True)
    End Sub

#End Region
#Region "PANELGROUPE RELEVE INFOCOMPL"

    Private Sub cboselectionReleveInfoComplTypeInformations_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveInfoComplTypeInformations.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveInfoComplTypeInformations(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub
    Private Sub cboselectionReleveInfoComplTypeInformations_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveInfoComplTypeInformations.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveInfoComplTypeInformations(False, False)
    End Sub

    Private Sub cboselectionReleveInfoComplTypeInformations_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveInfoComplTypeInformations.DropDown
        If blnActiverEvenementsRecherche Then MAJcboselectionReleveInfoComplTypeInformations(True, False)
    End Sub

    Private Sub ceselectionReleveInfoComplFiltreFichiersIntegres_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceselectionReleveInfoComplFiltreFichiersIntegres.CheckedChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region
#Region "PANELGROUPE RELEVE TABLEAU DE TRESORERIE"


    ''' <summary>
    ''' Cascade order: bank, then account, then currency, each list rebuilt from the parent
    ''' refreshed before it, then the search.
    ''' </summary>
    Private Sub cboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoSociete.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboBanqueREL_TABLEAU_DE_TRESORERIE(False, False)
            MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE(False, False)
            MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' The company is always stored in slot 0 of strSelectionTabTreso, even when it is "-1", while
    ''' gintSocieteSelectionne is updated only for a real company.
    ''' </summary>
    Private Sub cboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoSociete.SelectedValueChanged

        If blnActiverEvenementsRecherche Then
            If IsNothing(cboselectionReleveTabTresoSociete.SelectedValue) = False Then
                If cboselectionReleveTabTresoSociete.SelectedValue.ToString <> "-1" Then
                    gintSocieteSelectionne = cboselectionReleveTabTresoSociete.SelectedValue
                End If
            End If

            strSelectionTabTreso(0) = cboselectionReleveTabTresoSociete.SelectedValue
        End If
    End Sub

    Private Sub cboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoSociete.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE(False, False)
    End Sub

    Private Sub cboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoSociete.DropDown
        If blnActiverEvenementsRecherche Then MAJcboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE(True, False)
    End Sub
    ''' <summary>
    ''' A bank change rebuilds only the levels below it (account and currency) before searching.
    ''' </summary>
    Private Sub cboBanqueREL_TABLEAU_DE_TRESORERIE_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoBanque.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE(False, False)
            MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub
    Private Sub cboBanqueREL_TABLEAU_DE_TRESORERIE_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoBanque.SelectedValueChanged

        If blnActiverEvenementsRecherche Then
            ' Bank values are Strings here. strBanqueReleve keeps the last real bank when "-1" is
            ' chosen, but slot 1 receives the value as it is.
            If DirectCast(cboselectionReleveTabTresoBanque.SelectedValue, String) <> "-1" Then
                strBanqueReleve = cboselectionReleveTabTresoBanque.SelectedValue
            End If


            strSelectionTabTreso(1) = cboselectionReleveTabTresoBanque.SelectedValue
        End If
    End Sub

    Private Sub cboBanqueREL_TABLEAU_DE_TRESORERIE_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoBanque.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboBanqueREL_TABLEAU_DE_TRESORERIE(False, False)
    End Sub

    Private Sub cboBanqueREL_TABLEAU_DE_TRESORERIE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoBanque.DropDown
        If blnActiverEvenementsRecherche Then MAJcboBanqueREL_TABLEAU_DE_TRESORERIE(True, False)
    End Sub

    ''' <summary>
    ''' Only the currency list depends on the account, so it is the one list rebuilt before the
    ''' search.
    ''' </summary>
    Private Sub cboCompteBancaireREL_TABLEAU_DE_TRESORERIE_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoCompteBancaire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub
    Private Sub cboCompteBancaireREL_TABLEAU_DE_TRESORERIE_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoCompteBancaire.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            ' Account values are cast as Integer, unlike the bank combo's Strings. "-1" leaves
            ' intCompteSelectionReleve unchanged and only slot 2 records it.
            If DirectCast(cboselectionReleveTabTresoCompteBancaire.SelectedValue, Integer) <> -1 Then
                intCompteSelectionReleve = CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue)
            End If

            strSelectionTabTreso(2) = cboselectionReleveTabTresoCompteBancaire.SelectedValue
            ' The bank is taken from intCompteSelectionReleve, so after a "-1" choice it is still
            ' the previous account's bank.
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(intCompteSelectionReleve, False, False)
        End If
    End Sub

    Private Sub cboCompteBancaireREL_TABLEAU_DE_TRESORERIE_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche Then MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE(False, False)

    End Sub

    Private Sub cboCompteBancaireREL_TABLEAU_DE_TRESORERIE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoCompteBancaire.DropDown
        If blnActiverEvenementsRecherche Then MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE(True, False)
    End Sub

    ''' <summary>
    ''' The currency is the last level of the cascade, so a commit only searches.
    ''' </summary>
    Private Sub cboDeviseREL_TABLEAU_DE_TRESORERIE_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoDevise.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other currency handlers, this refreshes only the currency list without searching.
    ''' </summary>
    Private Sub cboDeviseREL_TABLEAU_DE_TRESORERIE_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoDevise.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(False, False)

        End If

    End Sub

    Private Sub cboDeviseREL_TABLEAU_DE_TRESORERIE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionReleveTabTresoDevise.DropDown
        If blnActiverEvenementsRecherche Then MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(True, False)
    End Sub

    ''' <summary>
    ''' One handler for the start date and the period combo, on value change and on parent change.
    ''' Each case ends by recomputing the selected dates and searching.
    ''' </summary>
    Private Sub dtpDateDebutREL_TABLEAU_DE_TRESORERIE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deselectionReleveTabTresoDateDebutMin.DateTimeChanged, deselectionReleveTabTresoDateDebutMin.ParentChanged, cboselectionReleveTabTresoPeriode.ParentChanged, cboselectionReleveTabTresoPeriode.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then

            ' Only a period event saves the period text to the RELEVE/COMBOPERIODE ini entry
            ' through GBPEuroIni, so the period can be restored later; a date event leaves it
            ' unchanged.
            If sender Is cboselectionReleveTabTresoPeriode Then
                strPeriodeReleve = cboselectionReleveTabTresoPeriode.Text
                GBPEuroIni.EcrireINI("RELEVE", "COMBOPERIODE", strPeriodeReleve)
            End If

            ' dateSelectionReleve changes only when the date editor raised the event, so a period
            ' change keeps the stored start date and MAJDateSelectionnee combines it with the new
            ' period.
            If sender Is deselectionReleveTabTresoDateDebutMin Then dateSelectionReleve = deselectionReleveTabTresoDateDebutMin.DateTime

            MAJDateSelectionnee()
            RechercheTraitementRecherche(False, False, True)
        End If

    End Sub


#End Region


End Module
