' Connects the search and selection panels for euro transfers, international transfers, MT101
' transfers and direct debits to the module's list-loading and search routines. Each handler that
' acts first checks the shared flag blnActiverEvenementsRecherche and returns at once while it is
' False, so controls changed during that time trigger no reload or search. Most combo boxes follow
' one pattern: DropDown and ParentChanged call the matching MAJ routine to reload their items, and
' a committed selection calls RechercheTraitementRecherche(False, False, True) to rerun the
' search. Group check boxes drive the Enabled state of their group combo, and its EnabledChanged
' handler then reloads or clears that combo and reruns the search only when gstrNoeudSelectionne
' is the matching beneficiaries or recipients node. The apply buttons on the group panels pass the
' typed reference (and, for debits, the label) to the routines that change those values.
Imports ADODB
Imports System.Data.OleDb
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Partial Module Recherche

#Region "Virement Euro"

    ''' <summary>
    ''' Runs whenever the euro group combo's Enabled state flips. When it becomes enabled, its items
    ''' are reloaded through MAJcbosearchVirEuroBeneficiairesPourLeGroupe; when it becomes disabled,
    ''' its text is cleared so the disabled combo no longer shows a group. The search is rerun only
    ''' when the selected node is the euro beneficiaries node. On any other node nothing is searched
    ''' here.
    ''' </summary>
    Private Sub cbosearchVirEuroBeneficiairesPourLeGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroBeneficiairesPourLeGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = True Then
                MAJcbosearchVirEuroBeneficiairesPourLeGroupe(True, False)
            Else
                cbosearchVirEuroBeneficiairesPourLeGroupe.Text = ""
            End If
            ' Example: disabling the combo while VIREUR_BENEFICIAIRES is selected first empties
            ' its text, then reruns the search with the criteria as they now stand.
            If gstrNoeudSelectionne = ModuleVIREUR.VIREUR_BENEFICIAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub textboxVIREUR_BENEFICIAIRES_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tesearchVirEuroBeneficiairesCodeBenefMin.Enter, tesearchVirEuroBeneficiairesCodeBenefMax.Enter, tesearchVirEuroBeneficiairesNomMin.Enter, tesearchVirEuroBeneficiairesNomMax.Enter, tesearchVirEuroBeneficiairesBanqueMin.Enter, tesearchVirEuroBeneficiairesBanqueMax.Enter, cesearchVirEuroBeneficiairesPourLeGroupe.CheckedChanged, cbosearchVirEuroBeneficiairesPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
        End If
    End Sub

    ''' <summary>
    ''' Activate button of the euro beneficiary-group panel. No field value is passed, so the button
    ''' only acts as a trigger for the search.
    ''' </summary>
    Private Sub sbselectionVirEuroGroupeDeBenefBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionVirEuroGroupeDeBenefBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub textboxVIREUR_GROUPE_BENEF_Enter_Et_chkPrelAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teselectionVirEuroGroupeDeBenefCodeBenefMin.Enter, teselectionVirEuroGroupeDeBenefCodeBenefMax.Enter, teselectionVirEuroGroupeDeBenefNomMin.Enter, teselectionVirEuroGroupeDeBenefNomMax.Enter
        If blnActiverEvenementsRecherche = True Then
        End If
    End Sub

    ''' <summary>
    ''' Closes the list and forces an immediate repaint of the container three levels up before
    ''' searching, so the dropped list is no longer drawn over the panel while the search runs. The
    ''' combo must sit at least three containers deep. With a shallower chain, one of the Parent
    ''' calls returns Nothing and the line throws.
    ''' </summary>
    Private Sub cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DroppedDown = False
            cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both DropDown and ParentChanged, so the group list is reloaded with the
    ''' same arguments, Nothing as third, whether the user opens it or the combo is moved to another
    ''' container.
    ''' </summary>
    Private Sub cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.DropDown, cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe(True, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Applies the reference typed for euro group transfers. The first argument is passed as an
    ''' empty string and only the reference box is read. The international Appliquer button and the
    ''' MT101 button below call the same routine the same way.
    ''' </summary>
    Private Sub sbselectionVirEuroVirGroupesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionVirEuroVirGroupesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            VirementChangerLibelleReferenceVirementsGroupes("", teselectionVirEuroVirGroupesReference.Text)
        End If
    End Sub

    ''' <summary>
    ''' A parent change loads the group list with False as the first argument. Opening the list
    ''' (next handler) passes True. The two handlers differ only in that flag.
    ''' </summary>
    Private Sub cboselectionVirEuroVirGroupesSelectionnezUnGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroVirGroupesSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroVirGroupesSelectionnezUnGroupe(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the group list each time it drops down, so the items are loaded at the moment the
    ''' user opens it.
    ''' </summary>
    Private Sub cboselectionVirEuroVirGroupesSelectionnezUnGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroVirGroupesSelectionnezUnGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroVirGroupesSelectionnezUnGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Clears the reference box before searching. This way a reference typed for the previously
    ''' chosen group is not left in the box, ready for the Activate button to apply it to the newly
    ''' chosen group.
    ''' </summary>
    Private Sub cboselectionVirEuroVirGroupesSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroVirGroupesSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            teselectionVirEuroVirGroupesReference.Text = ""
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Euro in-progress panel: the group, beneficiary-code and status filters each rerun the search
    ''' as soon as a choice is committed, with no separate apply step.
    ''' </summary>
    Private Sub cboselectionVirEuroEncoursPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged on this combo is also handled by the next method. A parent change therefore
    ''' calls MAJcboselectionVirEuroEncoursPourLeGroupe twice, once with False and once with True as
    ''' the first argument.
    ''' </summary>
    Private Sub cboselectionVirEuroEncoursPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroEncoursPourLeGroupe(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Reacts to DropDown as well as ParentChanged (see above). Opening the list reloads its items
    ''' before they are shown.
    ''' </summary>
    Private Sub cboselectionVirEuroEncoursPourLeGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursPourLeGroupe.ParentChanged, cboselectionVirEuroEncoursPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroEncoursPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Committing a beneficiary code reruns the search at once.
    ''' </summary>
    Private Sub cboselectionVirEuroEncoursCodeBenefSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursCodeBenef.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting reloads the beneficiary-code list with False as the first argument. Opening it,
    ''' in the next handler, reloads with True.
    ''' </summary>
    Private Sub cboselectionVirEuroEncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursCodeBenef.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroEncoursCodeBenef(False, False)
        End If
    End Sub

    Private Sub cboselectionVirEuroEncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirEuroEncoursCodeBenef.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirEuroEncoursCodeBenef(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The three status check boxes share this handler. It is attached to MouseUp rather than
    ''' CheckedChanged, so any mouse release over one of them reruns the search. Toggling a box from
    ''' the keyboard raises no MouseUp and so triggers nothing here.
    ''' </summary>
    Private Sub ceselectionVirEuroEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionVirEuroEncoursEnAttente.MouseUp, ceselectionVirEuroEncoursRemisEtNonExecutes.MouseUp, ceselectionVirEuroEncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Virement International"

    ''' <summary>
    ''' International section: the waiting panel filters on a date combo. Like the other combos, it
    ''' reloads on ParentChanged and DropDown and reruns the search when a date is committed.
    ''' </summary>
    Private Sub cbosearchVirIntEnAttentePourLaDate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntEnAttentePourLaDate.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' A parent change reloads the date list with False as the first argument. Opening it passes
    ''' True.
    ''' </summary>
    Private Sub cbosearchVirIntEnAttentePourLaDate_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntEnAttentePourLaDate.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirIntEnAttentePourLaDate(False, False)
        End If
    End Sub

    Private Sub cbosearchVirIntEnAttentePourLaDate_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntEnAttentePourLaDate.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirIntEnAttentePourLaDate(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Activate button of the international beneficiaries panel. It passes no field values and only
    ''' reruns the search.
    ''' </summary>
    Private Sub sbsearchVirIntBeneficiairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbsearchVirIntBeneficiairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Ticking the group box enables the group combo, and unticking disables it. The reload, the
    ''' clearing and the search happen in the EnabledChanged handler below. That handler fires only
    ''' when Enabled actually changes, so setting the same value twice does nothing more.
    ''' </summary>
    Private Sub cesearchVirIntBeneficiairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchVirIntBeneficiairesPourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchVirIntBeneficiairesPourLeGroupe.Checked = True Then
                cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = True
            Else
                cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same close-and-repaint-then-search sequence as on the euro group panel. It also relies on
    ''' the combo having three ancestor containers.
    ''' </summary>
    Private Sub cbosearchVirIntBeneficiairesPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntBeneficiairesPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cbosearchVirIntBeneficiairesPourLeGroupe.DroppedDown = False
            cbosearchVirIntBeneficiairesPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Opening the group list reloads it with True as the first argument.
    ''' </summary>
    Private Sub cbosearchVirIntBeneficiairesPourLeGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntBeneficiairesPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirIntBeneficiairesPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' When the combo is reparented, its Enabled state is brought back in line with the check box.
    ''' If this changes Enabled, EnabledChanged then reloads or clears the list and may rerun the
    ''' search, so a reparenting alone can end in a search.
    ''' </summary>
    Private Sub cbosearchVirIntBeneficiairesPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntBeneficiairesPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchVirIntBeneficiairesPourLeGroupe.Checked = False Then
                cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = False
            Else
                cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Example: the user ticks the group box while the international beneficiaries node is
    ''' selected. CheckedChanged enables the combo, this handler reloads the list, and because
    ''' gstrNoeudSelectionne equals VIRINT_BENEFICIAIRES the search reruns. Unticking clears the
    ''' text and reruns the search in the same way.
    ''' </summary>
    Private Sub cbosearchVirIntBeneficiairesPourLeGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirIntBeneficiairesPourLeGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchVirIntBeneficiairesPourLeGroupe.Enabled = True Then
                MAJcbosearchVirIntBeneficiairesPourLeGroupe(True, False)
            Else
                cbosearchVirIntBeneficiairesPourLeGroupe.Text = ""
            End If
            ' The search runs only for the beneficiaries node. On other nodes, the reload or clear
            ' still happens but no search follows.
            If gstrNoeudSelectionne = ModuleVIRINT.VIRINT_BENEFICIAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub textboxVIRINT_BENEFICIAIRES_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tesearchVirIntBeneficiairesCodeBenefMin.Enter, tesearchVirIntBeneficiairesCodeBenefMax.Enter, tesearchVirIntBeneficiairesNomMin.Enter, tesearchVirIntBeneficiairesNomMax.Enter, tesearchVirIntBeneficiairesBanqueMin.Enter, tesearchVirIntBeneficiairesBanqueMax.Enter, cesearchVirIntBeneficiairesPourLeGroupe.CheckedChanged, cbosearchVirIntBeneficiairesPourLeGroupe.SelectionChangeCommitted
    End Sub

    ''' <summary>
    ''' Activate button of the international beneficiary-group panel. It only reruns the search.
    ''' </summary>
    Private Sub sbselectionVirIntGroupeDeBenefBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionVirIntGroupeDeBenefBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub textboxVIRINT_GROUPE_BENEF_Enter_Et_chkPrelAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teselectionVirIntGroupeDeBenefCodeBenefMin.Enter, teselectionVirIntGroupeDeBenefCodeBenefMax.Enter, teselectionVirIntGroupeDeBenefNomMin.Enter, teselectionVirIntGroupeDeBenefNomMax.Enter
    End Sub

    ''' <summary>
    ''' Closes the dropped list and repaints the container three levels up before searching, as on
    ''' the other group panels.
    ''' </summary>
    Private Sub cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DroppedDown = False
            cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Shared by DropDown and ParentChanged, so both opening and reparenting reload the
    ''' international group list with Nothing as the third argument.
    ''' </summary>
    Private Sub cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.DropDown, cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntGroupeDeBenefSelectionnezUnGroupe(True, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Applies the typed reference to international group transfers through the routine the euro
    ''' panel also uses, again with an empty first argument.
    ''' </summary>
    Private Sub sbselectionVirIntVirGroupesBoutonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionVirIntVirGroupesBoutonAppliquer.Click
        If blnActiverEvenementsRecherche = True Then
            VirementChangerLibelleReferenceVirementsGroupes("", teselectionVirIntVirGroupesReference.Text)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting loads the international group-transfer list with False as the first argument.
    ''' The DropDown handler below passes True.
    ''' </summary>
    Private Sub cboselectionVirIntVirGroupesSelectionnezUnGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntVirGroupesSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntVirGroupesSelectionnezUnGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionVirIntVirGroupesSelectionnezUnGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntVirGroupesSelectionnezUnGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntVirGroupesSelectionnezUnGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Empties the reference box when a new group is committed, so the next Appliquer click does
    ''' not reuse a reference typed for the previous group. The search then reruns.
    ''' </summary>
    Private Sub cboselectionVirIntVirGroupesSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntVirGroupesSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            teselectionVirIntVirGroupesReference.Text = ""
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' The international in-progress panel adds a currency filter to the group and beneficiary
    ''' filters. Each committed choice reruns the search.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursPourLaDevise_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLaDevise.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged on the currency combo is handled here and again in the next method. A parent
    ''' change therefore reloads the list twice, with False and with True as the first argument.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursPourLaDevise_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLaDevise.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursPourLaDevise(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Attached to both ParentChanged and DropDown, so opening the currency list always reloads it
    ''' first.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursPourLaDevise_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLaDevise.ParentChanged, cboselectionVirIntEncoursPourLaDevise.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursPourLaDevise(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Committing a group reruns the search with the current panel state.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' As with the currency combo, ParentChanged is also handled by the next method, so reparenting
    ''' reloads the group list twice with the two flag values.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursPourLeGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionVirIntEncoursPourLeGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursPourLeGroupe.ParentChanged, cboselectionVirIntEncoursPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Committing a beneficiary code reruns the search immediately.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursCodeBeneficiaireSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursCodeBeneficiaire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting reloads the beneficiary-code list with False as the first argument. Opening it
    ''' passes True.
    ''' </summary>
    Private Sub cboselectionVirIntEncoursCodeBeneficiaire_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursCodeBeneficiaire.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursCodeBeneficiaire(False, False)
        End If
    End Sub

    Private Sub cboselectionVirIntEncoursCodeBeneficiaire_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirIntEncoursCodeBeneficiaire.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirIntEncoursCodeBeneficiaire(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Status boxes for pending, remitted-not-executed and remitted-executed transfers. Because the
    ''' handler is on MouseUp, only mouse interaction reruns the search, not keyboard toggling.
    ''' </summary>
    Private Sub ceselectionVirIntEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionVirIntEncoursEnAttente.MouseUp, ceselectionVirIntEncoursRemisEtNonExecutes.MouseUp, ceselectionVirIntEncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Virements MT101"

    ''' <summary>
    ''' MT101 section: it mirrors the international one, with a waiting-date combo, a beneficiaries
    ''' panel with an optional group, group panels and an in-progress panel.
    ''' </summary>
    Private Sub cbosearchMT101EnAttentePourLaDate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101EnAttentePourLaDate.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' A parent change reloads the MT101 date list with False as the first argument. DropDown
    ''' passes True.
    ''' </summary>
    Private Sub cbosearchMT101EnAttentePourLaDate_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101EnAttentePourLaDate.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchMT101EnAttentePourLaDate(False, False)
        End If
    End Sub

    Private Sub cbosearchMT101EnAttentePourLaDate_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101EnAttentePourLaDate.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchMT101EnAttentePourLaDate(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Activate button of the MT101 beneficiaries panel. It passes no values and reruns the search.
    ''' </summary>
    Private Sub sbsearchMT101BeneficiairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbsearchMT101BeneficiairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Only toggles Enabled on the MT101 group combo. The EnabledChanged handler below then reloads
    ''' or clears the combo and decides whether to search.
    ''' </summary>
    Private Sub cesearchMT101BeneficiairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchMT101BeneficiairesPourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchMT101BeneficiairesPourLeGroupe.Checked = True Then
                cbosearchMT101BeneficiairesPourLeGroupe.Enabled = True
            Else
                cbosearchMT101BeneficiairesPourLeGroupe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the list and repaints three containers up before the search, so the closed list is
    ''' not left drawn during it.
    ''' </summary>
    Private Sub cbosearchMT101BeneficiairesPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101BeneficiairesPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cbosearchMT101BeneficiairesPourLeGroupe.DroppedDown = False
            cbosearchMT101BeneficiairesPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Opening the MT101 group list reloads it with True as the first argument.
    ''' </summary>
    Private Sub cbosearchMT101BeneficiairesPourLeGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101BeneficiairesPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchMT101BeneficiairesPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Resynchronises the combo's Enabled state with the check box after reparenting. Any resulting
    ''' change goes through EnabledChanged and can end in a search.
    ''' </summary>
    Private Sub cbosearchMT101BeneficiairesPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101BeneficiairesPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchMT101BeneficiairesPourLeGroupe.Checked = False Then
                cbosearchMT101BeneficiairesPourLeGroupe.Enabled = False
            Else
                cbosearchMT101BeneficiairesPourLeGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enabling reloads the MT101 group list, and disabling empties its text. The search reruns
    ''' only when gstrNoeudSelectionne equals MT101_BENEFICIAIRES, so changes made while another
    ''' node is shown only update the combo.
    ''' </summary>
    Private Sub cbosearchMT101BeneficiairesPourLeGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchMT101BeneficiairesPourLeGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchMT101BeneficiairesPourLeGroupe.Enabled = True Then
                MAJcbosearchMT101BeneficiairesPourLeGroupe(True, False)
            Else
                cbosearchMT101BeneficiairesPourLeGroupe.Text = ""
            End If
            If gstrNoeudSelectionne = ModuleMT101.MT101_BENEFICIAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub textboxMT101_BENEFICIAIRES_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tesearchMT101BeneficiairesCodeBenefMin.Enter, tesearchMT101BeneficiairesCodeBenefMax.Enter, tesearchMT101BeneficiairesNomMin.Enter, tesearchMT101BeneficiairesNomMax.Enter, tesearchMT101BeneficiairesBanqueMin.Enter, tesearchMT101BeneficiairesBanqueMax.Enter, cesearchMT101BeneficiairesPourLeGroupe.CheckedChanged, cbosearchMT101BeneficiairesPourLeGroupe.SelectionChangeCommitted
    End Sub

    ''' <summary>
    ''' Activate button of the MT101 beneficiary-group panel. It passes nothing and only reruns the
    ''' search.
    ''' </summary>
    Private Sub sbselectionMT101GroupeDeBenefBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionMt101GroupesDeBenefBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub textboxMT101_GROUPE_BENEF_Enter_Et_chkPrelAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teselectionMt101GroupesDeBenefCodeBenefMin.Enter, teselectionMt101GroupesDeBenefCodeBenefMax.Enter, teselectionMt101GroupesDeBenefNomMin.Enter, teselectionMt101GroupesDeBenefNomMax.Enter
    End Sub

    ''' <summary>
    ''' Same close, repaint and search sequence as the other group combos. The combo needs at least
    ''' three ancestor containers.
    ''' </summary>
    Private Sub cboselectionMT101GroupeDeBenefSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DroppedDown = False
            cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Handles both DropDown and ParentChanged, reloading the MT101 group list with Nothing as the
    ''' third argument in either case.
    ''' </summary>
    Private Sub cboselectionMT101GroupeDeBenefSelectionnezUnGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.DropDown, cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101GroupeDeBenefSelectionnezUnGroupe(True, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Passes only the MT101 group reference to the shared transfer routine, with an empty first
    ''' argument as on the euro and international panels.
    ''' </summary>
    Private Sub sbselectionMT101MT101GroupesBoutonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionMT101Mt101GroupesBoutonAppliquer.Click
        If blnActiverEvenementsRecherche = True Then
            VirementChangerLibelleReferenceVirementsGroupes("", teselectionMT101Mt101GroupesReference.Text)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting loads the MT101 group-transfer list with False as the first argument. Opening it
    ''' passes True.
    ''' </summary>
    Private Sub cboselectionMT101MT101GroupesSelectionnezUnGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101Mt101GroupesSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101MT101GroupesSelectionnezUnGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionMT101MT101GroupesSelectionnezUnGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101Mt101GroupesSelectionnezUnGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101MT101GroupesSelectionnezUnGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Clears the MT101 reference box when another group is committed, then reruns the search.
    ''' </summary>
    Private Sub cboselectionMT101MT101GroupesSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            teselectionMT101Mt101GroupesReference.Text = ""
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' The MT101 in-progress panel has currency, group, beneficiary-code and status filters. Each
    ''' committed choice reruns the search right away.
    ''' </summary>
    Private Sub cboselectionMT101EncoursPourLaDevise_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLaDevise.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged for the MT101 currency combo is handled here and again in the next method,
    ''' which causes two reloads with different first arguments.
    ''' </summary>
    Private Sub cboselectionMT101EncoursPourLaDevise_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLaDevise.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursPourLaDevise(False, False)
        End If
    End Sub

    Private Sub cboselectionMT101EncoursPourLaDevise_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLaDevise.ParentChanged, cboselectionMT101EncoursPourLaDevise.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursPourLaDevise(True, False)
        End If
    End Sub

    Private Sub cboselectionMT101EncoursPourLeGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' The group combo has the same double ParentChanged handling as the currency combo above. A
    ''' reparenting triggers both the False and the True reload.
    ''' </summary>
    Private Sub cboselectionMT101EncoursPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursPourLeGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionMT101EncoursPourLeGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursPourLeGroupe.ParentChanged, cboselectionMT101EncoursPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Committing a beneficiary code reruns the search.
    ''' </summary>
    Private Sub cboselectionMT101EncoursCodeBeneficiaireSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursCodeBenef.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting reloads the MT101 beneficiary-code list with False as the first argument.
    ''' DropDown passes True.
    ''' </summary>
    Private Sub cboselectionMT101EncoursCodeBeneficiaire_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursCodeBenef.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursCodeBeneficiaire(False, False)
        End If
    End Sub

    Private Sub cboselectionMT101EncoursCodeBeneficiaire_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionMT101EncoursCodeBenef.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionMT101EncoursCodeBeneficiaire(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The MT101 status boxes rerun the search on MouseUp, so a keyboard toggle does not trigger
    ''' it.
    ''' </summary>
    Private Sub ceselectionMT101EncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionMT101EncoursEnAttente.MouseUp, ceselectionMT101EncoursRemisEtNonExecutes.MouseUp, ceselectionMT101EncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Prélèvement"

    ''' <summary>
    ''' Direct-debit section: the waiting panel filters on an execution-date combo, which is
    ''' reloaded on ParentChanged and DropDown and searched on commit.
    ''' </summary>
    Private Sub cbosearchPrelEnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelEnAttenteDateExecution.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' A parent change reloads the execution-date list with False as the first argument. Opening it
    ''' passes True.
    ''' </summary>
    Private Sub cbosearchPrelEnAttenteDateExecution_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelEnAttenteDateExecution.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchPrelEnAttenteDateExecution(False, False)
        End If
    End Sub

    Private Sub cbosearchPrelEnAttenteDateExecution_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelEnAttenteDateExecution.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchPrelEnAttenteDateExecution(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Activate button of the recipients panel. It passes nothing and only reruns the search.
    ''' </summary>
    Private Sub sbsearchPrelDestinatairesBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbsearchPrelDestinatairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Ticking the group box enables the recipient group combo, and unticking disables it. The
    ''' reload, the clearing and the search follow from the EnabledChanged handler below.
    ''' </summary>
    Private Sub cesearchPrelDestinatairesPourLeGroupe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchPrelDestinatairesPourLeGroupe.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchPrelDestinatairesPourLeGroupe.Checked = True Then
                cbosearchPrelDestinatairesGroupe.Enabled = True
            Else
                cbosearchPrelDestinatairesGroupe.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the recipient group list and repaints three containers up before searching. The combo
    ''' must be nested at least that deep.
    ''' </summary>
    Private Sub cbosearchPrelDestinatairesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelDestinatairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cbosearchPrelDestinatairesGroupe.DroppedDown = False
            cbosearchPrelDestinatairesGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchPrelDestinatairesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelDestinatairesGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchPrelDestinatairesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' After reparenting, Enabled is reset from the check box. If the value changes, EnabledChanged
    ''' runs and may trigger a search.
    ''' </summary>
    Private Sub cbosearchPrelDestinatairesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelDestinatairesGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchPrelDestinatairesPourLeGroupe.Checked = False Then
                cbosearchPrelDestinatairesGroupe.Enabled = False
            Else
                cbosearchPrelDestinatairesGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enabling reloads the recipient group list, and disabling clears its text. The search then
    ''' reruns only when the recipients node PREL_DESTINATAIRES is the one selected.
    ''' </summary>
    Private Sub cbosearchPrelDestinatairesGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchPrelDestinatairesGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchPrelDestinatairesGroupe.Enabled = True Then
                MAJcbosearchPrelDestinatairesGroupe(True, False)
            Else
                cbosearchPrelDestinatairesGroupe.Text = ""
            End If
            If gstrNoeudSelectionne = ModulePrelevement.PREL_DESTINATAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    Private Sub textboxPREL_DESTINATAIRES_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tesearchPrelDestinatairesCodeDestinataireMin.Enter, tesearchPrelDestinatairesCodeDestinataireMax.Enter, tesearchPrelDestinatairesNomMin.Enter, tesearchPrelDestinatairesNomMax.Enter, tesearchPrelDestinatairesCodePostalMin.Enter, tesearchPrelDestinatairesCodePostalMax.Enter, cesearchPrelDestinatairesPourLeGroupe.CheckedChanged, cbosearchPrelDestinatairesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
        End If
    End Sub

    ''' <summary>
    ''' The show-only option of the recipients panel reruns the search on every change of its check
    ''' state, with no apply button needed.
    ''' </summary>
    Private Sub cesearchPrelDestinatairesAfficherUniquement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cesearchPrelDestinatairesAfficherUniquement.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Activate button of the recipient-group panel. It only reruns the search.
    ''' </summary>
    Private Sub sbselectionPrelGroupeDeDestBoutonActiver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionPrelGroupeDeDestBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub textboxPREL_GROUPE_DEST_Enter_Et_chkPrelAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles teselectionPrelGroupeDeDestCodeDestinataireMin.Enter, teselectionPrelGroupeDeDestCodeDestinataireMax.Enter, teselectionPrelGroupeDeDestNomMin.Enter, teselectionPrelGroupeDeDestNomMax.Enter, ceselectionPrelGroupeDeDestAfficherPrelAuto.CheckedChanged
        If blnActiverEvenementsRecherche = True Then
        End If
    End Sub

    ''' <summary>
    ''' Same close, repaint and search sequence as the other group combos. It needs three ancestor
    ''' containers.
    ''' </summary>
    Private Sub cboselectionPrelGroupeDeDestSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DroppedDown = False
            cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Shared by DropDown and ParentChanged, so both reload the recipient group list with Nothing
    ''' as the third argument.
    ''' </summary>
    Private Sub cboselectionPrelGroupeDeDestSelectionnezUnGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DropDown, cboselectionPrelGroupeDeDestSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelGroupeDeDestSelectionnezUnGroupe(True, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Month combo of the automatic generation panel. It closes the list and repaints three
    ''' containers up, then reruns the search so the chosen month takes effect at once.
    ''' </summary>
    Private Sub cboselectionPrelGenerationAutoMois_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoMois.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionPrelGenerationAutoMois.DroppedDown = False
            cboselectionPrelGenerationAutoMois.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged for the month combo is also handled by the next method, so a reparenting
    ''' reloads the month list twice, with False and with True as the first argument.
    ''' </summary>
    Private Sub cboselectionPrelGenerationAutoMois_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoMois.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelGenerationAutoMois(False, False)
        End If
    End Sub

    Private Sub cboselectionPrelGenerationAutoMois_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoMois.ParentChanged, cboselectionPrelGenerationAutoMois.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelGenerationAutoMois(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Group combo of the automatic generation panel. It closes, repaints and searches in the same
    ''' order as the month combo.
    ''' </summary>
    Private Sub cboselectionPrelGenerationAutoGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionPrelGenerationAutoGroupe.DroppedDown = False
            cboselectionPrelGenerationAutoGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to ParentChanged only and reloads with False as
    ''' the first argument. DropDown is handled separately below.
    ''' </summary>
    Private Sub cboselectionPrelGenerationAutoGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelGenerationAutoGroupe(False, False)
        End If
    End Sub
    ''' <summary>
    ''' Opening the generation group list reloads it with True as the first argument.
    ''' </summary>
    Private Sub cboselectionPrelGenerationAutoGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelGenerationAutoGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelGenerationAutoGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the transfer panels, the debit group panel sends both the typed label and the typed
    ''' reference to PrelevementChangerLibelleReferencePrelevementsGroupes.
    ''' </summary>
    Private Sub sbselectionPrelPrelGroupesBoutonAppliquer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbselectionPrelPrelGroupesBoutonAppliquer.Click
        If blnActiverEvenementsRecherche = True Then
            PrelevementChangerLibelleReferencePrelevementsGroupes(teselectionPrelPrelGroupesLibelle.Text, teselectionPrelPrelGroupesReference.Text)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting loads the debit group list with False as the first argument. Opening it passes
    ''' True.
    ''' </summary>
    Private Sub cboselectionPrelPrelGroupesGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelPrelGroupesGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelPrelGroupesGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionPrelPrelGroupesGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelPrelGroupesGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelPrelGroupesGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Empties both the label and the reference boxes when another group is committed, so values
    ''' typed for the previous group are not applied to the new one. The search then reruns.
    ''' </summary>
    Private Sub cboselectionPrelPrelGroupesGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelPrelGroupesGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            teselectionPrelPrelGroupesLibelle.Text = ""
            teselectionPrelPrelGroupesReference.Text = ""
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Debit in-progress panel: committing a group reruns the search.
    ''' </summary>
    Private Sub cboselectionPrelEncoursGroupe_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelEncoursGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' ParentChanged on this combo is also handled by the next method, so reparenting reloads the
    ''' group list twice, with False and with True as the first argument.
    ''' </summary>
    Private Sub cboselectionPrelEncoursGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelEncoursGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelEncoursGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionPrelEncoursGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelEncoursGroupe.ParentChanged, cboselectionPrelEncoursGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelEncoursGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Committing a recipient code reruns the search immediately.
    ''' </summary>
    Private Sub cboselectionPrelEncoursCodeDestinataireSelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelEncoursCodeDestinataire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Reparenting reloads the recipient-code list with False as the first argument.
    ''' </summary>
    Private Sub cboselectionPrelEncoursCodeDestinataire_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionPrelEncoursCodeDestinataire.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionPrelEncoursCodeDestinataire(False, False)
        End If
    End Sub

#End Region

End Module
