' Event handlers for the multi-criteria search panels of the statement (relevé), transmission and
' parapheur screens. Most handlers run only while blnActiverEvenementsRecherche is True, update
' shared globals (selected company, bank, account, period, date, display flags), refresh dependent
' combos through the MAJcbo… routines and then rerun the search with RechercheTraitementRecherche.
' Company, bank and account combos cascade, so a higher-level commit refreshes every level below
' it before the search runs. Some choices are saved to bpeuro.ini or to My.Settings.Preference so
' they survive a restart. The outbox and pending-file panels skip the flag and call their own
' search routines directly.
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Filtering
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.BarItem
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraVerticalGrid.Rows


Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.Divers
Imports TurboDLL.SEPA
Imports TurboDLL.Virements
Imports TurboDLL.Entreprise
Imports TurboDLL.Paiement
Imports TurboDLL.Reglement
Imports TurboDLL.Interface
Imports TurboDLL.Telesurveillance
Imports TurboDLL.Releve
Imports TurboDLL.Rapprochement
Imports TurboDLL.Dossier_comptable
Imports TurboDLL.Simulation
Imports TurboDLL.Sauvegarde
Imports TurboDLL.Avis_Emis
Imports TurboDLL.AccesModules
Imports TurboDLL.RemisesATraiter
Imports ClassImpression
Imports System.Reflection
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop


Partial Module Recherche

#Region "Recherche multicritères"

#Region "Mise en place de la recherche"

#Region "Recherche multicritères - Edition de releves"

