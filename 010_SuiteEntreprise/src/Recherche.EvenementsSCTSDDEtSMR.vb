' Connects the search-panel controls of the SCT, SDD and SMR sections of module Recherche to the
' module's refill and search routines. Each handler first tests the shared flag
' blnActiverEvenementsRecherche. DropDown and ParentChanged events refill a combo through its MAJ
' routine, and committed selections, button clicks and check changes rerun
' RechercheTraitementRecherche. A "pour le groupe" check drives a chain: CheckedChanged sets the
' group combo's Enabled, and EnabledChanged then refills or clears it and may search. For the
' group-management panels, cache keys built from company, group and sometimes ICS are looked up in
' DataGrid1.DataGridDictionaryDatatablesMontantBackup to show a notice, and the reset buttons
' remove the matching entry.
Option Explicit On
Option Infer On
Option Strict Off

Imports System.Runtime.InteropServices.Marshal
Imports System.IO.File
Imports System.Data.SqlClient ' Imports des fonctions SQL Client
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid.Views
Imports System.Collections.Generic
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.DateAndTime
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.ToolbarForm
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraGrid.Columns.GridColumn
Imports TurboDLL.AccesModules.ListeModule
Imports ClassImpression

''' <summary>
''' Partie Recherche
''' </summary>
''' <remarks></remarks>
Partial Module Recherche


    ''' <summary>
    ''' Refills the destination-code list each time it is about to open. True is the first argument
    ''' every DropDown handler in this module passes, while the handlers that listen only to
    ''' ParentChanged pass False.
    ''' </summary>
    Private Sub cboselectionPrelEncoursCodeDestinataire_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionPrelEncoursCodeDestinataire.DropDown
        ' Every handler in this module except the mandate group lookup's EditValueChanging handler
        ' does nothing while blnActiverEvenementsRecherche is False. Code can therefore change
        ' these controls with the flag off without starting refills or searches from here.
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelEncoursCodeDestinataire(True, False)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the three PrelEncours status checks (EnAttente, RemisEtNonExecutes,
    ''' RemisEtExecutes). Because it listens to MouseUp, only a mouse release over one of them
    ''' reruns the search; a state change made without the mouse raises nothing here.
    ''' </summary>
    Private Sub ceselectionPrelEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles ceselectionPrelEncoursEnAttente.MouseUp, ceselectionPrelEncoursRemisEtNonExecutes.MouseUp, ceselectionPrelEncoursRemisEtExecutes.MouseUp

        If blnActiverEvenementsRecherche = True Then
            ' False, False, True is the argument set for every plain rerun in this module. Only
            ' the two reset buttons pass True as the second argument.
            RechercheTraitementRecherche(False, False, True)
        End If

    End Sub


    '******************************************************************************************************************************************************
    '*****                                                                                                                                            *****
    '*****                                                              SEPA CREDIT TRANSFERT                                                         *****
    '*****                                                                                                                                            *****
    '******************************************************************************************************************************************************


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                               EN ATTENTE                                                                   -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub cbosearchEuroVirEnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirEnAttenteDateExecution.SelectionChangeCommitted
        ' SelectionChangeCommitted is raised only when the user commits a choice, not when code
        ' sets the selection. Refills done by the MAJ routines therefore never start a search
        ' through this handler.
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged fires when the combo is put into, or moved to, another container. The list is
    ''' then filled with False as the first argument, unlike the DropDown refill just below.
    ''' </summary>
    Private Sub cbosearchEuroVirEnAttenteDateExecution_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchEuroVirEnAttenteDateExecution.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchEuroVirEnAttenteDateExecution(False, False)
        End If
    End Sub

    Private Sub cbosearchEuroVirEnAttenteDateExecution_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirEnAttenteDateExecution.DropDown
        ' Refilling on every DropDown keeps the execution dates current each time the list opens,
        ' with True as the first argument.
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchEuroVirEnAttenteDateExecution(True, False)
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                              BENEFICIAIRES                                                                 -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbsearchEuroVirBeneficiairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbsearchEuroVirBeneficiairesBoutonActiver.Click
        ' The activate button only reruns the search with the filter values currently in the
        ' panel. It does not refill any list first.
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' This handler only switches the group combo on or off and starts no search itself. The refill
    ''' or clearing and the conditional search happen in the combo's EnabledChanged handler, which
    ''' the assignment below raises.
    ''' </summary>
    Private Sub cesearchEuroVirBeneficiairesCePourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cesearchEuroVirBeneficiairesCePourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            ' Enabled changes only when the new value differs, and only then is EnabledChanged
            ' raised. Ticking an already ticked box does nothing further.
            If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked = True Then
                cbosearchEuroVirBeneficiairesGroupe.Enabled = True
            Else
                cbosearchEuroVirBeneficiairesGroupe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a committed group choice the list is closed, the panel above is repainted, and the
    ''' search is rerun, in that order.
    ''' </summary>
    Private Sub cbosearchEuroVirBeneficiairesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirBeneficiairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Closes the open list before the repaint and the search, so the repaint below draws
            ' the panel without the dropped list over it.
            cbosearchEuroVirBeneficiairesGroupe.DroppedDown = False
            ' Repaints the control three levels up. The combo must therefore sit at least three
            ' containers deep; otherwise one of the Parent calls returns Nothing and Refresh
            ' fails.
            cbosearchEuroVirBeneficiairesGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchEuroVirBeneficiairesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirBeneficiairesGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Same refill as on EnabledChanged, run here each time the list opens so group names
            ' added since the last fill appear.
            MAJcbosearchEuroVirBeneficiairesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Brings the combo's Enabled state back into line with the check when the combo is
    ''' re-parented. Changing Enabled here also raises EnabledChanged, which refills or clears the
    ''' combo.
    ''' </summary>
    Private Sub cbosearchEuroVirBeneficiairesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirBeneficiairesGroupe.ParentChanged

        If blnActiverEvenementsRecherche = True Then
            ' Checked False gives Enabled False and Checked True gives Enabled True, the same
            ' mapping the check's own CheckedChanged handler applies.
            If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked = False Then
                cbosearchEuroVirBeneficiairesGroupe.Enabled = False
            Else
                cbosearchEuroVirBeneficiairesGroupe.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' End of the check → Enabled → EnabledChanged chain. Trace for unticking: Checked becomes
    ''' False, Enabled becomes False, this handler clears the text, then searches only if the
    ''' SCT_BENEFICIAIRES node is selected.
    ''' </summary>
    Private Sub cbosearchEuroVirBeneficiairesGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroVirBeneficiairesGroupe.EnabledChanged

        If blnActiverEvenementsRecherche = True Then

            If cbosearchEuroVirBeneficiairesGroupe.Enabled = True Then
                ' An enabled combo gets a fresh list of groups, with True as the first argument.
                MAJcbosearchEuroVirBeneficiairesGroupe(True, False)
            Else
                ' A disabled combo is emptied, so no group name stays in its text while the group
                ' filter is off.
                cbosearchEuroVirBeneficiairesGroupe.Text = ""
            End If

            ' The search reruns only when General.gstrNoeudSelectionne equals SCT_BENEFICIAIRES.
            ' Toggling the check while another node is shown changes the combo without searching.
            If General.gstrNoeudSelectionne = SCT_BENEFICIAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                         GROUPES DE BENEFICIAIRES                                                           -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbselectionEuroVirGroupesDeBenefBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbselectionEuroVirGroupesDeBenefBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search for the beneficiary-group panel with its current filter values.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Same order as the beneficiary group combo: close the list, repaint the control three levels
    ''' up, then search. The combo again needs three ancestors for the Parent chain.
    ''' </summary>
    Private Sub cboselectionEuroVirGroupesDeBenefPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionEuroVirGroupesDeBenefPourLeGroupe.DroppedDown = False
            cboselectionEuroVirGroupesDeBenefPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' One method serves both DropDown and ParentChanged. Unlike the split handlers, it passes True
    ''' and Nothing in both cases, so a re-parenting refill uses the same arguments as opening the
    ''' list.
    ''' </summary>
    Private Sub cboselectionEuroVirGroupesDeBenefPourLeGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirGroupesDeBenefPourLeGroupe.DropDown, cboselectionEuroVirGroupesDeBenefPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroVirGroupesDeBenefPourLeGroupe(True, False, Nothing)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                        GESTION DES GROUPES DE BENEFICIAIRES                                                -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub sbselectionEuroVirEuroVirGroupesBouttonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbselectionEuroVirEuroVirGroupesBouttonAppliquer.Click
        ' Apply hands the motif and reference typed in the two edits to
        ' SCTChangerMotifReferenceGroupes. The search is not rerun here.
        If blnActiverEvenementsRecherche = True Then
            SCTChangerMotifReferenceGroupes(teselectionEuroVirEuroVirGroupesMotif.Text, teselectionEuroVirEuroVirGroupesReference.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills the group list with False as the first argument when the combo changes container.
    ''' </summary>
    Private Sub cboselectionEuroVirEuroVirGroupesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEuroVirGroupesGroupe.ParentChanged

        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroVirEuroVirGroupesGroupe(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Refills the group list with True each time it opens.
    ''' </summary>
    Private Sub cboselectionEuroVirEuroVirGroupesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEuroVirGroupesGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroVirEuroVirGroupesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' A committed group choice empties the motif and reference edits, reruns the search, saves the
    ''' group label, then updates the cache notice for that label.
    ''' </summary>
    Private Sub cboselectionEuroVirEuroVirGroupesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEuroVirGroupesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Emptying both edits first means a later Apply sends empty text unless the user types
            ' new values for this group. Without this step, text typed for the previous group
            ' would remain.
            teselectionEuroVirEuroVirGroupesReference.Text = ""
            teselectionEuroVirEuroVirGroupesMotif.Text = ""
            ' The search runs while gstrDataGridLastIntituleGroupe_SCT still holds the previous
            ' group's label. The new label is stored only afterwards, and the cache key is built
            ' from it.
            RechercheTraitementRecherche(False, False, True)
            gstrDataGridLastIntituleGroupe_SCT = cboselectionEuroVirEuroVirGroupesGroupe.Text


            ' The cache key is the "SCT" prefix, the company number and the group label, with
            ' "|" after the number: company 3 with group "Loyers" gives "SCT3|Loyers". It must match,
            ' character for character, the key the reset button builds below.
            Dim strLookupCache As String = "SCT" & General.gintSocieteSelectionne & "|" & gstrDataGridLastIntituleGroupe_SCT
            ' The notice appears only if IsEmpty rejects the saved label, the backup dictionary
            ' exists, and it holds the key for this company and group. Otherwise the label is
            ' blanked.
            If IsEmpty(gstrDataGridLastIntituleGroupe_SCT, True) = False AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                ' Tells the user that this group's grid comes from the cache and that
                ' "Réinitialiser" returns to the default data.
                SCTGroupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
            Else
                ' Blanks the notice with a single space, the same value the reset handler writes.
                SCTGroupes_txtReinitialiser.Text = " "
            End If


        End If
    End Sub

    ''' <summary>
    ''' Reset drops this group's cached entry, blanks the notice, and reruns the search with True as
    ''' the second argument.
    ''' </summary>
    Private Sub SCTGroupes_btnReinitialiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        SCTGroupes_btnReinitialiser.Click
        If blnActiverEvenementsRecherche = True Then
            ' The key is built from the combo's text, not from the saved label. After a committed
            ' selection both hold the same text, so with company 7 and group "Eau" the key is
            ' "SCT7|Eau", the same one the selection handler tested.
            Dim strLookupCache As String = "SCT" & General.gintSocieteSelectionne & "|" & cboselectionEuroVirEuroVirGroupesGroupe.Text
            ' The entry is removed only if the backup dictionary exists and holds the key.
            ' Otherwise the call falls through to blanking the notice and searching.
            If DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.Remove(strLookupCache)
            End If
            SCTGroupes_txtReinitialiser.Text = " "
            ' The second argument is True here and in the SDD reset, and False in every other call
            ' in this module.
            RechercheTraitementRecherche(False, True, True)
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                        REMISES EN COURS DE TRAITEMENT                                                      -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub cboselectionEuroVirEncoursGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' A committed group choice in the SCT in-progress panel reruns the search directly,
            ' without the close-and-repaint steps of the group-management combos.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Fills with False on re-parenting. The DropDown handler just below also lists ParentChanged,
    ''' so a re-parenting runs both refills, one with False and one with True.
    ''' </summary>
    Private Sub cboselectionEuroVirEncoursGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroVirEncoursGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroVirEncoursGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursGroupe.DropDown, cboselectionEuroVirEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Refills with True on DropDown, and also on ParentChanged because that event is
            ' listed in this method's Handles clause too.
            MAJcboselectionEuroVirEncoursGroupe(True, False)
        End If
    End Sub

    Private Sub cboselectionEuroVirEncoursCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursCodeBenef.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits a beneficiary code in the SCT in-progress
            ' panel.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroVirEncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursCodeBenef.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the beneficiary-code list with False when the combo changes container.
            MAJcboselectionEuroVirEncoursCodeBenef(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroVirEncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroVirEncoursCodeBenef.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the beneficiary-code list with True each time it opens.
            MAJcboselectionEuroVirEncoursCodeBenef(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The three SCT in-progress status checks share this handler. As with the PrelEncours checks,
    ''' only a mouse release reruns the search.
    ''' </summary>
    Private Sub ceselectionEuroVirEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles ceselectionEuroVirEncoursEnAttente.MouseUp, ceselectionEuroVirEncoursRemisEtNonExecutes.MouseUp, ceselectionEuroVirEncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    '******************************************************************************************************************************************************
    '*****                                                                                                                                            *****
    '*****                                                              SEPA PRELEVEMENT                                                              *****
    '*****                                                                                                                                            *****
    '******************************************************************************************************************************************************


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                             PREL EN ATTENTE                                                                -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub cboselectionEuroPrelEnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEnAttenteDateExecution.SelectionChangeCommitted
        ' Reruns the search when the user commits a debit execution date. Refills done by code do
        ' not raise this event.
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEnAttenteDateExecution_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEnAttenteDateExecution.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the execution-date list with False when the combo changes container.
            MAJcboselectionEuroPrelEnAttenteDateExecution(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEnAttenteDateExecution_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEnAttenteDateExecution.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the execution-date list with True each time it opens.
            MAJcboselectionEuroPrelEnAttenteDateExecution(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Any change of the ICS lookup's value reruns the search at once, whether the user or code
    ''' made it, provided the flag is on.
    ''' </summary>
    Private Sub lueselectionEuroPrelEnAttenteICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lueselectionEuroPrelEnAttenteICS.EditValueChanged
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                          PREL DESTINATAIRES                                                                -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbsearchEuroPrelDestinatairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbsearchEuroPrelDestinatairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search for the destination panel with its current filter values.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' As in the SCT beneficiary panel, the check only sets the group combo's Enabled state. The
    ''' combo's EnabledChanged handler does the refill or clearing and the conditional search.
    ''' </summary>
    Private Sub cesearchEuroPrelDestinatairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cesearchEuroPrelDestinatairesPourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchEuroPrelDestinatairesPourLeGroupe.Checked = True Then
                cbosearchEuroPrelDestinatairesGroupe.Enabled = True
            Else
                cbosearchEuroPrelDestinatairesGroupe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the list and searches, but repaints no container, unlike the SCT beneficiary and
    ''' group-management combos.
    ''' </summary>
    Private Sub cbosearchEuroPrelDestinatairesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroPrelDestinatairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cbosearchEuroPrelDestinatairesGroupe.DroppedDown = False
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchEuroPrelDestinatairesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroPrelDestinatairesGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the destination-group list with True each time it opens.
            MAJcbosearchEuroPrelDestinatairesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Realigns Enabled with the check when the combo is re-parented. Any actual change raises
    ''' EnabledChanged below.
    ''' </summary>
    Private Sub cbosearchEuroPrelDestinatairesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroPrelDestinatairesGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchEuroPrelDestinatairesPourLeGroupe.Checked = False Then
                cbosearchEuroPrelDestinatairesGroupe.Enabled = False
            Else
                cbosearchEuroPrelDestinatairesGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enabled → refill with True. Disabled → text emptied. Either way, the search reruns only
    ''' while the selected node is SDD_DESTINATAIRES.
    ''' </summary>
    Private Sub cbosearchEuroPrelDestinatairesGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchEuroPrelDestinatairesGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchEuroPrelDestinatairesGroupe.Enabled = True Then
                MAJcbosearchEuroPrelDestinatairesGroupe(True, False)
            Else
                cbosearchEuroPrelDestinatairesGroupe.Text = ""
            End If
            ' Compares the unqualified gstrNoeudSelectionne, whereas the SCT handler writes
            ' General.gstrNoeudSelectionne. A toggle made while another node is shown starts no
            ' search.
            If gstrNoeudSelectionne = SDD_DESTINATAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking or unticking "afficher uniquement" reruns the search so the grid follows the new
    ''' setting.
    ''' </summary>
    Private Sub cesearchEuroPrelDestinatairesAfficherUniquement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cesearchEuroPrelDestinatairesAfficherUniquement.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                          GROUPES DE DESTINATAIRES                                                          -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbselectionEuroPrelGroupesDeDestBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbselectionEuroPrelGroupesDeDestBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search for the destination-group panel with its current filter values.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Reruns the search when the destination-group panel's "afficher uniquement" check changes.
    ''' </summary>
    Private Sub ceselectionEuroPrelGroupesDeDestAfficherUniquement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    ceselectionEuroPrelGroupesDeDestAfficherUniquement.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Closes the list, repaints the control three levels up, then searches. The combo needs three
    ''' ancestors for the Parent chain.
    ''' </summary>
    Private Sub cboselectionEuroPrelGroupesDeDestPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGroupesDeDestGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionEuroPrelGroupesDeDestGroupe.DroppedDown = False
            cboselectionEuroPrelGroupesDeDestGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Serves both DropDown and ParentChanged with the same call, True and Nothing, like its SCT
    ''' counterpart.
    ''' </summary>
    Private Sub cboselectionEuroPrelGroupesDeDestPourLeGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGroupesDeDestGroupe.DropDown, cboselectionEuroPrelGroupesDeDestGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroPrelGroupesDeDestPourLeGroupe(True, False, Nothing)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                   GENERATION AUTOMATIQUE DES REMISES                                                       -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub cboselectionEuroPrelGenerationAutoMois_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoMois.SelectionChangeCommitted
        ' Reruns the search when the user commits a month for automatic generation.
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    Private Sub cboselectionEuroPrelGenerationAutoMois_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoMois.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the month list with False when the combo changes container.
            MAJcboselectionEuroPrelGenerationAutoMois(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrelGenerationAutoMois_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoMois.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the month list with True each time it opens.
            MAJcboselectionEuroPrelGenerationAutoMois(True, False)
        End If
    End Sub


    Private Sub cboselectionEuroPrelGenerationAutoGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits a group for automatic generation.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this method handles only ParentChanged and fills with False. The same
    ''' combo's DropDown is handled by the next method, which passes True.
    ''' </summary>
    Private Sub cboselectionEuroPrelGenerationAutoGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionEuroPrelGenerationAutoGroupe(False, False)
        End If
    End Sub

    Private Sub cboSelectionGroupeSCT_GENERATION_AUTOMATIQUE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelGenerationAutoGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' DropDown refill, with True, for the automatic-generation group combo of the SDD
            ' section.
            MAJcboselectionEuroPrelGenerationAutoGroupe(True, False)
        End If
    End Sub


    Private Sub lueselectionEuroPrelGenerationAutoICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lueselectionEuroPrelGenerationAutoICS.EditValueChanged
        If blnActiverEvenementsRecherche = True Then
            ' Any change of the automatic-generation ICS value reruns the search, provided the
            ' flag is on.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                     GESTION DES GROUPES DE DESTINATAIRES                                                   -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SDD_Groupes_btnAppliquer.Click

        ' Bound to SDD_Groupes_btnAppliquer, this sends the SDD motif and reference text to
        ' SDDChangerMotifReferenceGroupes. The search is not rerun here.
        If blnActiverEvenementsRecherche = True Then
            SDDChangerMotifReferenceGroupes(teselectionEuroPrelEuroPrelGroupesMotif.Text, teselectionEuroPrelEuroPrelGroupesReference.Text)
        End If

    End Sub

    Private Sub cboselectionEuroPrelEuroPrelGroupesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEuroPrelGroupesGroupe.ParentChanged

        If blnActiverEvenementsRecherche = True Then
            ' Fills the SDD group list with False when the combo changes container.
            MAJcboselectionEuroPrelEuroPrelGroupesGroupe(False, False)
        End If

    End Sub

    Private Sub cboselectionEuroPrelEuroPrelGroupesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEuroPrelGroupesGroupe.DropDown

        If blnActiverEvenementsRecherche = True Then
            ' Refills the SDD group list with True each time it opens.
            MAJcboselectionEuroPrelEuroPrelGroupesGroupe(True, False)
        End If

    End Sub

    Private Sub cboselectionEuroPrelEuroPrelGroupesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEuroPrelGroupesGroupe.SelectionChangeCommitted

        ' Same steps as the SCT group choice: empty motif and reference, search, save the label,
        ' then set the cache notice. Here the notice is updated only when an ICS is chosen.
        If blnActiverEvenementsRecherche = True Then
            teselectionEuroPrelEuroPrelGroupesReference.Text = ""
            teselectionEuroPrelEuroPrelGroupesMotif.Text = ""
            ' The search runs before gstrDataGridLastIntituleGroupe_SDD takes the new label, so
            ' during the search it still holds the previous group.
            RechercheTraitementRecherche(False, False, True)
            gstrDataGridLastIntituleGroupe_SDD = cboselectionEuroPrelEuroPrelGroupesGroupe.Text
            ' Tests the ICS EditValue as well as the control, so the key below is built and the
            ' notice updated only once an ICS is selected.
            If lueselectionEuroPrelEuroPrelGroupesICS IsNot Nothing AndAlso lueselectionEuroPrelEuroPrelGroupesICS.EditValue IsNot Nothing Then
                ' SDD keys append the ICS value after the group label: company 3, group "Loyers"
                ' and ICS value "X" give "SDD3|LoyersX". The same group therefore has a separate
                ' cache entry for each ICS.
                Dim strLookupCache As String = "SDD" & General.gintSocieteSelectionne & "|" & cboselectionEuroPrelEuroPrelGroupesGroupe.Text & lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString()


                ' The key itself uses the combo text, while the emptiness test uses the saved
                ' label. Both hold the same text at this point because the label was just copied
                ' from the combo.
                If IsEmpty(gstrDataGridLastIntituleGroupe_SDD, True) = False AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                    ' Cache notice for the current group and ICS pair.
                    SDD_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
                Else
                    ' Blanks the notice with a single space when no entry exists for this pair.
                    SDD_Groupes_txtReinitialiser.Text = " "
                End If


            End If
        End If

    End Sub

    ''' <summary>
    ''' Reset for the SDD group panel: removes the entry for the current group and ICS, blanks the
    ''' notice, and reruns the search with True as the second argument.
    ''' </summary>
    Private Sub SDD_Groupes_btnReinitialiser_btnReinitialiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SDD_Groupes_btnReinitialiser.Click
        If blnActiverEvenementsRecherche = True Then
            ' Convert.ToString returns an empty string for Nothing, so with no ICS chosen the key
            ' ends with the group label. For example, company 3 and group "Loyers" give
            ' "SDD3|Loyers".
            Dim strLookupCache As String = "SDD" & General.gintSocieteSelectionne & "|" & cboselectionEuroPrelEuroPrelGroupesGroupe.Text & Convert.ToString(lueselectionEuroPrelEuroPrelGroupesICS.EditValue)
            ' Removal happens only when the dictionary exists and holds that exact key. A key that
            ' differs in the ICS part leaves other ICS entries of the same group in place.
            If DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.Remove(strLookupCache)
            End If
            SDD_Groupes_txtReinitialiser.Text = " "
            RechercheTraitementRecherche(False, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Runs for both the SDD and the B2B ICS lookups. In both cases it reads only the SDD group
    ''' combo and the SDD ICS lookup.
    ''' </summary>
    Private Sub lueselectionEuroPrelEuroPrelGroupesICS_EditValueChanging(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        lueselectionEuroPrelEuroPrelGroupesICS.EditValueChanging,
        lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValueChanging
        If blnActiverEvenementsRecherche = True Then

            ' DatagridBackuperMontantsGroupes is called while the value is still changing, before
            ' the EditValueChanged handler reruns the search for the new ICS.
            DatagridBackuperMontantsGroupes()
            ' Both controls are tested for Nothing before their Text and EditValue are read to
            ' build the key.
            If cboselectionEuroPrelEuroPrelGroupesGroupe IsNot Nothing AndAlso lueselectionEuroPrelEuroPrelGroupesICS IsNot Nothing Then
                ' During EditValueChanging, EditValue still holds the old ICS, so this is the key
                ' of the selection being left. With company 3, group "Loyers" and a switch from
                ' "X" to "Y", the key is "SDD3|LoyersX".
                Dim strLookupCache As String = "SDD" & General.gintSocieteSelectionne & "|" & cboselectionEuroPrelEuroPrelGroupesGroupe.Text & Convert.ToString(lueselectionEuroPrelEuroPrelGroupesICS.EditValue)


                ' The notice is set only when the saved SDD label is not empty per IsEmpty and the
                ' dictionary holds the key. Otherwise it is blanked.
                If IsEmpty(gstrDataGridLastIntituleGroupe_SDD, True) = False AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                    SDD_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
                Else
                    SDD_Groupes_txtReinitialiser.Text = " "
                End If

            End If

        End If

    End Sub

    Private Sub lueselectionEuroPrelEuroPrelGroupesICS_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lueselectionEuroPrelEuroPrelGroupesICS.EditValueChanged

        If blnActiverEvenementsRecherche = True Then
            ' Once the new ICS is committed, the search reruns for it. This follows the backup
            ' made in the Changing handler.
            RechercheTraitementRecherche(False, False, True)
        End If

    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                        REMISES EN COURS DE TRAITEMENT                                                      -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub cboselectionEuroPrelEncoursGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits a group in the SDD in-progress panel.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEncoursGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills with False on re-parenting. The next method also handles ParentChanged, so
            ' both refills run when the combo changes container.
            MAJcboselectionEuroPrelEncoursGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEncoursGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursGroupe.DropDown, cboselectionEuroPrelEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Refills with True on DropDown and again on ParentChanged, both listed in its Handles
            ' clause.
            MAJcboselectionEuroPrelEncoursGroupe(True, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEncoursCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursCodeDest.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Despite the Benef in its name, this handles the CodeDest combo and reruns the search
            ' on a committed code.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursCodeDest.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the destination-code list with False when the combo changes container.
            MAJcboselectionEuroPrelEncoursCodeDest(False, False)
        End If
    End Sub

    Private Sub cboselectionEuroPrelEncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionEuroPrelEncoursCodeDest.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the destination-code list with True each time it opens.
            MAJcboselectionEuroPrelEncoursCodeDest(True, False)
        End If
    End Sub


    ''' <summary>
    ''' The three SDD in-progress status checks share this handler, and only a mouse release over
    ''' one of them reruns the search.
    ''' </summary>
    Private Sub ceselectionEuroPrelEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles ceselectionEuroPrelEncoursEnAttente.MouseUp, ceselectionEuroPrelEncoursRemisEtNonExecutes.MouseUp, ceselectionEuroPrelEncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                          LE MANDAT                                                                         -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub LookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lueselectionEuroPrelGestionDesMandatsPourLICS.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsReferenceMandatMin.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsNomDestMax.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsNomDestMin.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsCodeDestMax.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsCodeDestMin.EditValueChanged,
        teselectionEuroPrelGestionDesMandatsReferenceMandatMax.EditValueChanged


        ' Any of the seven mandate-filter editors (the ICS lookup, plus min and max edits for
        ' mandate reference, destination name and destination code) calls the same filter update
        ' with True.
        If blnActiverEvenementsRecherche Then
            UpdateFiltreSDDGestionDesMandats(True)
        End If


    End Sub

    ''' <summary>
    ''' Unlike every other handler here, this one runs whether or not blnActiverEvenementsRecherche
    ''' is set.
    ''' </summary>
    Private Sub LookUpEdit_EditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs) Handles lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValueChanging
        ' Nothing is reloaded while the lookup has no current value. The first group chosen from
        ' an empty lookup therefore does not refresh the grid from here.
        If lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue IsNot Nothing Then
            ' During EditValueChanging, EditValue still holds the old group, so the new one is
            ' taken from e.NewValue. The query routine's result goes straight to
            ' DatagridRemplirRafraichirDatagrid.
            DatagridRemplirRafraichirDatagrid(RechercheTraitementRechercheSDD_GESTION_DES_MANDATS(CStr(e.NewValue)))
        End If
    End Sub

    '******************************************************************************************************************************************************
    '*****                                                                                                                                            *****
    '*****                                                              SEPA MAIL RUBIS                                                               *****
    '*****                                                                                                                                            *****
    '******************************************************************************************************************************************************

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                             SMR EN ATTENTE                                                                 -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub cboselectionSMREnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchSMREnAttenteDateExecution.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits an SMR execution date. No ParentChanged or
            ' DropDown refill is wired for this combo in this module.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                             SMR DESTINATAIRES                                                              -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbsearchSMRDestinatairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        sbsearchSMRDestinatairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search for the SMR destination panel with its current filter values.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' As in the SCT and SDD panels, the check only sets the group combo's Enabled state. The
    ''' search comes from that combo's EnabledChanged handler.
    ''' </summary>
    Private Sub cesearchSMRDestinatairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cesearchSMRDestinatairesCePourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchSMRDestinatairesCePourLeGroupe.Checked = True Then
                cbosearchSMRDestinatairesGroupe.Enabled = True
            Else
                cbosearchSMRDestinatairesGroupe.Enabled = False
            End If
        End If
    End Sub

    Private Sub cbosearchSMRDestinatairesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchSMRDestinatairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Closes the list and searches without repainting a container, as in the SDD
            ' destination panel.
            cbosearchSMRDestinatairesGroupe.DroppedDown = False
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchSMRDestinatairesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchSMRDestinatairesGroupe.DropDown

        If blnActiverEvenementsRecherche = True Then
            ' Refills the SMR destination-group list with True each time it opens.
            MAJcbosearchSMRDESTINATAIRESGroupe(True, False)
        End If

    End Sub

    Private Sub cbosearchSMRDestinatairesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchSMRDestinatairesGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Realigns Enabled with the check when the combo is re-parented. An actual change
            ' raises EnabledChanged.
            If cesearchSMRDestinatairesCePourLeGroupe.Checked = False Then
                cbosearchSMRDestinatairesGroupe.Enabled = False
            Else
                cbosearchSMRDestinatairesGroupe.Enabled = True
            End If
        End If
    End Sub

    Private Sub cbosearchSMRDestinatairesGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cbosearchSMRDestinatairesGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            ' Enabled → refill with True. Disabled → text emptied.
            If cbosearchSMRDestinatairesGroupe.Enabled = True Then
                MAJcbosearchSMRDESTINATAIRESGroupe(True, False)
            Else
                cbosearchSMRDestinatairesGroupe.Text = ""
            End If

            ' The search reruns only while the selected node is SMR_DESTINATAIRES.
            If gstrNoeudSelectionne = SMR_DESTINATAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If

        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                          GROUPES DE DESTINATAIRES                                                          -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------


    Private Sub sbselectionSMRGroupesDeDestBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    sbselectionSMRGroupesDeDestBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search for the SMR destination-group panel with its current filter
            ' values.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Closes the list, repaints the control three levels up, then searches. Three ancestors are
    ''' needed for the Parent chain.
    ''' </summary>
    Private Sub cboselectionSMRGroupesDeDestPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGroupesDeDestPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionSMRGroupesDeDestPourLeGroupe.DroppedDown = False
            cboselectionSMRGroupesDeDestPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' One call with True and Nothing serves both DropDown and ParentChanged, like the matching SCT
    ''' and SDD handlers.
    ''' </summary>
    Private Sub cboselectionSMRGroupesDeDestPourLeGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGroupesDeDestPourLeGroupe.DropDown, cboselectionSMRGroupesDeDestPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionSMRGroupesDeDestPourLeGroupe(True, False, Nothing)
        End If
    End Sub


    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                   GENERATION AUTOMATIQUE DES REMISES                                                       -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub cboselectionSMRGenerationAutoMois_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoMois.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits an SMR generation month.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    Private Sub cboselectionSMRGenerationAutoMois_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoMois.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the SMR month list with False when the combo changes container.
            MAJcboselectionSMRGenerationAutoMois(False, False)
        End If
    End Sub

    Private Sub cboselectionSMRGenerationAutoMois_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoMois.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the SMR month list with True each time it opens.
            MAJcboselectionSMRGenerationAutoMois(True, False)
        End If
    End Sub


    Private Sub cboselectionSMRGenerationAutoGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Reruns the search when the user commits an SMR generation group.
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Handles only ParentChanged, filling with False. DropDown for this combo is handled by the
    ''' next method, which passes True.
    ''' </summary>
    Private Sub cboselectionSMRGenerationAutoGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionSMRGenerationAutoGroupe(False, False)
        End If
    End Sub

    Private Sub cboSelectionGroupeSMR_GENERATION_AUTOMATIQUE_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cboselectionSMRGenerationAutoGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' DropDown refill, with True, for the SMR automatic-generation group combo.
            MAJcboselectionSMRGenerationAutoGroupe(True, False)
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------------------
    '-----                                                     REMISES DE REPONSE AUTOMATIQUE                                                         -----
    '------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub sbselectionSMRSMRGroupesBouttonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionSMRDREGroupesBoutonAppliquer.Click
        ' Bound to sbselectionSMRDREGroupesBoutonAppliquer, this sends the DRE motif and reference
        ' text to SMRChangerMotifReferenceGroupes without rerunning the search.
        If blnActiverEvenementsRecherche = True Then
            SMRChangerMotifReferenceGroupes(teselectionSMRDREGroupesMotif.Text, teselectionSMRDREGroupesReference.Text)
        End If
    End Sub

    Private Sub cboselectionSMRDREGroupesSelectionnezUnGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboselectionSMRDREGroupesSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Fills the DRE group list with False when the combo changes container.
            MAJcboselectionSMRDREGroupesSelectionnezUnGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionSMRDREGroupesSelectionnezUnGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboselectionSMRDREGroupesSelectionnezUnGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            ' Refills the DRE group list with True each time it opens.
            MAJcboselectionSMRDREGroupesSelectionnezUnGroupe(True, False)
        End If

    End Sub

    Private Sub cboselectionSMRDREGroupesSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboselectionSMRDREGroupesSelectionnezUnGroupe.SelectionChangeCommitted
        ' Same sequence as the SCT group choice: empty motif and reference, search, save the label
        ' in gstrDataGridLastIntituleGroupe_SMR, then set the notice.
        If blnActiverEvenementsRecherche = True Then
            teselectionSMRDREGroupesReference.Text = ""
            teselectionSMRDREGroupesMotif.Text = ""
            ' The search runs before the new label is stored, so
            ' gstrDataGridLastIntituleGroupe_SMR still holds the previous group during it.
            RechercheTraitementRecherche(False, False, True)
            gstrDataGridLastIntituleGroupe_SMR = cboselectionSMRDREGroupesSelectionnezUnGroupe.Text
            ' Like SCT and unlike SDD, the key has no ICS part: company 3 and group "Loyers" give
            ' "SMR3|Loyers".
            Dim strLookupCache As String = "SMR" & General.gintSocieteSelectionne & "|" & gstrDataGridLastIntituleGroupe_SMR
            ' The notice shows only for a non-empty label whose key is present in the backup
            ' dictionary. No reset handler for this key appears in this module.
            If IsEmpty(gstrDataGridLastIntituleGroupe_SMR, True) = False AndAlso DataGrid1.DataGridDictionaryDatatablesMontantBackup IsNot Nothing AndAlso
                DataGrid1.DataGridDictionaryDatatablesMontantBackup.ContainsKey(strLookupCache) Then
                ' Sets the SMR panel's cache notice with the same wording as the SCT and SDD
                ' panels.
                SMR_Groupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
            Else
                ' Blanks the SMR notice with a single space when no cached entry matches.
                SMR_Groupes_txtReinitialiser.Text = " "
            End If
        End If
    End Sub


End Module
