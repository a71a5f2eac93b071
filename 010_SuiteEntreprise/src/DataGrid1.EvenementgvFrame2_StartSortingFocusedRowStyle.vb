' Handles events for the second-frame grids of the main window: column sorting, focused-row
' changes, row colouring and entry into reconciliation or balancing controls. Sorting keeps hidden
' companion columns in step with the visible column the user clicked, then adds fixed tie-breaker
' columns. A focus change stores the grid position and the selected id, then refreshes the detail
' and the toolbar in that order. Row colouring alternates bands by visible index. For statement
' entries it alternates by groups of ECR_NUM_04 instead, using ghshTableColor and
' mblnEcriturePrecedenteEnCouleur, which persist between calls.
Imports TurboDLL

Partial Module DataGrid1

#Region "Evènements grilles"

    ''' <summary>
    ''' Runs for every sort change on the listed grids but does nothing while the main form is still
    ''' loading, so sort settings applied during setup are not altered.
    ''' </summary>
    Friend Sub EvenementgvFrame2_StartSorting(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvFrame2PortEnAttente.StartSorting, gvFrame2PortGestionRisqueClient.StartSorting, gvFrame2PortEncoursCC.StartSorting, gvFrame2PortEncoursCB.StartSorting, gvFrame2PortHistorique.StartSorting, gvFrame2ReleveEcritures.StartSorting
        If Not gfrmMainForm.blnMainEnchargement Then
            'Set classe : tri lors du clique sur colonne
            If gintActiverCofaceRating = 1 Then
                ' Rating companion sorting applies only in the portfolio module and only when the
                ' rating option is switched on.
                If gstrModuleSelectionne = AccesModules.ListeModule.ModulePortefeuille.ValeurModule Then
                    Dim gvFrame2Grille As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' Both columns must exist in the view. Not every grid wired to this handler
                    ' has them, and indexing a missing column returns Nothing.
                    If Not IsNothing(gvFrame2Grille.Columns("CLI_RATING")) AndAlso _
                       Not IsNothing(gvFrame2Grille.Columns("CLI_RATING_INT")) Then
                        'Meme ordre de tri que la colonne Rating
                        If gvFrame2Grille.Columns("CLI_RATING").SortOrder <> gvFrame2Grille.Columns("CLI_RATING_INT").SortOrder Then
                            ' The hidden integer column takes the same direction as the visible
                            ' rating column, so the grid orders by the rating's integer value.
                            gvFrame2Grille.Columns("CLI_RATING_INT").SortOrder = gvFrame2Grille.Columns("CLI_RATING").SortOrder
                        End If
                    End If
                End If
            End If

            ' The entries-grid adjustments below run for that node whatever module is selected,
            ' and they always address gvFrame2ReleveEcritures directly rather than the sender.
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleReleve.REL_ECRITURES Then
                If gvFrame2ReleveEcritures.Columns("LIBREF").SortOrder <> gvFrame2ReleveEcritures.Columns("LIBELLE_LIAISON_ECR").SortOrder Then
                    ' The hidden link label column follows the visible reference column's
                    ' direction.
                    gvFrame2ReleveEcritures.Columns("LIBELLE_LIAISON_ECR").SortOrder = gvFrame2ReleveEcritures.Columns("LIBREF").SortOrder
                End If
                ' A credit sort is copied unchanged to the transmitted-amount column.
                If gvFrame2ReleveEcritures.Columns("ECR_MONTANT_CREDIT").SortOrder <> DevExpress.Data.ColumnSortOrder.None Then
                    gvFrame2ReleveEcritures.Columns("ECR_MONTANT_TRANSMIS").SortOrder = gvFrame2ReleveEcritures.Columns("ECR_MONTANT_CREDIT").SortOrder
                End If

                ' Debit sorting is mirrored. Ascending debit gives descending transmitted amount,
                ' and descending gives ascending. When both credit and debit are sorted, this
                ' block runs last, so the debit rule decides the transmitted column.
                If gvFrame2ReleveEcritures.Columns("ECR_MONTANT_DEBIT").SortOrder <> DevExpress.Data.ColumnSortOrder.None Then
                    If gvFrame2ReleveEcritures.Columns("ECR_MONTANT_DEBIT").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then
                        gvFrame2ReleveEcritures.Columns("ECR_MONTANT_TRANSMIS").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                    Else
                        gvFrame2ReleveEcritures.Columns("ECR_MONTANT_TRANSMIS").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    End If
                End If

                ' Inserting at index SortedColumns.Count appends ECR_NUM_04 as the last sort key,
                ' ascending, only if it is not already sorted. Rows with equal user keys then stay
                ' grouped by that number, which the row colouring below depends on.
                If DirectCast(gvFrame2ReleveEcritures, DevExpress.XtraGrid.Views.Base.ColumnView).SortedColumns.IndexOf(colReleveEcrituresFrame2GrilleECR_NUM_04) = -1 Then
                    gvFrame2ReleveEcritures.SortInfo.Insert(DirectCast(gvFrame2ReleveEcritures, DevExpress.XtraGrid.Views.Base.ColumnView).SortedColumns.Count, colReleveEcrituresFrame2GrilleECR_NUM_04, DevExpress.Data.ColumnSortOrder.Ascending)
                End If
                ' ID_LIAISON_ECR is appended after ECR_NUM_04 as the final ascending tie-breaker,
                ' again only when absent.
                If DirectCast(gvFrame2ReleveEcritures, DevExpress.XtraGrid.Views.Base.ColumnView).SortedColumns.IndexOf(colReleveEcrituresFrame2GrilleID_LIAISON_ECR) = -1 Then
                    gvFrame2ReleveEcritures.SortInfo.Insert(DirectCast(gvFrame2ReleveEcritures, DevExpress.XtraGrid.Views.Base.ColumnView).SortedColumns.Count, colReleveEcrituresFrame2GrilleID_LIAISON_ECR, DevExpress.Data.ColumnSortOrder.Ascending)
                End If
            End If

            If mblnActiverPrepaRemise Then
                ' When remittance preparation is active, the status bar is refreshed because the
                ' row order it reports on has changed.
                DataGridPreparerRemiseMAJStatusBar()
            End If
        End If
    End Sub


    ''' <summary>
    ''' One handler serves every second-frame grid. It records where the user is and which record is
    ''' selected, so detail and toolbar follow the focused row.
    ''' </summary>
    Friend Sub EvenementgvFrame2_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvFrame2SocieteComptesBancaires.FocusedRowChanged, gvFrame2SocieteComptesEnDevises.FocusedRowChanged, gvFrame2SocieteComptesPipot.FocusedRowChanged, _
        gvFrame2PortEnAttente.FocusedRowChanged, gvFrame2PortClients.FocusedRowChanged, gvFrame2PortGestionRisqueClient.FocusedRowChanged, gvFrame2PortEncoursCC.FocusedRowChanged, gvFrame2PortEncoursCB.FocusedRowChanged, gvFrame2PortHistorique.FocusedRowChanged, _
        gvFrame2VirEnAttente.FocusedRowChanged, gvFrame2VirBeneficiaires.FocusedRowChanged, gvFrame2VirGroupesDeBenef.FocusedRowChanged, gvFrame2VirVirGroupes.FocusedRowChanged, gvFrame2VirEncours.FocusedRowChanged, gvFrame2VirHistorique.FocusedRowChanged, _
        gvFrame2PrelEnAttente.FocusedRowChanged, gvFrame2PrelDestinataires.FocusedRowChanged, gvFrame2PreGroupesDeDest.FocusedRowChanged, gvFrame2PrelGenerationAuto.FocusedRowChanged, gvFrame2PrelPrelGroupes.FocusedRowChanged, gvFrame2PrelEncours.FocusedRowChanged, gvFrame2PrelHistorique.FocusedRowChanged, _
        gvFrame2VirEuroEnAttente.FocusedRowChanged, gvFrame2VirEuroBeneficiaires.FocusedRowChanged, gvFrame2VirEuroBanques.FocusedRowChanged, gvFrame2VirEuroGroupeDeBenef.FocusedRowChanged, gvFrame2VirEuroVirGroupes.FocusedRowChanged, gvFrame2VirEuroEncours.FocusedRowChanged, gvFrame2VirEuroHistorique.FocusedRowChanged, _
        gvFrame2SCTEnAttente.FocusedRowChanged, gvFrame2SCTBeneficiaires.FocusedRowChanged, gvFrame2SCTBanques.FocusedRowChanged, gvFrame2SCTGroupeDeBenef.FocusedRowChanged, gvFrame2SCTGroupes.FocusedRowChanged, gvFrame2SCTEncours.FocusedRowChanged, gvFrame2SCTHistorique.FocusedRowChanged, _
        gvFrame2SMREnAttente.FocusedRowChanged, gvFrame2SMRDestinataires.FocusedRowChanged, gvFrame2SMRGroupeDeDest.FocusedRowChanged, gvFrame2SMRGeneAuto.FocusedRowChanged, gvFrame2SMRGroupes.FocusedRowChanged, gvFrame2SMREncours.FocusedRowChanged, gvFrame2SMRHistorique.FocusedRowChanged, gvFrame2SMR_SuiviFlux.FocusedRowChanged, gvFrame2SMRInfoCompl.FocusedRowChanged, _
        gvFrame2SDDEnAttente.FocusedRowChanged, gvFrame2SDDDestinataires.FocusedRowChanged, gvFrame2SDDBanques.FocusedRowChanged, gvFrame2SDDGroupeDeDest.FocusedRowChanged, gvFrame2SDDGeneAuto.FocusedRowChanged, gvFrame2SDDGroupes.FocusedRowChanged, gvFrame2SDDEncours.FocusedRowChanged, gvFrame2SDDHistorique.FocusedRowChanged, gvFrame2SDDGestionDesMandats.FocusedRowChanged, _
        gvFrame2SDD_B2BEnAttente.FocusedRowChanged, gvFrame2SDD_B2BDestinataires.FocusedRowChanged, gvFrame2SDD_B2BBanques.FocusedRowChanged, gvFrame2SDD_B2BGroupeDeDest.FocusedRowChanged, gvFrame2SDD_B2BGeneAuto.FocusedRowChanged, gvFrame2SDD_B2BGroupes.FocusedRowChanged, gvFrame2SDD_B2BEncours.FocusedRowChanged, gvFrame2SDD_B2BHistorique.FocusedRowChanged, gvFrame2SDD_B2BGestionDesMandats.FocusedRowChanged, _
        gvFrame2VirIntEnAttente.FocusedRowChanged, gvFrame2VirIntBeneficiaires.FocusedRowChanged, gvFrame2VirIntBanques.FocusedRowChanged, gvFrame2VirIntPaysDevises.FocusedRowChanged, gvFrame2VirIntGroupeDeBenef.FocusedRowChanged, gvFrame2VirIntEncours.FocusedRowChanged, gvFrame2VirIntHistorique.FocusedRowChanged, _
        gvFrame2MT101EnAttente.FocusedRowChanged, gvFrame2MT101Beneficiaires.FocusedRowChanged, gvFrame2MT101Banques.FocusedRowChanged, gvFrame2MT101PaysDevises.FocusedRowChanged, gvFrame2MT101GroupeDeBenef.FocusedRowChanged, gvFrame2MT101MT101Groupes.FocusedRowChanged, gvFrame2MT101Encours.FocusedRowChanged, gvFrame2MT101Historique.FocusedRowChanged, _
        gvFrame2TransmissionBoiteEnvoi.FocusedRowChanged, gvFrame2TransmissionServeurs.FocusedRowChanged, gvFrame2TransmissionOperations.FocusedRowChanged, gvFrame2TransmissionScenarios.FocusedRowChanged, gvFrame2TransmissionJournalAction.FocusedRowChanged, gvFrame2TransmissionJournalTeletransmission.FocusedRowChanged, _
        gvFrame2ParapheurFichiersEnAttente.FocusedRowChanged, gvFrame2ParapheurHistorique.FocusedRowChanged, _
        gvFrame2ReleveFichiersAIntegrer.FocusedRowChanged, gvFrame2ReleveExtraits.FocusedRowChanged, gvFrame2ReleveEcritures.FocusedRowChanged, gvFrame2ReleveTableauTreso.FocusedRowChanged, gvFrame2ReleveTableauTresoDetaille.FocusedRowChanged, gvFrame2ReleveInfoCompl.FocusedRowChanged, gvFrame2ReleveReponsesAuxLcrEnAttente.FocusedRowChanged, _
        gvFrame2TresoRapprochementEcrRel.FocusedRowChanged, gvFrame2TresoRapprochementEcrPrev.FocusedRowChanged, gvFrame2TresorerieGroupeCompte.FocusedRowChanged, gvFrame2TresorerieVirementsEquilibrage.FocusedRowChanged, gvFrame2TresorerieHistoriqueVirementEquilibrage.FocusedRowChanged, gvFrame2TresoreriePlacementExcedent.FocusedRowChanged, gvFrame2TresorerieHistoriquePlacement.FocusedRowChanged
        ' Ignored while a grid is being filled and on the treasury table node, so programmatic
        ' focus moves during loading do not trigger detail refreshes.
        If Not blnGrilleEnCoursDeChargement AndAlso gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
            Dim gvFrame2Grille As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim drvCurrencyRow As DataRowView = Nothing

            If Not gvFrame2Grille.IsEmpty Then

                If Not IsNothing(gvFrame2Grille) Then
                    ' GetRow returns the bound DataRowView for the newly focused handle, and that
                    ' row drives the rest of the method.
                    drvCurrencyRow = DirectCast(gvFrame2Grille.GetRow(e.FocusedRowHandle), DataRowView)
                End If

                ' The focused handle and the top visible row are kept in module fields, presumably
                ' so the same scroll position can be restored elsewhere.
                mintPositionGrille = gvFrame2Grille.FocusedRowHandle
                mintPositionTopLigneGrille = gvFrame2Grille.TopRowIndex

                If Not IsNothing(drvCurrencyRow) Then
                    ' On the balancing-transfers node the selected id is left untouched. Detail
                    ' and toolbar are still refreshed.
                    If Not gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE Then
                        Try
                            ' The first column of the row is taken as the selected element id. If
                            ' the conversion fails, the exception is swallowed and the previous id
                            ' remains.
                            gintIdElementSelectionne = drvCurrencyRow.Item(0)
                        Catch ex As Exception
                        End Try
                    End If

                    ' The detail is updated before the toolbar buttons are recalculated, and both
                    ' run only when a bound row was found.
                    Call DetailMAJDetail()
                    Call DataGridGestionBoutonsToolbar()
                End If
            End If
        End If
    End Sub
#End Region


#Region "Evènements couleurs Relevé"

    ''' <summary>
    ''' Paints row backgrounds for the listed grids. It acts only under the statement module and
    ''' only for the node cases below. Any other node leaves the default appearance.
    ''' </summary>
    Private Sub EvenementgvFrame2_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) _
        Handles gvFrame2TransmissionJournalAction.RowStyle, gvFrame2ReleveEcritures.RowStyle, gvFrame2TresoRapprochementEcrRel.RowStyle, gvFrame2TresoRapprochementEcrPrev.RowStyle, gvFrame2TresorerieVirementsEquilibrage.RowStyle, gvFrame2TresorerieHistoriqueVirementEquilibrage.RowStyle
        If sender Is Nothing Then
            Exit Sub
        End If

        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        If gvFrame2TresoRapprochementEcrPrev Is Nothing Then Exit Sub
                        If gvFrame2TresoRapprochementEcrRel Is Nothing Then Exit Sub

                        ' The sender's view name decides which reconciliation grid is being
                        ' painted. Any sender other than the received-entries grid falls through
                        ' to the forecast grid.
                        If sender.GetType Is GetType(DevExpress.XtraGrid.Views.Grid.GridView) AndAlso DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).Name = gvFrame2TresoRapprochementEcrRel.Name Then
                            Dim i As Integer = 0
                            ' DivRem puts the remainder of visible index ÷ 2 into i. For example,
                            ' visible index 3 gives remainder 1 and a Lavender row, while index 4
                            ' gives 0 and a transparent row, so colours follow display order even
                            ' after sorting or filtering.
                            Math.DivRem(gvFrame2TresoRapprochementEcrRel.GetVisibleIndex(e.RowHandle), 2, i)
                            If i = 0 Then
                                e.Appearance.BackColor = Color.Transparent
                            Else
                                e.Appearance.BackColor = Color.Lavender
                            End If
                        Else
                            Dim i As Integer = 0
                            ' Same even/odd banding, computed on the forecast grid's visible
                            ' index.
                            Math.DivRem(gvFrame2TresoRapprochementEcrPrev.GetVisibleIndex(e.RowHandle), 2, i)
                            If i = 0 Then
                                e.Appearance.BackColor = Color.Transparent
                            Else
                                e.Appearance.BackColor = Color.Lavender
                            End If
                        End If

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        If gvFrame2TresorerieVirementsEquilibrage Is Nothing Then Exit Sub
                        Dim i As Integer = 0
                        ' Balancing transfers use the same alternating banding by visible index.
                        Math.DivRem(gvFrame2TresorerieVirementsEquilibrage.GetVisibleIndex(e.RowHandle), 2, i)
                        If i = 0 Then
                            e.Appearance.BackColor = Color.Transparent
                        Else
                            e.Appearance.BackColor = Color.Lavender
                        End If
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                        If gvFrame2TresorerieHistoriqueVirementEquilibrage Is Nothing Then Exit Sub
                        Dim i As Integer = 0
                        ' Balancing-transfer history uses the same alternating banding.
                        Math.DivRem(gvFrame2TresorerieHistoriqueVirementEquilibrage.GetVisibleIndex(e.RowHandle), 2, i)
                        If i = 0 Then
                            e.Appearance.BackColor = Color.Transparent
                        Else
                            e.Appearance.BackColor = Color.Lavender
                        End If
                    ' For statement entries, the colour changes per group of rows sharing
                    ' ECR_NUM_04 rather than per row.
                    Case AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                        ' Negative handles are not data rows, so they are left unpainted.
                        If e.RowHandle < 0 Then Exit Sub
                        ' The previous row is taken as handle minus one, which is the neighbouring
                        ' data row by handle, not necessarily by screen position.
                        Dim intRowHandle As Integer = e.RowHandle - 1
                        Dim strECR_NUM As String = TransformeCStr(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_NUM"), True, True)
                        Dim strECR_NUM_04 As String = TransformeCStr(gvFrame2ReleveEcritures.GetRowCellValue(e.RowHandle, "ECR_NUM_04"), True, True)
                        Dim strECR_NUM_04Precedent As String = Nothing
                        If intRowHandle >= 0 Then
                            strECR_NUM_04Precedent = TransformeCStr(gvFrame2ReleveEcritures.GetRowCellValue(intRowHandle, "ECR_NUM_04"), True, True)
                        End If

                        ' Once an ECR_NUM has a colour, it is reused. Repainting the same row
                        ' therefore gives the same colour regardless of the order in which rows
                        ' are painted.
                        If ghshTableColor.Contains(strECR_NUM) Then
                            mblnEcriturePrecedenteEnCouleur = ghshTableColor.Item(strECR_NUM)
                        Else
                            ' With a group number, handle 0 starts the sequence at True. Later
                            ' rows toggle only when the previous row has no number or a different
                            ' integer value. For example, numbers 5, 5, 7 give True, True, False.
                            If Not strECR_NUM_04 Is Nothing Then
                                If e.RowHandle = 0 Then
                                    mblnEcriturePrecedenteEnCouleur = True
                                ElseIf strECR_NUM_04Precedent Is Nothing OrElse _
                                    TransformeCInt(strECR_NUM_04Precedent, 0D) <> TransformeCInt(strECR_NUM_04, 0D) Then
                                    ' The toggle flips the value left by whichever row was painted
                                    ' last, so the result depends on rows being painted in handle
                                    ' order the first time.
                                    mblnEcriturePrecedenteEnCouleur = Not mblnEcriturePrecedenteEnCouleur
                                End If
                            Else
                                ' Without a group number, every row after handle 0 simply
                                ' alternates.
                                If e.RowHandle = 0 Then
                                    mblnEcriturePrecedenteEnCouleur = True
                                Else
                                    mblnEcriturePrecedenteEnCouleur = Not mblnEcriturePrecedenteEnCouleur
                                End If
                            End If

                            If Not ghshTableColor.Contains(strECR_NUM) Then
                                ' The computed colour is cached under ECR_NUM so later repaints
                                ' take the cache branch above.
                                ghshTableColor.Add(strECR_NUM, mblnEcriturePrecedenteEnCouleur)
                            End If
                        End If

                        ' False paints Lavender and True leaves the row transparent, so the first
                        ' group of entries is never shaded.
                        If Not mblnEcriturePrecedenteEnCouleur Then
                            e.Appearance.BackColor = Color.Lavender
                        Else
                            e.Appearance.BackColor = Color.Transparent
                        End If
                End Select
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Entering the reconciliation grids or the operation-type editor updates state that other code
    ''' reads. This is either which reconciliation pane has focus or the operation types offered for
    ''' the current balancing row.
    ''' </summary>
    Public Sub EvenementgvFrame2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcFrame2TresoRapprochementEcrRel.Enter, gcFrame2TresoRapprochementEcrPrev.Enter, ricbTresorerieVirementsEquilibrageTypeOpe.Enter
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        ' Only the forecast grid control maps to EcriturePrevisionelle. Every
                        ' other sender on this node, including the received-entries grid, maps to
                        ' EcritureRecue.
                        If sender.GetType Is GetType(DevExpress.XtraGrid.GridControl) AndAlso DirectCast(sender, DevExpress.XtraGrid.GridControl).Name = gcFrame2TresoRapprochementEcrPrev.Name Then
                            FenetreRapprochementFocus = FenetreRapprochement.EcriturePrevisionelle
                        Else
                            FenetreRapprochementFocus = FenetreRapprochement.EcritureRecue
                        End If

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        ' LastRowHandle prevents rebuilding the list when the editor is re-entered
                        ' on the same row.
                        Dim intCurrentRowHandle As Integer = gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle
                        If Not intCurrentRowHandle = LastRowHandle Then
                            ' LastRowHandle is updated before the lookup. If no account group
                            ' matches below, re-entering on this row will not try again.
                            LastRowHandle = intCurrentRowHandle

                            Dim drCurrentRow As DataRow = gvFrame2TresorerieVirementsEquilibrage.GetDataRow(intCurrentRowHandle)

                            ' The issuer code from the focused row is concatenated unquoted into
                            ' the filter, so it is compared against DOS_CODE as a literal value.
                            DataViewGroupeDeCompte.RowFilter = "DOS_CODE = " & drCurrentRow.Item("DOS_CODE_EMETTEUR").ToString

                            ' When no account group matches the issuer, the previous item list
                            ' stays as it was.
                            If DataViewGroupeDeCompte.Count = 0 Then Exit Sub

                            ' Only the first matching account group row decides which operations
                            ' are offered.
                            Dim drLigne As DataRowView = DataViewGroupeDeCompte.Item(0)
                            ' An empty OPE_AUTORISE yields a single "Aucune opération" item.
                            If drLigne.Item("OPE_AUTORISE").ToString = "" Then
                                With ricbTresorerieVirementsEquilibrageTypeOpe
                                    .Items.Clear()
                                    .Items.Add("Aucune opération")
                                End With
                            Else
                                With ricbTresorerieVirementsEquilibrageTypeOpe
                                    .Items.Clear()
                                    ' The codes are found by substring search. A value containing
                                    ' both SCT and GTVW offers both transfer types, in that order.
                                    If drLigne.Item("OPE_AUTORISE").ToString.Contains("SCT") Then
                                        .Items.Add("Virement SEPA")
                                    End If
                                    If drLigne.Item("OPE_AUTORISE").ToString.Contains("GTVW") Then
                                        .Items.Add("V.S.O.T. (Vir. Trésorerie)")
                                    End If

                                    ' When the value is non-empty but contains neither code, the
                                    ' list falls back to "Aucune opération" so it is never left
                                    ' empty.
                                    If .Items.Count = 0 Then
                                        .Items.Add("Aucune opération")
                                    End If
                                End With
                            End If
                        End If
                End Select
        End Select
    End Sub


End Module
