' Event handlers for the second-frame grid views of the DataGrid1 module. They hide selected
' columns on flagged statement-entry rows and react to edited amounts. On the balancing grid they
' also recompute a row's post-balancing balance and then its group's balances. Which branch runs
' depends on the shared selections gstrNoeudSelectionne and
' TurboDLL.General.gstrModuleSelectionne, which must already be set when the grids raise events.
' Custom sorting is routed through one handler that makes no change to the order.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Module DataGrid1

    ''' <summary>
    ''' Raised for each cell the statement-entries view draws. It only acts while the selected node
    ''' is REL_ECRITURES, so under any other node every column keeps its default text.
    ''' </summary>
    Private Sub EvenementgvFrame2_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvFrame2ReleveEcritures.CustomColumnDisplayText

        If gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_ECRITURES Then

            Select Case e.Column.FieldName

                ' Only these six columns are blanked; the remaining columns of a flagged row still
                ' show their text. Setting DisplayText changes only what is drawn, not the cell
                ' value held by the row.
                Case "ECR_DATEOPE", "ECR_DATEVAL", "ECR_NUMPIECE", "ECR_MONTANT_CREDIT", "ECR_MONTANT_DEBIT", "MONNAIE"
                    ' The row is blanked when either flag converts to True through
                    ' TransformeCBool. For example, ECR_05 False and ECR_COMMENTAIRE True gives an
                    ' empty text. Because of OrElse, ECR_COMMENTAIRE is not read once ECR_05 is
                    ' True.
                    If TurboDLL.General.TransformeCBool(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_05")) OrElse TurboDLL.General.TransformeCBool(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_COMMENTAIRE")) Then e.DisplayText = ""
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Nine grouped-payment and balancing views share this handler. The amount check below runs for
    ''' all of them before the module and node decide whether any balancing work follows.
    ''' </summary>
    Private Sub EvenementgvFrame2_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles _
        gvFrame2VirVirGroupes.CellValueChanged, _
        gvFrame2PrelPrelGroupes.CellValueChanged, _
        gvFrame2VirEuroVirGroupes.CellValueChanged, _
        gvFrame2SCTGroupes.CellValueChanged, _
        gvFrame2SDDGroupes.CellValueChanged, _
        gvFrame2SDD_B2BGroupes.CellValueChanged, _
        gvFrame2VirIntVirGroupes.CellValueChanged, _
        gvFrame2MT101MT101Groupes.CellValueChanged, _
        gvFrame2TresorerieVirementsEquilibrage.CellValueChanged

        Select Case e.Column.FieldName

            ' Any of these five amount columns, from whichever view raised the event, hands its
            ' field name to DataGridModificationMontant. Other columns skip this call.
            Case "PRE_MONTANT", "VIR_MONTANT", "CT_MONTANT", "DD_MONTANT", "DRE_MONTANT"
                DataGridModificationMontant(e.Column.FieldName)
        End Select

        Select Case TurboDLL.General.gstrModuleSelectionne

            ' The balancing steps run only when both the module is ModuleReleve.ValeurModule and
            ' the node is TRESO_VIREMENTS_EQUILIBRAGE. Any other combination ends the handler
            ' after the amount check.
            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne

                    Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        ' Posts the focused row's pending edits to its data source before the
                        ' DataRow fields are read and written below.
                        gvFrame2TresorerieVirementsEquilibrage.UpdateCurrentRow()

                        ' Post-balancing balance = forecast value balance + balancing amount, for
                        ' example 1000.50 + (-250) gives 750.50. Both columns must hold numeric
                        ' values, because CDec throws on DBNull.
                        gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()("SOLDE_APRES_EQUI") = CDec(gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()("SOLDE_VALEUR_PREV")) + CDec(gvFrame2TresorerieVirementsEquilibrage.GetFocusedDataRow()("MONTANT"))
                        ' The focused row's ID_GROUPE is converted with ToString and passed as
                        ' text, so the column must not be Nothing on that row. The recalculation
                        ' is applied per group after this row's own balance has been set.
                        RecalculerSoldeApresEqui((gvFrame2TresorerieVirementsEquilibrage.GetFocusedRowCellValue("ID_GROUPE").ToString))
                        ' As the last step, focus moves back to the handle of the row whose cell
                        ' changed.
                        gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle = e.RowHandle

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' One handler serves the listed views of every module. Being Friend, it can also be called
    ''' directly from elsewhere in the same assembly.
    ''' </summary>
    Friend Sub EvenementgvFrame2_CustomColumnSort(ByVal sender As Object, ByVal e As CustomColumnSortEventArgs) Handles _
        gvFrame2PortEnAttente.CustomColumnSort, _
        gvFrame2PortClients.CustomColumnSort, _
        gvFrame2PortGestionRisqueClient.CustomColumnSort, _
        gvFrame2PortEncoursCC.CustomColumnSort, _
        gvFrame2PortEncoursCB.CustomColumnSort, _
        gvFrame2PortHistorique.CustomColumnSort, _
        gvFrame2SocieteComptesBancaires.CustomColumnSort, _
        gvFrame2SocieteComptesEnDevises.CustomColumnSort, _
        gvFrame2VirEnAttente.CustomColumnSort, _
        gvFrame2VirBeneficiaires.CustomColumnSort, _
        gvFrame2VirGroupesDeBenef.CustomColumnSort, _
        gvFrame2VirVirGroupes.CustomColumnSort, _
        gvFrame2VirEncours.CustomColumnSort, _
        gvFrame2VirHistorique.CustomColumnSort, _
        gvFrame2PrelEnAttente.CustomColumnSort, _
        gvFrame2PrelDestinataires.CustomColumnSort, _
        gvFrame2PreGroupesDeDest.CustomColumnSort, _
        gvFrame2PrelGenerationAuto.CustomColumnSort, _
        gvFrame2PrelPrelGroupes.CustomColumnSort, _
        gvFrame2PrelEncours.CustomColumnSort, _
        gvFrame2PrelHistorique.CustomColumnSort, _
        gvFrame2VirEuroEnAttente.CustomColumnSort, _
        gvFrame2VirEuroBeneficiaires.CustomColumnSort, _
        gvFrame2VirEuroBanques.CustomColumnSort, _
        gvFrame2VirEuroGroupeDeBenef.CustomColumnSort, _
        gvFrame2VirEuroVirGroupes.CustomColumnSort, _
        gvFrame2VirEuroEncours.CustomColumnSort, _
        gvFrame2VirEuroHistorique.CustomColumnSort, _
        gvFrame2SCTEnAttente.CustomColumnSort, _
        gvFrame2SCTBeneficiaires.CustomColumnSort, _
        gvFrame2SCTBanques.CustomColumnSort, _
        gvFrame2SCTGroupeDeBenef.CustomColumnSort, _
        gvFrame2SCTGroupes.CustomColumnSort, _
        gvFrame2SCTEncours.CustomColumnSort, _
        gvFrame2SCTHistorique.CustomColumnSort, _
        gvFrame2SMREnAttente.CustomColumnSort, _
        gvFrame2SMRDestinataires.CustomColumnSort, _
        gvFrame2SMRGroupeDeDest.CustomColumnSort, _
        gvFrame2SMRGeneAuto.CustomColumnSort, _
        gvFrame2SMRGroupes.CustomColumnSort, _
        gvFrame2SMREncours.CustomColumnSort, _
        gvFrame2SMRHistorique.CustomColumnSort, _
        gvFrame2SMR_SuiviFlux.CustomColumnSort, _
        gvFrame2SDDEnAttente.CustomColumnSort, _
        gvFrame2SDDDestinataires.CustomColumnSort, _
        gvFrame2SDDBanques.CustomColumnSort, _
        gvFrame2SDDGroupeDeDest.CustomColumnSort, _
        gvFrame2SDDGeneAuto.CustomColumnSort, _
        gvFrame2SDDGroupes.CustomColumnSort, _
        gvFrame2SDDEncours.CustomColumnSort, _
        gvFrame2SDDHistorique.CustomColumnSort, _
        gvFrame2SDDGestionDesMandats.CustomColumnSort, _
        gvFrame2SDD_B2BEnAttente.CustomColumnSort, _
        gvFrame2SDD_B2BDestinataires.CustomColumnSort, _
        gvFrame2SDD_B2BBanques.CustomColumnSort, _
        gvFrame2SDD_B2BGroupeDeDest.CustomColumnSort, _
        gvFrame2SDD_B2BGeneAuto.CustomColumnSort, _
        gvFrame2SDD_B2BGroupes.CustomColumnSort, _
        gvFrame2SDD_B2BEncours.CustomColumnSort, _
        gvFrame2SDD_B2BHistorique.CustomColumnSort, _
        gvFrame2SDD_B2BGestionDesMandats.CustomColumnSort, _
        gvFrame2VirIntEnAttente.CustomColumnSort, _
        gvFrame2VirIntBeneficiaires.CustomColumnSort, _
        gvFrame2VirIntBanques.CustomColumnSort, _
        gvFrame2VirIntPaysDevises.CustomColumnSort, _
        gvFrame2VirIntGroupeDeBenef.CustomColumnSort, _
        gvFrame2VirIntVirGroupes.CustomColumnSort, _
        gvFrame2VirIntEncours.CustomColumnSort, _
        gvFrame2VirIntHistorique.CustomColumnSort, _
        gvFrame2MT101EnAttente.CustomColumnSort, _
        gvFrame2MT101Beneficiaires.CustomColumnSort, _
        gvFrame2MT101Banques.CustomColumnSort, _
        gvFrame2MT101PaysDevises.CustomColumnSort, _
        gvFrame2MT101GroupeDeBenef.CustomColumnSort, _
        gvFrame2MT101MT101Groupes.CustomColumnSort, _
        gvFrame2MT101Encours.CustomColumnSort, _
        gvFrame2MT101Historique.CustomColumnSort, _
        gvFrame2TransmissionBoiteEnvoi.CustomColumnSort, _
        gvFrame2TransmissionServeurs.CustomColumnSort, _
        gvFrame2TransmissionOperations.CustomColumnSort, _
        gvFrame2TransmissionScenarios.CustomColumnSort, _
        gvFrame2TransmissionJournalAction.CustomColumnSort, _
        gvFrame2ParapheurFichiersEnAttente.CustomColumnSort, _
        gvFrame2ParapheurHistorique.CustomColumnSort, _
        gvFrame2ReleveFichiersAIntegrer.CustomColumnSort, _
        gvFrame2ReleveExtraits.CustomColumnSort, _
        gvFrame2ReleveEcritures.CustomColumnSort, _
        gvFrame2ReleveTableauTreso.CustomColumnSort, _
        gvFrame2ReleveTableauTresoDetaille.CustomColumnSort, _
        gvFrame2ReleveInfoCompl.CustomColumnSort, _
        gvFrame2ReleveReponsesAuxLcrEnAttente.CustomColumnSort

        ' Leaves the comparison to the grid, so its own comparison orders each pair. e.Result is
        ' never set here.
        e.Handled = False

    End Sub

End Module