#Region "Sélection d'une recherche par bloc sur la toolbar"


    ''' <summary>
    ''' One handler serves the five cash-flow checkboxes. It first derives
    ''' gblnAfficherComptePlacement: it starts from NumeroSerie.Placement_OPCVM and, only when that
    ''' is True, narrows it to the placement checkbox of the node being shown
    ''' (REL_TABLEAU_DE_TRESORERIE or REL_TABLEAU_DE_TRESORERIE_DETAILLE), or False for any other
    ''' node. It then keeps the two placement checkboxes in step, saves preferences, persists the
    ''' forecast-balance choice, and reruns the search.
    ''' </summary>
    Private Sub CheckBoxREL_TABLEAU_DE_TRESORERIE_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ceselectionReleveTabTresoDetailleComptesPlacement.CheckedChanged, _
        ceselectionReleveTabTresoInclueComptePlacement.CheckedChanged, _
        ceselectionReleveTabTresoSoldeComptable.CheckedChanged, _
        ceselectionReleveTabTresoSoldePrevisionnel.CheckedChanged, _
        ceselectionReleveTabTresoSoldeValeur.CheckedChanged
        If blnActiverEvenementsRecherche Then

            ' If the placement feature flag is False, the checkboxes are not read and the flag
            ' stays False whatever they show.
            gblnAfficherComptePlacement = NumeroSerie.Placement_OPCVM
            If gblnAfficherComptePlacement Then
                If Not ceselectionReleveTabTresoInclueComptePlacement Is Nothing AndAlso gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
                    gblnAfficherComptePlacement = ceselectionReleveTabTresoInclueComptePlacement.Checked
                ElseIf Not ceselectionReleveTabTresoDetailleComptesPlacement Is Nothing AndAlso gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
                    gblnAfficherComptePlacement = ceselectionReleveTabTresoDetailleComptesPlacement.Checked
                Else
                    gblnAfficherComptePlacement = False
                End If
            End If

            ' The flag is cleared before the sibling placement box is set, because that box is
            ' handled by this same method. Without this, setting Checked would re-enter here and
            ' start a second search. It is set back to True just before the search runs.
            blnActiverEvenementsRecherche = False
            ' Both placement checkboxes must exist. The box of the current node is the source and
            ' the other is overwritten. For example, unticking the "include" box on the plain
            ' table also unticks the detailed one.
            If Not ceselectionReleveTabTresoInclueComptePlacement Is Nothing AndAlso Not ceselectionReleveTabTresoDetailleComptesPlacement Is Nothing Then
                If gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
                    ceselectionReleveTabTresoDetailleComptesPlacement.Checked = ceselectionReleveTabTresoInclueComptePlacement.Checked
                Else
                    ceselectionReleveTabTresoInclueComptePlacement.Checked = ceselectionReleveTabTresoDetailleComptesPlacement.Checked
                End If
            End If

            ' Preferences are only written from the plain treasury table, keyed by each checkbox's
            ' control Name. Changes made while the detailed node is selected are not saved here.
            If gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
                My.Settings.Preference.SetValeurCoche(ceselectionReleveTabTresoSoldeComptable.Name, ceselectionReleveTabTresoSoldeComptable.Checked)
                My.Settings.Preference.SetValeurCoche(ceselectionReleveTabTresoSoldePrevisionnel.Name, ceselectionReleveTabTresoSoldePrevisionnel.Checked)
                My.Settings.Preference.SetValeurCoche(ceselectionReleveTabTresoSoldeValeur.Name, ceselectionReleveTabTresoSoldeValeur.Checked)
                My.Settings.Preference.SetValeurCoche(ceselectionReleveTabTresoInclueComptePlacement.Name, ceselectionReleveTabTresoInclueComptePlacement.Checked)
            End If

            ' Only the forecast-balance checkbox updates gintAfficherSoldesPrevisionnels (1
            ' ticked, 0 not). The value is also written to GENERAL/AfficherSoldesPrevisionnels in
            ' bpeuro.ini in the application folder, so a restart keeps the choice.
            If sender Is ceselectionReleveTabTresoSoldePrevisionnel Then
                If ceselectionReleveTabTresoSoldePrevisionnel.Checked Then
                    gintAfficherSoldesPrevisionnels = 1
                Else
                    gintAfficherSoldesPrevisionnels = 0
                End If
                ' ecriture du log pour sauvegarder le choix entre les deux vues
                Dim strFichier As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
                Dim GBPEuroIni As New GestionFichierIni(strFichier)
                GBPEuroIni.EcrireINI("GENERAL", "AfficherSoldesPrevisionnels", gintAfficherSoldesPrevisionnels)
            End If

            blnActiverEvenementsRecherche = True
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#Region "Module REL_TABLEAU_DE_TRESORERIE"

    ''' <summary>
    ''' An account-group value of "-1" re-enables the bank, account and company combos. Any other
    ''' group disables them and resets each to index 0, so the group alone drives the search. The
    ''' search is rerun in both cases.
    ''' </summary>
    Private Sub lueselectionReleveTabTresoGroupeCompte_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lueselectionReleveTabTresoGroupeCompte.EditValueChanged
        If blnActiverEvenementsRecherche Then
            If lueselectionReleveTabTresoGroupeCompte.EditValue.ToString = "-1" Then
                cboselectionReleveTabTresoBanque.Enabled = True
                cboselectionReleveTabTresoCompteBancaire.Enabled = True
                cboselectionReleveTabTresoSociete.Enabled = True
            Else
                cboselectionReleveTabTresoBanque.Enabled = False
                cboselectionReleveTabTresoBanque.SelectedIndex = 0
                cboselectionReleveTabTresoCompteBancaire.Enabled = False
                cboselectionReleveTabTresoCompteBancaire.SelectedIndex = 0
                cboselectionReleveTabTresoSociete.Enabled = False
                cboselectionReleveTabTresoSociete.SelectedIndex = 0
            End If
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#Region "MODIFICATION DES COMBOS SOCIETE / BANQUE et  COMPTE BANCAIRE"

    ''' <summary>
    ''' A company commit cascades downward. The bank list is rebuilt first, then the account list,
    ''' so both reflect the new company before the search reads them.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleSociete_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleSociete.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleBanque(False, False)
            MAJcboselectionReleveTabTresoDetailleCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' SelectedValueChanged also fires for programmatic selection changes, unlike
    ''' SelectionChangeCommitted. This keeps gintSocieteSelectionne in step without running a
    ''' search. When the value is missing or "-1", the previous company code is kept.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleSociete_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleSociete.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            If Not IsNothing(cboselectionReleveTabTresoDetailleSociete.SelectedValue) Then
                If cboselectionReleveTabTresoDetailleSociete.SelectedValue.ToString <> "-1" Then
                    ' The selected item is read as a DataRowView, so the combo's source must be a
                    ' data table that has a SOC_CODE column.
                    Dim drvReleveTabTresoDetailleSociete As DataRowView = cboselectionReleveTabTresoDetailleSociete.SelectedItem
                    gintSocieteSelectionne = CType(drvReleveTabTresoDetailleSociete("SOC_CODE"), Integer)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the combo is re-parented, its list is refilled with (False, False). The DropDown
    ''' handler below refills with True as the first argument just before the list opens.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleSociete_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleSociete.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleSociete(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveTabTresoDetailleSociete_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleSociete.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleSociete(True, False)
        End If
    End Sub

    ''' <summary>
    ''' A bank commit only rebuilds the account list below it. The company above is left as it is.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleBanque_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleBanque.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' strBanqueReleve takes the raw SelectedValue with no check, so an empty selection passes
    ''' through unchanged.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleBanque_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleBanque.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            strBanqueReleve = cboselectionReleveTabTresoDetailleBanque.SelectedValue
        End If
    End Sub

    Private Sub cboselectionReleveTabTresoDetailleBanque_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleBanque.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleBanque(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveTabTresoDetailleBanque_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleBanque.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleBanque(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The bank is derived again from the chosen account through
    ''' RecupererBanqueDuCompteSelectionne. This keeps strBanqueReleve consistent even if the bank
    ''' combo shows something else.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleCompteBancaire_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleCompteBancaire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            intCompteSelectionReleve = cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValue
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(intCompteSelectionReleve, False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Same account-to-bank derivation as the commit handler, but without a search. This covers
    ''' selection changes made by code.
    ''' </summary>
    Private Sub cboselectionReleveTabTresoDetailleCompteBancaire_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValueChanged
        If blnActiverEvenementsRecherche Then
            intCompteSelectionReleve = cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValue
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(intCompteSelectionReleve, False, False)
        End If
    End Sub

    Private Sub cboselectionReleveTabTresoDetailleCompteBancaire_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleCompteBancaire(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveTabTresoDetailleCompteBancaire_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveTabTresoDetailleCompteBancaire.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveTabTresoDetailleCompteBancaire(True, False)
        End If
    End Sub


#End Region

#Region "MODIFICATION DES DATES DU RELEVE"

    ''' <summary>
    ''' One handler covers the start-date edit and the period combo. Only a change coming from the
    ''' period combo stores its text in strPeriodeReleve and writes it to RELEVE/COMBOPERIODE. Only
    ''' a change coming from the date edit updates dateSelectionReleve. MAJDateSelectionnee then
    ''' recomputes the selection before every search, whichever control fired.
    ''' </summary>
    Private Sub deselectionReleveTabTresoDetailleDateDebutMin_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles deselectionReleveTabTresoDetailleDateDebutMin.DateTimeChanged, _
        deselectionReleveTabTresoDetailleDateDebutMin.ParentChanged, cboselectionReleveTabTresoDetaillePeriode.ParentChanged, cboselectionReleveTabTresoDetaillePeriode.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            If sender Is cboselectionReleveTabTresoDetaillePeriode Then
                strPeriodeReleve = cboselectionReleveTabTresoDetaillePeriode.Text
                ' Sauvegarde du dernier choix de période dans le Ini
                GBPEuroIni.EcrireINI("RELEVE", "COMBOPERIODE", strPeriodeReleve)
            End If
            If sender Is deselectionReleveTabTresoDetailleDateDebutMin Then
                dateSelectionReleve = deselectionReleveTabTresoDetailleDateDebutMin.DateTime
            End If
            MAJDateSelectionnee()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Module REL_TABLEAU_DE_TRESORERIE_DETAILLE"
    ''' <summary>
    ''' Handles the forecast and realised entry checkboxes of the detailed table. Only the forecast
    ''' box sets gintAfficherEcrituresPrevisionnelles (1/0) and saves it to
    ''' GENERAL/AfficherEcrituresPrevisionnelles. Both boxes rerun the search.
    ''' </summary>
    Private Sub CheckBoxREL_TABLEAU_DE_TRESORERIE_DETAILLE_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.CheckedChanged, _
        ceselectionReleveTabTresoDetailleEcrituresRealisees.CheckedChanged

        If blnActiverEvenementsRecherche Then
            If sender Is ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles Then
                If ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked Then
                    gintAfficherEcrituresPrevisionnelles = 1
                Else
                    gintAfficherEcrituresPrevisionnelles = 0
                End If
                ' ecriture du log pour sauvegarder le choix entre les deux vues
                Dim strFichier As String = My.Application.Info.DirectoryPath & "\bpeuro.ini"
                Dim GBPEuroIni As New GestionFichierIni(strFichier)
                GBPEuroIni.EcrireINI("GENERAL", "AfficherEcrituresPrevisionnelles", gintAfficherEcrituresPrevisionnelles)
            End If
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Choosing an account group in the detailed table locks the company, bank and account combos
    ''' and stores in the lookup's Tag the comma-separated DOS_CODE values of the group's accounts.
    ''' The "-1" value unlocks the combos and clears Tag to Nothing.
    ''' </summary>
    Private Sub lueselectionReleveTabTresoDetailleGroupeDeCompte_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValueChanged
        If blnActiverEvenementsRecherche Then
            Dim dtbGroupeCompte As DataTable
            Dim strRequete As String
            Dim strCodeCorrespondants As String

            If lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue.ToString = "-1" Then
                cboselectionReleveTabTresoDetailleBanque.Enabled = True
                cboselectionReleveTabTresoDetailleCompteBancaire.Enabled = True
                cboselectionReleveTabTresoDetailleSociete.Enabled = True
                lueselectionReleveTabTresoDetailleGroupeDeCompte.Tag = Nothing
            Else
                cboselectionReleveTabTresoDetailleBanque.Enabled = False
                cboselectionReleveTabTresoDetailleBanque.SelectedIndex = 0
                cboselectionReleveTabTresoDetailleCompteBancaire.Enabled = False
                cboselectionReleveTabTresoDetailleCompteBancaire.SelectedIndex = 0
                cboselectionReleveTabTresoDetailleSociete.Enabled = False
                cboselectionReleveTabTresoDetailleSociete.SelectedIndex = 0

                ' The group id is turned into a whole number with Val then CLng before it is
                ' placed in the query text. For example "12" gives 12 and text that does not start
                ' with digits gives 0.
                strRequete = "SELECT VIR_EQUI.DOS_CODE AS DOS_CODE FROM VIR_EQUI, GROUPE_EQUILIBRAGE " & _
                            " WHERE VIR_EQUI.ID_GROUPE=GROUPE_EQUILIBRAGE.ID AND " & _
                            " GROUPE_EQUILIBRAGE.ID=" & CLng(Val(lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue.ToString)) & ";"
                dtbGroupeCompte = RecupererDonneesBase(strRequete, ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

                ' The list is built by appending codes. Rows with DOS_CODE 3, 7 and 12 give
                ' "3,7,12". A group with no rows leaves Tag as Nothing, the same as when no group
                ' is chosen.
                strCodeCorrespondants = Nothing
                For Each drbGroupeCompte As DataRow In dtbGroupeCompte.Rows
                    If strCodeCorrespondants Is Nothing Then
                        strCodeCorrespondants = drbGroupeCompte("DOS_CODE").ToString
                    Else
                        strCodeCorrespondants = strCodeCorrespondants & "," & drbGroupeCompte("DOS_CODE").ToString
                    End If
                Next

                lueselectionReleveTabTresoDetailleGroupeDeCompte.Tag = strCodeCorrespondants
            End If

            RechercheTraitementRecherche(False, False, True)

        End If
    End Sub

#End Region

#Region "Module REL_REPONSE_AUX_LCR"

    ''' <summary>
    ''' The toolbar is switched only in the two exclusive states: LCR shown without history, or
    ''' history shown without LCR. When both boxes are ticked or both are unticked, the toolbar is
    ''' left as it was. The company and account lists are refilled before the search.
    ''' </summary>
    Private Sub EvenementsREL_REPONSE_AUX_LCR_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.CheckedChanged
        If blnActiverEvenementsRecherche Then
            ' Mise à jour de la toolbar pour griser les actions sur l'historique
            If ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Checked = True And ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Checked = False Then
                ToolbarModifierToolbar(False)
            End If
            If ceselectionReleveReponseAuxLCRAPayerAfficherLesLCR.Checked = False And ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Checked = True Then
                ToolbarModifierToolbar(True)
            End If

            MAJcboselectionReleveReponseAuxLCRAPayerSociete(False, False)
            MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionReleveReponseAuxLCRAPayerSociete_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerSociete.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            ' The value -1 does not overwrite gintSocieteSelectionne. The account list is still
            ' rebuilt for whatever company is now shown.
            If CType(cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue, Integer) <> -1 Then
                gintSocieteSelectionne = CType(cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue, Integer)
            End If
            MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(False, False)
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionReleveReponseAuxLCRAPayerSociete_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerSociete.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveReponseAuxLCRAPayerSociete(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveReponseAuxLCRAPayerSociete_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerSociete.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveReponseAuxLCRAPayerSociete(True, False)
        End If
    End Sub

    ''' <summary>
    ''' After the account and its bank are resolved, MAJRIBREL_REPONSE_AUX_LCR runs before the
    ''' search, so the search sees the refreshed account details.
    ''' </summary>
    Private Sub cboselectionReleveReponseAuxLCRAPayerCompteBancaire_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            intCompteSelectionReleve = cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue
            strBanqueReleve = RecupererBanqueDuCompteSelectionne(intCompteSelectionReleve, False, False)
            MAJRIBREL_REPONSE_AUX_LCR()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionReleveReponseAuxLCRAPayerCompteBancaire_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(False, False)
        End If
    End Sub

    Private Sub cboselectionReleveReponseAuxLCRAPayerCompteBancaire_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(True, False)
        End If
    End Sub

    ''' <summary>
    ''' This handler has no blnActiverEvenementsRecherche guard, so it also saves and searches on
    ''' programmatic changes. The Checked value is written to
    ''' Portefeuille/AfficherCompteAvecLCRAPayer. Both combos are refilled before the search because
    ''' the filter changes which entries they list.
    ''' </summary>
    Private Sub ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.CheckedChanged
        Dim inifile As New GestionFichierIni(IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        inifile.EcrireINI("Portefeuille", "AfficherCompteAvecLCRAPayer", ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked)
        MAJcboselectionReleveReponseAuxLCRAPayerSociete(False, False)
        MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(False, False)
        RechercheTraitementRecherche(False, False, True)
    End Sub

#End Region


#End Region

#Region "Recherche multicritères - Edition de transmissions"

#Region "Sélection d'une recherche par bloc sur la toolbar"

#Region "Module TRANS_OPERATIONS"

    ''' <summary>
    ''' A server commit only reruns the search. The list itself is refilled by the ParentChanged and
    ''' DropDown handlers below.
    ''' </summary>
    Private Sub cboselectionTransmissionOperationsServeur_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionTransmissionOperationsServeur.SelectionChangeCommitted
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionTransmissionOperationsServeur_ParentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionTransmissionOperationsServeur.ParentChanged
        If blnActiverEvenementsRecherche Then
            MAJcboselectionTransmissionOperationsServeur(False, False)
        End If
    End Sub

    Private Sub cboselectionTransmissionOperationsServeur_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboselectionTransmissionOperationsServeur.DropDown
        If blnActiverEvenementsRecherche Then
            MAJcboselectionTransmissionOperationsServeur(True, False)
        End If
    End Sub

    ''' <summary>
    ''' These three CheckEdits act as a choice group. Only the one becoming checked triggers the
    ''' search, so switching from one option to another runs a single search instead of one for the
    ''' uncheck and one for the check.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceselectionTransmissionOperationsOperationsDontLeFichier.CheckedChanged, _
        ceselectionTransmissionOperationsOperationsRetourUniquement.CheckedChanged, _
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.CheckedChanged
        If blnActiverEvenementsRecherche Then
            If CType(sender, DevExpress.XtraEditors.CheckEdit).Checked = True Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list handed to FormChoixColonnes always holds the operation ID column. FLUX_VALIDE is
    ''' added when TSS is not licensed or TSS.IsSuiteActive is False. FLUX_SIGNE is added when
    ''' Parapheur is not licensed or its activity check is False; both conditions reduce to "not
    ''' licensed or not active". The dialog is modal and disposed by Using when it closes.
    ''' </summary>
    Private Sub sbSelectionTransmissionOperationChoixColonnes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbSelectionTransmissionOperationChoixColonnes.Click
        Dim listGridColumn As New List(Of GridColumn)
        listGridColumn.Add(colTransmissionOperationsFrame2GrilleID_OPERATION)
        If Not AccesModules.NumeroSerie.TSS OrElse (TurboDLL.AccesModules.NumeroSerie.TSS AndAlso Not TSS.IsSuiteActive()) Then
            listGridColumn.Add(colTransmissionOperationsFrame2GrilleFLUX_VALIDE)
        End If
        If Not AccesModules.NumeroSerie.Parapheur OrElse (TurboDLL.AccesModules.NumeroSerie.Parapheur AndAlso Not ParapheurValideur.Parapheur_fct_Parapheur_Active()) Then
            listGridColumn.Add(colTransmissionOperationsFrame2GrilleFLUX_SIGNE)
        End If

        Using choix As New FormChoixColonnes(gvFrame2TransmissionOperations, listGridColumn.ToArray())
            choix.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Column chooser for the SMR flow-tracking grid. Only the DRE_NUM column is handed to
    ''' FormChoixColonnes.
    ''' </summary>
    Private Sub sbSelectionSMRSuiviFluxChoixColonnes_Click(sender As Object, e As EventArgs) Handles sbSelectionSMRSuiviFluxChoixColonnes.Click
        Dim listGridColumn As New List(Of GridColumn)
        listGridColumn.Add(colSMR_SuiviFluxFrame2GrilleDRE_NUM)

        Using choix As New FormChoixColonnes(gvFrame2SMR_SuiviFlux, listGridColumn.ToArray())
            choix.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Toggles the detail panel. From Both it goes to Panel1 only. From any other state it goes
    ''' back to Both. Each switch writes the new state to SEPAmail/AfficherDetailSuiviDemandes.
    ''' </summary>
    Private Sub sbSelectionSMRSuiviFluxAfficherMasquerDetail_Click(sender As Object, e As EventArgs) Handles sbSelectionSMRSuiviFluxAfficherMasquerDetail.Click
        If gfrmMainForm.SplitContainerControl2.PanelVisibility = SplitPanelVisibility.Both Then
            gfrmMainForm.SplitContainerControl2.PanelVisibility = SplitPanelVisibility.Panel1
            ' ecriture du log pour sauvegarder le choix
            GBPEuroIni.EcrireINI("SEPAmail", "AfficherDetailSuiviDemandes", False)
        Else
            gfrmMainForm.SplitContainerControl2.PanelVisibility = SplitPanelVisibility.Both
            ' ecriture du log pour sauvegarder le choix
            GBPEuroIni.EcrireINI("SEPAmail", "AfficherDetailSuiviDemandes", True)
        End If
    End Sub

    ''' <summary>
    ''' Same column-chooser pattern for the mandate grids, with the mandate ID as the only column
    ''' passed in. The B2B handler below works on its own grid and column.
    ''' </summary>
    Private Sub sbselectionEuroPrelGestionDesMandatsChoixColonnes_Click(sender As Object, e As EventArgs) Handles sbselectionEuroPrelGestionDesMandatsChoixColonnes.Click
        Dim listGridColumn As New List(Of GridColumn)
        listGridColumn.Add(colSDDGestionDesMandatsFrame2GrilleID_MANDAT)

        Using choix As New FormChoixColonnes(gvFrame2SDDGestionDesMandats, listGridColumn.ToArray())
            choix.ShowDialog()
        End Using
    End Sub

    Private Sub sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes_Click(sender As Object, e As EventArgs) Handles sbselectionEuroPrel_B2BGestionDesMandatsChoixColonnes.Click
        Dim listGridColumn As New List(Of GridColumn)
        listGridColumn.Add(colSDD_B2BGestionDesMandatsFrame2GrilleID_MANDAT)

        Using choix As New FormChoixColonnes(gvFrame2SDD_B2BGestionDesMandats, listGridColumn.ToArray())
            choix.ShowDialog()
        End Using
    End Sub


#End Region

#End Region

#Region "Module TRANS_BOITE_ENVOI"

    ''' <summary>
    ''' The outbox filters have no blnActiverEvenementsRecherche guard. Every edit, including
    ''' programmatic ones, reruns RechercheTraitementRechercheTRANS_BOITE_ENVOI with Nothing.
    ''' </summary>
    Private Sub cbeSelectionTransmissionBoiteEnvoiTypeOperation_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionTransmissionBoiteEnvoiTypeOperation.EditValueChanged
        RechercheTraitementRechercheTRANS_BOITE_ENVOI(Nothing)
    End Sub

    Private Sub lueSelectionTransmissionBoiteEnvoiNomFichier_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionTransmissionBoiteEnvoiNomFichier.EditValueChanged
        RechercheTraitementRechercheTRANS_BOITE_ENVOI(Nothing)
    End Sub

    Private Sub lueSelectionTransmissionBoiteEnvoiSignatureValidation_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionTransmissionBoiteEnvoiSignature.EditValueChanged, cbeSelectionTransmissionBoiteEnvoiValidation.EditValueChanged
        RechercheTraitementRechercheTRANS_BOITE_ENVOI(Nothing)
    End Sub

    ''' <summary>
    ''' The typed file name is handed to SaveSaisieSemiAuto only when focus leaves the combo, not on
    ''' each keystroke. The same is done for the action and pending-file combos further down.
    ''' </summary>
    Private Sub cbeSelectionTransmissionBoiteEnvoiNomFichier_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionTransmissionBoiteEnvoiNomFichier.Leave
        SaveSaisieSemiAuto(cbeSelectionTransmissionBoiteEnvoiNomFichier)
    End Sub

    ''' <summary>
    ''' Same optional-column rule as the operations grid, applied to the outbox grid with the line
    ''' ID column as the fixed entry.
    ''' </summary>
    Private Sub sbSelectionTransmissionBoiteEnvoiChoixColonnes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbSelectionTransmissionBoiteEnvoiChoixColonnes.Click
        Dim listGridColumn As New List(Of GridColumn)
        listGridColumn.Add(colTransmissionBoiteEnvoiFrame2GrilleID_LIGNE)
        If Not AccesModules.NumeroSerie.TSS OrElse (TurboDLL.AccesModules.NumeroSerie.TSS AndAlso Not TSS.IsSuiteActive()) Then
            listGridColumn.Add(colTransmissionBoiteEnvoiFrame2GrilleFLUX_VALIDE)
        End If
        If Not AccesModules.NumeroSerie.Parapheur OrElse (TurboDLL.AccesModules.NumeroSerie.Parapheur AndAlso Not ParapheurValideur.Parapheur_fct_Parapheur_Active()) Then
            listGridColumn.Add(colTransmissionBoiteEnvoiFrame2GrilleFLUX_SIGNE)
        End If

        Using choix As New FormChoixColonnes(gvFrame2TransmissionBoiteEnvoi, listGridColumn.ToArray())
            choix.ShowDialog()
        End Using
    End Sub
#End Region

#Region "Module TRANS_JOURNAL_ACTION"

    Private Sub cbeSelectionTransmissionJournalActionActionEffectuee_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionTransmissionJournalActionActionEffectuee.Leave
        SaveSaisieSemiAuto(cbeSelectionTransmissionJournalActionActionEffectuee)
    End Sub
#End Region

#End Region

#Region "Module PARAPH_HISTORIQUE_VALIDATION"

    Private Sub lueselectionParapheurHistoriqueProfilUtilise_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lueselectionParapheurHistoriqueProfilUtilise.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub lueselectionParapheurHistoriqueActionEffectuee_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lueselectionParapheurHistoriqueActionEffectuee.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' The two date edits are enabled or disabled even while events are suspended, so their state
    ''' always follows the checkbox. The search, however, runs only when the flag is set.
    ''' </summary>
    Private Sub ceselectionParapheurHistoriqueActionEffectueeDu_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceselectionParapheurHistoriqueActionEffectueeDu.CheckedChanged
        If ceselectionParapheurHistoriqueActionEffectueeDu.Checked Then
            deselectionParapheurHistoriqueDateActionMin.Enabled = True
            deselectionParapheurHistoriqueDateActionMax.Enabled = True
        Else
            deselectionParapheurHistoriqueDateActionMin.Enabled = False
            deselectionParapheurHistoriqueDateActionMax.Enabled = False
        End If
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Both ends of the date range share this handler. Each change reruns the search with no check
    ''' that the minimum date is before the maximum.
    ''' </summary>
    Private Sub deselectionParapheurHistoriqueDateAction_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
                    deselectionParapheurHistoriqueDateActionMax.EditValueChanged, _
                    deselectionParapheurHistoriqueDateActionMin.EditValueChanged
        If blnActiverEvenementsRecherche Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Module PARAPH_FICHIERS_EN_ATTENTE"

    ''' <summary>
    ''' Pending-file filters (operation type, company, file name, signature, validation) run
    ''' RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE directly, with no guard flag.
    ''' </summary>
    Private Sub cbeSelectionparapheurFichierEnAttenteTypeOperation_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cbeSelectionparapheurFichierEnAttenteTypeOperation.EditValueChanged, cbeSelectionparapheurFichierEnAttentePourLaSociete.EditValueChanged
        RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub

    Private Sub lueSelectionparapheurFichierEnAttenteNomFichier_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionparapheurFichierEnAttenteNomFichier.EditValueChanged
        RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub

    Private Sub lueSelectionparapheurFichierEnAttenteSignatureValidation_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            cbeSelectionParapheurFichierEnAttenteSignature.EditValueChanged, cbeSelectionParapheurFichierEnAttenteValidation.EditValueChanged
        RechercheTraitementRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub

    Private Sub cbeSelectionparapheurFichierEnAttenteNomFichier_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbeSelectionparapheurFichierEnAttenteNomFichier.Leave
        SaveSaisieSemiAuto(cbeSelectionparapheurFichierEnAttenteNomFichier)
    End Sub

#End Region


#End Region

#End Region

#End Region

#End Region


End Module
