' Builds custom group-row captions for several reconciliation and grouping grids, keeps toolbar
' buttons and detail labels in step with row selection, and routes right-click menus. Every
' handler branches on the globals gstrModuleSelectionne and gstrNoeudSelectionne rather than on
' the sender alone, so the currently selected node decides the behaviour. Group captions read
' either the grid's own child rows or a filtered copy of the backing DataView's table. Bold fonts
' for group rows come from a module-level cache that the drawing handler reuses on every paint.
' After selection changes, the remittance status bar is always refreshed.
Imports System.io
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.IO.File
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.Parapheur
Imports TurboDLL.DB_Access
Imports System.Data.SqlClient
Imports TurboDLL.General
Imports TurboDLL
Imports DevExpress.Data
Imports TurboDLL.BanqueDeFrance
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.Sql
Imports System.Data.SqlTypes
Imports System.Data.SqlClient.SqlException
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars.Docking
Imports TurboDLL.AccesModules
Imports DevExpress.Utils.Drawing
Partial Module DataGrid1
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses of the CustomDrawGroupRow and ShowGridMenu
    ''' handlers can attach to this view.
    ''' </summary>
    Friend WithEvents gvFrame2TresoreriePlacementExcedent As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Cache that maps a base font to its bold copy. Entries are added and never removed, so each
    ''' distinct base font yields exactly one bold Font, which lives as long as the module. This
    ''' keeps repeated group-row paints from creating a new Font every time.
    ''' </summary>
    Private ReadOnly mdicFontsGroupeGras As New System.Collections.Generic.Dictionary(Of Font, Font)
    ''' <summary>
    ''' Returns the bold variant of fntBase. On the first request for a key it creates the Font and
    ''' stores it. Later requests with the same key return that same stored instance, so callers
    ''' must not dispose it.
    ''' </summary>
    Private Function RecupererFontGroupeGras(ByVal fntBase As Font) As Font
        Dim fntGras As Font = Nothing
        ' A Nothing font reaches TryGetValue with a null key, which makes the dictionary throw
        ' ArgumentNullException.
        If Not mdicFontsGroupeGras.TryGetValue(fntBase, fntGras) Then
            fntGras = New Font(fntBase, FontStyle.Bold)
            mdicFontsGroupeGras.Add(fntBase, fntGras)
        End If
        Return fntGras
    End Function
    ''' <summary>
    ''' Only changes the caption (GroupText) and font of the group row and never sets e.Handled, so
    ''' the grid still paints the row itself. Nothing happens unless the selected module is
    ''' ModuleReleve.ValeurModule and the node is one of the three cases below.
    ''' </summary>
    Public Sub EvenementgvFrame2_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs) Handles gvFrame2TresoRapprochementEcrRel.CustomDrawGroupRow, gvFrame2TresoRapprochementEcrPrev.CustomDrawGroupRow, gvFrame2TresorerieVirementsEquilibrage.CustomDrawGroupRow, gvFrame2TresoreriePlacementExcedent.CustomDrawGroupRow
        ' Under any other module, every group row keeps the grid's default caption.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        ' The check compares the exact runtime type, so a view of a type derived
                        ' from GridView skips the whole reconciliation branch.
                        If sender.GetType Is GetType(DevExpress.XtraGrid.Views.Grid.GridView) Then
                            ' The views are told apart by Name. Any sender whose name is not that
                            ' of the forecast-entries view falls through to the realised-entries
                            ' branch below.
                            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).Name = gvFrame2TresoRapprochementEcrPrev.Name Then
                                Dim dblSommeMontant As Decimal

                                Dim groupInfo As GridGroupRowInfo = CType(e.Info, GridGroupRowInfo)
                                Dim level As Integer = gvFrame2TresoRapprochementEcrPrev.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                                ' Only DOS_CODE and GROUPE_OPE groups get a custom caption. Groups
                                ' on any other column keep the grid's default text.
                                If groupInfo.Column.FieldName = "DOS_CODE" Then
                                    ' EditValue is converted with -1 as the fallback, so a null or
                                    ' non-numeric group key is looked up as -1.
                                    Dim strText As String = TransformeCStr(Trésorerie.RecupererDonneeDomiciliationSocieteRapprochement("DOS_INTITULE", TransformeCInt(groupInfo.EditValue, -1)), False, True)
                                    ' Groups whose key converts to -1, such as rows with no
                                    ' DOS_CODE, get a fixed label instead of the lookup result.
                                    If TransformeCInt(groupInfo.EditValue, -1) = -1 Then
                                        strText = "Ecritures non affectées"
                                    End If
                                    ' Counting and summing only happen when at least one of the
                                    ' two account-grouping display flags is on. Otherwise the
                                    ' caption is just the title.
                                    If Trésorerie.RegroupementParCompteAfficherMontant OrElse Trésorerie.RegroupementParCompteAfficherNbEcriture Then
                                        Dim lRelevée As DataRow()
                                        Dim nbRows As Integer
                                        ' The filter combines the view's current RowFilter with
                                        ' the group key. For example, RowFilter "ECR_ETAT = 0" and
                                        ' key 12 give "ECR_ETAT = 0 AND DOS_CODE = 12", while an
                                        ' empty RowFilter gives "DOS_CODE = 12". Rows are
                                        ' therefore taken from the backing table through
                                        ' SelectionTable, not from the grid's child rows.
                                        lRelevée = SelectionTable(Trésorerie.DataViewRapprochementEcriturePrevisionelle.Table, If(Trésorerie.DataViewRapprochementEcriturePrevisionelle.RowFilter.Trim = "", "", Trésorerie.DataViewRapprochementEcriturePrevisionelle.RowFilter & " AND ") & "DOS_CODE = " & TransformeCInt(groupInfo.EditValue, -1), "")
                                        nbRows = lRelevée.Length
                                        dblSommeMontant = 0
                                        ' The first non-blank currency found among the group's
                                        ' rows labels the whole total. Amounts in other currencies
                                        ' are still added into the same sum.
                                        Dim strCodeDevise = ""
                                        If Trésorerie.RegroupementParCompteAfficherMontant Then
                                            Dim rRawDataDetail As DataRow
                                            For Each rRawDataDetail In lRelevée
                                                ' TransformeCDec is called with 0 as the fallback,
                                                ' so a null or unconvertible amount adds nothing.
                                                dblSommeMontant = dblSommeMontant + TransformeCDec(rRawDataDetail.Item("ECR_MONTANT_TRANSMIS"), 0)
                                                If strCodeDevise.Trim = "" Then
                                                    strCodeDevise = TransformeCStr(rRawDataDetail.Item("ECR_DEVISE_TRANSMISE"), False, True)
                                                End If
                                            Next
                                            ' A group whose rows all have a blank currency is
                                            ' labelled EUR.
                                            If strCodeDevise.Trim = "" Then strCodeDevise = "EUR"
                                        End If

                                        ' Each part is included only when its own flag is on.
                                        ' Example: title "Compte A", 3 rows, both flags on, sum
                                        ' 150.5 and currency EUR give "Compte A    (3 écritures)
                                        ' : " followed by FormaterMontant(150.5, 2) and " EUR".
                                        ' Counts of 0 and 1 both use the singular "écriture".
                                        strText = strText & "   " & (If(Trésorerie.RegroupementParCompteAfficherNbEcriture, " (" & nbRows & If(nbRows <= 1, " écriture", " écritures") & ") ", "")) _
                                                                              & If(Trésorerie.RegroupementParCompteAfficherMontant, " : " & FormaterMontant(dblSommeMontant, 2) & " " & strCodeDevise, "")

                                    End If

                                    groupInfo.GroupText = strText
                                    ' Only DOS_CODE groups are made bold. The font comes from the
                                    ' cache, so repeated paints reuse one Font per base font.
                                    groupInfo.Appearance.Font = RecupererFontGroupeGras(groupInfo.Appearance.Font)
                                ElseIf groupInfo.Column.FieldName = "GROUPE_OPE" Then
                                    Dim intNbRowDetail As Integer
                                    Dim dblMontant As Decimal
                                    Dim strDevise As String = ""
                                    Dim strText As String

                                    dblMontant = 0
                                    strDevise = ""
                                    intNbRowDetail = 0

                                    ' The operation group's caption reads GROUPE_OPE from the
                                    ' group's data row, found through
                                    ' GetDataRowHandleByGroupRowHandle.
                                    strText = "Groupe d'opérations : " & TransformeCStr(gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(CInt(gvFrame2TresoRapprochementEcrPrev.GetDataRowHandleByGroupRowHandle(e.RowHandle)), "GROUPE_OPE"), False, True)
                                    If Trésorerie.RegroupementParOperationAfficherMontant OrElse Trésorerie.RegroupementParOperationAfficherNbEcriture Then

                                        ' Unlike the DOS_CODE branch, the count comes from the
                                        ' grid's direct children of this group row, so it follows
                                        ' the grid's current grouping and filtering.
                                        intNbRowDetail = gvFrame2TresoRapprochementEcrPrev.GetChildRowCount(CInt(groupInfo.RowHandle))

                                        If Trésorerie.RegroupementParOperationAfficherMontant Then
                                            ' The sum reads ECR_MONTANT_TRANSMIS from each direct
                                            ' child handle. Nulls count as 0, and the first
                                            ' non-blank ECR_DEVISE_TRANSMISE becomes the currency.
                                            For i = 0 To gvFrame2TresoRapprochementEcrPrev.GetChildRowCount(CInt(groupInfo.RowHandle)) - 1
                                                dblMontant = dblMontant + TransformeCDec(gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(gvFrame2TresoRapprochementEcrPrev.GetChildRowHandle(CInt(groupInfo.RowHandle), i), "ECR_MONTANT_TRANSMIS"), 0)
                                                If strDevise.Trim = "" Then
                                                    strDevise = TransformeCStr(gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(gvFrame2TresoRapprochementEcrPrev.GetChildRowHandle(CInt(groupInfo.RowHandle), i), "ECR_DEVISE_TRANSMISE"), False, True)
                                                End If
                                            Next
                                            If strDevise.Trim = "" Then strDevise = "EUR"
                                        End If

                                        ' Same layout as the account caption, but with no spaces
                                        ' inside the parentheses. For example, 1 row and no amount
                                        ' gives "Groupe d'opérations : X   (1 écriture)".
                                        strText = strText & "   " & (If(Trésorerie.RegroupementParOperationAfficherNbEcriture, "(" & intNbRowDetail & If(intNbRowDetail <= 1, " écriture", " écritures") & ")", "")) _
                                                                                                                  & If(Trésorerie.RegroupementParOperationAfficherMontant, " : " & FormaterMontant(dblMontant, 2) & " " & strDevise, "")

                                    End If

                                    ' No bold font is applied here, so operation group rows keep
                                    ' the view's own font.
                                    groupInfo.GroupText = strText

                                End If
                            Else
                                ' Mirrors the forecast branch for the realised-entries view, with
                                ' two differences: there is no "Ecritures non affectées"
                                ' substitution, and the amounts are always summed once either flag
                                ' is on.
                                Dim dblSommeMontant As Decimal

                                Dim groupInfo As GridGroupRowInfo = CType(e.Info, GridGroupRowInfo)
                                Dim level As Integer = gvFrame2TresoRapprochementEcrRel.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                                If groupInfo.Column.FieldName = "DOS_CODE" Then
                                    ' A key that converts to -1 is passed straight to the lookup.
                                    ' The caption is whatever that lookup returns, formatted by
                                    ' TransformeCStr.
                                    Dim strText As String = TransformeCStr(Trésorerie.RecupererDonneeDomiciliationSocieteRapprochement("DOS_INTITULE", TransformeCInt(groupInfo.EditValue, -1)), False, True)
                                    If Trésorerie.RegroupementParCompteAfficherMontant OrElse Trésorerie.RegroupementParCompteAfficherNbEcriture Then
                                        Dim lRelevée As DataRow()
                                        Dim nbRows As Integer
                                        ' Builds the same combined filter as the forecast branch,
                                        ' but from the realised-entries DataView's RowFilter and
                                        ' table.
                                        lRelevée = SelectionTable(Trésorerie.DataViewRapprochementEcritureRealisee.Table, If(Trésorerie.DataViewRapprochementEcritureRealisee.RowFilter.Trim = "", "", Trésorerie.DataViewRapprochementEcritureRealisee.RowFilter & " AND ") & "DOS_CODE = " & TransformeCInt(groupInfo.EditValue, -1), "")
                                        nbRows = lRelevée.Length
                                        dblSommeMontant = 0
                                        Dim strCodeDevise = ""
                                        Dim rRawDataDetail As DataRow
                                        ' This loop runs even when only the count is displayed.
                                        ' The sum is then computed but left out of the caption.
                                        For Each rRawDataDetail In lRelevée
                                            dblSommeMontant = dblSommeMontant + TransformeCDec(rRawDataDetail.Item("ECR_MONTANT_TRANSMIS"), 0)
                                            If strCodeDevise.Trim = "" Then
                                                strCodeDevise = TransformeCStr(rRawDataDetail.Item("ECR_DEVISE_TRANSMISE"), False, True)
                                            End If
                                        Next
                                        ' A blank currency on every row falls back to EUR, as in
                                        ' the forecast branch.
                                        If strCodeDevise.Trim = "" Then strCodeDevise = "EUR"

                                        strText = strText & "   " & (If(Trésorerie.RegroupementParCompteAfficherNbEcriture, " (" & nbRows & If(nbRows <= 1, " écriture", " écritures") & ") ", "")) _
                                                                              & If(Trésorerie.RegroupementParCompteAfficherMontant, " : " & FormaterMontant(dblSommeMontant, 2) & " " & strCodeDevise, "")

                                    End If

                                    groupInfo.GroupText = strText
                                    ' DOS_CODE groups in the realised view are bold too, using the
                                    ' same shared font cache.
                                    groupInfo.Appearance.Font = RecupererFontGroupeGras(groupInfo.Appearance.Font)
                                ElseIf groupInfo.Column.FieldName = "GROUPE_OPE" Then
                                    Dim intNbRowDetail As Integer
                                    Dim dblMontant As Decimal
                                    Dim strDevise As String = ""
                                    Dim strText As String

                                    dblMontant = 0
                                    strDevise = ""
                                    intNbRowDetail = 0

                                    ' The caption reads GROUPE_OPE from the group's data row in
                                    ' the realised view.
                                    strText = "Groupe d'opérations : " & TransformeCStr(gvFrame2TresoRapprochementEcrRel.GetRowCellValue(CInt(gvFrame2TresoRapprochementEcrRel.GetDataRowHandleByGroupRowHandle(e.RowHandle)), "GROUPE_OPE"), False, True)
                                    If Trésorerie.RegroupementParOperationAfficherMontant OrElse Trésorerie.RegroupementParOperationAfficherNbEcriture Then

                                        ' The count is the number of direct children of the group
                                        ' row in the realised view.
                                        intNbRowDetail = gvFrame2TresoRapprochementEcrRel.GetChildRowCount(CInt(groupInfo.RowHandle))

                                        If Trésorerie.RegroupementParOperationAfficherMontant Then
                                            ' Sums the direct children's amounts. The first
                                            ' non-blank currency among them labels the total.
                                            For i = 0 To gvFrame2TresoRapprochementEcrRel.GetChildRowCount(CInt(groupInfo.RowHandle)) - 1
                                                dblMontant = dblMontant + TransformeCDec(gvFrame2TresoRapprochementEcrRel.GetRowCellValue(gvFrame2TresoRapprochementEcrRel.GetChildRowHandle(CInt(groupInfo.RowHandle), i), "ECR_MONTANT_TRANSMIS"), 0)
                                                If strDevise.Trim = "" Then
                                                    strDevise = TransformeCStr(gvFrame2TresoRapprochementEcrRel.GetRowCellValue(gvFrame2TresoRapprochementEcrRel.GetChildRowHandle(CInt(groupInfo.RowHandle), i), "ECR_DEVISE_TRANSMISE"), False, True)
                                                End If
                                            Next
                                            If strDevise.Trim = "" Then strDevise = "EUR"
                                        End If

                                        strText = strText & "   " & (If(Trésorerie.RegroupementParOperationAfficherNbEcriture, "(" & intNbRowDetail & If(intNbRowDetail <= 1, " écriture", " écritures") & ")", "")) _
                                                                                                                  & If(Trésorerie.RegroupementParOperationAfficherMontant, " : " & FormaterMontant(dblMontant, 2) & " " & strDevise, "")

                                    End If

                                    ' As in the forecast view, operation groups are not made bold.
                                    groupInfo.GroupText = strText

                                End If
                            End If
                        End If
                    ' For this node, only ID_GROUPE groups are relabelled, with the account-group
                    ' title looked up from the group's ID.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        Dim groupInfo As GridGroupRowInfo = CType(e.Info, GridGroupRowInfo)
                        ' level holds the data row handle inside this group. It is used to read
                        ' the ID_GROUPE value that belongs to the group.
                        Dim level As Integer = gvFrame2TresorerieVirementsEquilibrage.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                        If groupInfo.Column.FieldName = "ID_GROUPE" Then
                            Dim strText As String = ""
                            ' A null cell or a non-numeric ID throws here. The Catch leaves the
                            ' empty title in place.
                            Try
                                ' The cell is turned into a string and then converted with CInt,
                                ' so any value whose text is not an integer raises inside the Try.
                                strText = Trésorerie.GetIntituleGroupeDeCompte(CInt(gvFrame2TresorerieVirementsEquilibrage.GetRowCellValue(level, "ID_GROUPE").ToString()))
                            Catch ex As Exception
                            End Try
                            ' The prefix is added here, so the fallback text reads "Groupe :".
                            groupInfo.GroupText = "Groupe : " & strText.Trim
                        End If
                    ' Same captioning as the balancing-transfers case, applied to the
                    ' surplus-placement view.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        Dim groupInfo As GridGroupRowInfo = CType(e.Info, GridGroupRowInfo)
                        ' The data row handle inside this group is the one whose ID_GROUPE is read
                        ' below.
                        Dim level As Integer = gvFrame2TresoreriePlacementExcedent.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                        If groupInfo.Column.FieldName = "ID_GROUPE" Then
                            Dim strText As String = ""
                            Try
                                ' Any failure while reading the ID or looking up the title is
                                ' swallowed by the empty Catch, leaving strText empty.
                                strText = Trésorerie.GetIntituleGroupeDeCompte(CInt(gvFrame2TresoreriePlacementExcedent.GetRowCellValue(level, "ID_GROUPE").ToString()))
                            Catch ex As Exception
                            End Try
                            ' When the lookup failed, the caption becomes just "Groupe : ".
                            groupInfo.GroupText = "Groupe : " & strText.Trim
                        End If

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the details panel when the focused column of the detailed table view changes. It
    ''' does nothing while blnGrilleEnCoursDeChargement is True, so loading the grid does not
    ''' trigger refreshes, and nothing under any node other than REL_TABLEAU_DE_TRESORERIE_DETAILLE.
    ''' </summary>
    Private Sub EvenementgvFrame2_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gvFrame2ReleveTableauTresoDetaille.FocusedColumnChanged
        'FQ 868
        If blnGrilleEnCoursDeChargement = False Then
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
                Details.DetailMAJDetail()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the SelectionChanged event of many views. It picks a toolbar button from
    ''' the selected node and, on the reconciliation node, writes multi-selection totals into the
    ''' details labels. It then enables or disables that button and always finishes by refreshing
    ''' the status bar.
    ''' </summary>
    Friend Sub EvenementgvFrame2_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles gvFrame2SocieteComptesBancaires.SelectionChanged, gvFrame2SocieteComptesEnDevises.SelectionChanged, gvFrame2SocieteComptesPipot.SelectionChanged, gvFrame2PortEnAttente.SelectionChanged, gvFrame2PortClients.SelectionChanged, gvFrame2PortGestionRisqueClient.SelectionChanged, gvFrame2PortEncoursCC.SelectionChanged, gvFrame2PortEncoursCB.SelectionChanged, gvFrame2PortHistorique.SelectionChanged, gvFrame2VirEnAttente.SelectionChanged, gvFrame2VirBeneficiaires.SelectionChanged, gvFrame2VirGroupesDeBenef.SelectionChanged, gvFrame2VirVirGroupes.SelectionChanged, gvFrame2VirEncours.SelectionChanged, gvFrame2VirHistorique.SelectionChanged, gvFrame2PrelEnAttente.SelectionChanged, gvFrame2PrelDestinataires.SelectionChanged, gvFrame2PreGroupesDeDest.SelectionChanged, gvFrame2PrelGenerationAuto.SelectionChanged, gvFrame2PrelPrelGroupes.SelectionChanged, gvFrame2PrelEncours.SelectionChanged, gvFrame2PrelHistorique.SelectionChanged, gvFrame2VirEuroEnAttente.SelectionChanged, gvFrame2VirEuroBeneficiaires.SelectionChanged, gvFrame2VirEuroBanques.SelectionChanged, gvFrame2VirEuroGroupeDeBenef.SelectionChanged, gvFrame2VirEuroVirGroupes.SelectionChanged, gvFrame2VirEuroEncours.SelectionChanged, gvFrame2VirEuroHistorique.SelectionChanged, gvFrame2SCTEnAttente.SelectionChanged, gvFrame2SCTBeneficiaires.SelectionChanged, gvFrame2SCTBanques.SelectionChanged, gvFrame2SCTGroupeDeBenef.SelectionChanged, gvFrame2SCTGroupes.SelectionChanged, gvFrame2SCTEncours.SelectionChanged, gvFrame2SCTHistorique.SelectionChanged, gvFrame2SMREnAttente.SelectionChanged, gvFrame2SMRDestinataires.SelectionChanged, gvFrame2SMRGroupeDeDest.SelectionChanged, gvFrame2SMRGeneAuto.SelectionChanged, gvFrame2SMRGroupes.SelectionChanged, gvFrame2SMREncours.SelectionChanged, gvFrame2SMRHistorique.SelectionChanged, gvFrame2SMR_SuiviFlux.SelectionChanged, gvFrame2SDDEnAttente.SelectionChanged, gvFrame2SDDDestinataires.SelectionChanged, gvFrame2SDDBanques.SelectionChanged, gvFrame2SDDGroupeDeDest.SelectionChanged, gvFrame2SDDGeneAuto.SelectionChanged, gvFrame2SDDGroupes.SelectionChanged, gvFrame2SDDEncours.SelectionChanged, gvFrame2SDDHistorique.SelectionChanged, gvFrame2SDDGestionDesMandats.SelectionChanged, gvFrame2SDD_B2BEnAttente.SelectionChanged, gvFrame2SDD_B2BDestinataires.SelectionChanged, gvFrame2SDD_B2BBanques.SelectionChanged, gvFrame2SDD_B2BGroupeDeDest.SelectionChanged, gvFrame2SDD_B2BGeneAuto.SelectionChanged, gvFrame2SDD_B2BGroupes.SelectionChanged, gvFrame2SDD_B2BEncours.SelectionChanged, gvFrame2SDD_B2BHistorique.SelectionChanged, gvFrame2SDD_B2BGestionDesMandats.SelectionChanged, gvFrame2VirIntEnAttente.SelectionChanged, gvFrame2VirIntBeneficiaires.SelectionChanged, gvFrame2VirIntBanques.SelectionChanged, gvFrame2VirIntPaysDevises.SelectionChanged, gvFrame2VirIntGroupeDeBenef.SelectionChanged, gvFrame2VirIntEncours.SelectionChanged, gvFrame2VirIntHistorique.SelectionChanged, gvFrame2MT101EnAttente.SelectionChanged, gvFrame2MT101Beneficiaires.SelectionChanged, gvFrame2MT101Banques.SelectionChanged, gvFrame2MT101PaysDevises.SelectionChanged, gvFrame2MT101GroupeDeBenef.SelectionChanged, gvFrame2MT101MT101Groupes.SelectionChanged, gvFrame2MT101Encours.SelectionChanged, gvFrame2MT101Historique.SelectionChanged, gvFrame2TransmissionBoiteEnvoi.SelectionChanged, gvFrame2TransmissionServeurs.SelectionChanged, gvFrame2TransmissionOperations.SelectionChanged, gvFrame2TransmissionScenarios.SelectionChanged, gvFrame2TransmissionJournalAction.SelectionChanged, gvFrame2ParapheurFichiersEnAttente.SelectionChanged, gvFrame2ParapheurHistorique.SelectionChanged, gvFrame2ReleveFichiersAIntegrer.SelectionChanged, gvFrame2ReleveExtraits.SelectionChanged, gvFrame2ReleveEcritures.SelectionChanged, gvFrame2ReleveTableauTreso.SelectionChanged, gvFrame2ReleveTableauTresoDetaille.SelectionChanged, gvFrame2ReleveInfoCompl.SelectionChanged, gvFrame2ReleveReponsesAuxLcrEnAttente.SelectionChanged, gvFrame2TresoRapprochementEcrRel.SelectionChanged, gvFrame2TresoRapprochementEcrPrev.SelectionChanged, gvFrame2TresorerieHistoriquePlacement.SelectionChanged
        ' FQ 248 pour la sélection multiple de un ou plusieurs prélèvements
        Dim bbiBarreDOutilItem As DevExpress.XtraBars.BarButtonItem = Nothing

        ' The button is chosen from the selected node, not from the sender, so selection changes
        ' in any listed view act on the button of the current node.
        Select Case gstrNoeudSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilMT101MT101EnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseCreerRemise
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                bbiBarreDOutilItem = Toolbar1.bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseCreerRemise
            ' Both reconciliation views are checked on every selection change, whichever one
            ' raised the event. Each view is processed only when more than one row is selected
            ' there, so a single selection leaves the labels untouched by this handler.
            Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                Try
                    'FQ 1252
                    If gvFrame2TresoRapprochementEcrPrev.SelectedRowsCount > 1 Then
                        ' The detail fields are reset first. The label and amount are then
                        ' overwritten below with the multi-selection summary.
                        Trésorerie.InitialisationDesDetailsDesEcrituresPrevisionelles()
                        Dim intIndex As Integer
                        Dim drRowSelected As DataRow
                        Dim dblSommeMontant As Decimal = 0
                        ' GetSelectedRows yields row handles. Negative handles belong to group
                        ' rows and are skipped, so only data rows are summed. For example, handles
                        ' {-1, 0, 4} sum rows 0 and 4.
                        For Each intIndex In gvFrame2TresoRapprochementEcrPrev.GetSelectedRows
                            If intIndex >= 0 Then
                                ' Any exception in this block ends it silently. Labels already
                                ' written stay as they are, and the block for the realised view
                                ' still runs because it has its own Try.
                                drRowSelected = gvFrame2TresoRapprochementEcrPrev.GetDataRow(intIndex)
                                dblSommeMontant = dblSommeMontant + TransformeCDec(drRowSelected.Item("ECR_MONTANT_TRANSMIS"), 0)
                            End If
                        Next intIndex
                        Details.lbl_Tresorerie_Rapprochement_LibellePrev_Value.Text = "Sélection Multiple"
                        ' The total is formatted to two decimals, with no currency appended.
                        Details.lbl_Tresorerie_Rapprochement_MontantPrev_Value.Text = FormaterMontant(dblSommeMontant, 2)
                    End If
                Catch ex As Exception
                End Try
                ' Kept in a separate Try so that a failure while summing the forecast selection
                ' cannot skip the realised selection.
                Try
                    'FQ 1252
                    If gvFrame2TresoRapprochementEcrRel.SelectedRowsCount > 1 Then

                        Trésorerie.InitialisationDesDetailsDesEcrituresRealisees()
                        Dim intIndex As Integer
                        Dim drRowSelected As DataRow
                        Dim dblSommeMontant As Decimal = 0
                        For Each intIndex In gvFrame2TresoRapprochementEcrRel.GetSelectedRows
                            If intIndex >= 0 Then
                                drRowSelected = gvFrame2TresoRapprochementEcrRel.GetDataRow(intIndex)
                                dblSommeMontant = dblSommeMontant + TransformeCDec(drRowSelected.Item("ECR_MONTANT_TRANSMIS"), 0)
                            End If
                        Next intIndex
                        Details.lbl_Tresorerie_Rapprochement_LibelleRel_Value.Text = "Sélection Multiple"
                        ' The realised-side total is written to its own label, separate from the
                        ' forecast one.
                        Details.lbl_Tresorerie_Rapprochement_MontantRel_Value.Text = FormaterMontant(dblSommeMontant, 2)
                    End If
                Catch ex As Exception
                End Try
            ' This node only refreshes the toolbar. No button is assigned, so the enable/disable
            ' step below is skipped.
            Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                DataGridGestionBoutonsToolbar()
        End Select
        ' Runs only when one of the node cases above picked a button.
        If bbiBarreDOutilItem Is Nothing = False Then
            ' This lists the same ten nodes that assign a button above, so the condition holds
            ' whenever bbiBarreDOutilItem is set.
            If gstrNoeudSelectionne = AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE OrElse gstrNoeudSelectionne = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
                ' The button is disabled only when a current view exists and has no selected row.
                ' If DatagridRecupererView returns Nothing, the button is enabled.
                If DatagridRecupererView() IsNot Nothing AndAlso DatagridRecupererView.SelectedRowsCount = 0 Then
                    bbiBarreDOutilItem.Enabled = False
                Else
                    bbiBarreDOutilItem.Enabled = True
                End If
            End If
        End If
        ' Runs for every selection change under every node, including nodes with no button.
        DataGridPreparerRemiseMAJStatusBar()
    End Sub

    ''' <summary>
    ''' For the reconciliation node, records which pane the menu was opened from. It then passes
    ''' True for a row menu opened over a row, or False for a column menu opened outside a row.
    ''' Other menu types make no DataGridGestionClickDroit call.
    ''' </summary>
    Friend Sub EvenementgvFrame2_ShowGridMenu(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.GridMenuEventArgs) Handles gvFrame2SocieteComptesBancaires.ShowGridMenu, gvFrame2SocieteComptesEnDevises.ShowGridMenu, gvFrame2SocieteComptesPipot.ShowGridMenu, gvFrame2PortEnAttente.ShowGridMenu, gvFrame2PortClients.ShowGridMenu, gvFrame2PortGestionRisqueClient.ShowGridMenu, gvFrame2PortEncoursCC.ShowGridMenu, gvFrame2PortEncoursCB.ShowGridMenu, gvFrame2PortHistorique.ShowGridMenu, gvFrame2VirEnAttente.ShowGridMenu, gvFrame2VirBeneficiaires.ShowGridMenu, gvFrame2VirGroupesDeBenef.ShowGridMenu, gvFrame2VirVirGroupes.ShowGridMenu, gvFrame2VirEncours.ShowGridMenu, gvFrame2VirHistorique.ShowGridMenu, gvFrame2PrelEnAttente.ShowGridMenu, gvFrame2PrelDestinataires.ShowGridMenu, gvFrame2PreGroupesDeDest.ShowGridMenu, gvFrame2PrelGenerationAuto.ShowGridMenu, gvFrame2PrelPrelGroupes.ShowGridMenu, gvFrame2PrelEncours.ShowGridMenu, gvFrame2PrelHistorique.ShowGridMenu, gvFrame2VirEuroEnAttente.ShowGridMenu, gvFrame2VirEuroBeneficiaires.ShowGridMenu, gvFrame2VirEuroBanques.ShowGridMenu, gvFrame2VirEuroGroupeDeBenef.ShowGridMenu, gvFrame2VirEuroVirGroupes.ShowGridMenu, gvFrame2VirEuroEncours.ShowGridMenu, gvFrame2VirEuroHistorique.ShowGridMenu, gvFrame2SCTEnAttente.ShowGridMenu, gvFrame2SCTBeneficiaires.ShowGridMenu, gvFrame2SCTBanques.ShowGridMenu, gvFrame2SCTGroupeDeBenef.ShowGridMenu, gvFrame2SCTGroupes.ShowGridMenu, gvFrame2SCTEncours.ShowGridMenu, gvFrame2SCTHistorique.ShowGridMenu, gvFrame2SMREnAttente.ShowGridMenu, gvFrame2SMRDestinataires.ShowGridMenu, gvFrame2SMRGroupeDeDest.ShowGridMenu, gvFrame2SMRGeneAuto.ShowGridMenu, gvFrame2SMRGroupes.ShowGridMenu, gvFrame2SMREncours.ShowGridMenu, gvFrame2SMRHistorique.ShowGridMenu, gvFrame2SMR_SuiviFlux.ShowGridMenu, gvFrame2SDDEnAttente.ShowGridMenu, gvFrame2SDDDestinataires.ShowGridMenu, gvFrame2SDDBanques.ShowGridMenu, gvFrame2SDDGroupeDeDest.ShowGridMenu, gvFrame2SDDGeneAuto.ShowGridMenu, gvFrame2SDDGroupes.ShowGridMenu, gvFrame2SDDEncours.ShowGridMenu, gvFrame2SDDHistorique.ShowGridMenu, gvFrame2SDDGestionDesMandats.ShowGridMenu, gvFrame2SDD_B2BEnAttente.ShowGridMenu, gvFrame2SDD_B2BDestinataires.ShowGridMenu, gvFrame2SDD_B2BBanques.ShowGridMenu, gvFrame2SDD_B2BGroupeDeDest.ShowGridMenu, gvFrame2SDD_B2BGeneAuto.ShowGridMenu, gvFrame2SDD_B2BGroupes.ShowGridMenu, gvFrame2SDD_B2BEncours.ShowGridMenu, gvFrame2SDD_B2BHistorique.ShowGridMenu, gvFrame2SDD_B2BGestionDesMandats.ShowGridMenu, gvFrame2VirIntEnAttente.ShowGridMenu, gvFrame2VirIntBeneficiaires.ShowGridMenu, gvFrame2VirIntBanques.ShowGridMenu, gvFrame2VirIntPaysDevises.ShowGridMenu, gvFrame2VirIntGroupeDeBenef.ShowGridMenu, gvFrame2VirIntEncours.ShowGridMenu, gvFrame2VirIntHistorique.ShowGridMenu, gvFrame2MT101EnAttente.ShowGridMenu, gvFrame2MT101Beneficiaires.ShowGridMenu, gvFrame2MT101Banques.ShowGridMenu, gvFrame2MT101PaysDevises.ShowGridMenu, gvFrame2MT101GroupeDeBenef.ShowGridMenu, gvFrame2MT101MT101Groupes.ShowGridMenu, gvFrame2MT101Encours.ShowGridMenu, gvFrame2MT101Historique.ShowGridMenu, gvFrame2TransmissionBoiteEnvoi.ShowGridMenu, gvFrame2TransmissionServeurs.ShowGridMenu, gvFrame2TransmissionOperations.ShowGridMenu, gvFrame2TransmissionScenarios.ShowGridMenu, gvFrame2TransmissionJournalAction.ShowGridMenu, gvFrame2ReleveFichiersAIntegrer.ShowGridMenu, gvFrame2ReleveExtraits.ShowGridMenu, gvFrame2ReleveEcritures.ShowGridMenu, gvFrame2ReleveTableauTreso.ShowGridMenu, gvFrame2ReleveTableauTresoDetaille.ShowGridMenu, gvFrame2ReleveInfoCompl.ShowGridMenu, gvFrame2ReleveReponsesAuxLcrEnAttente.ShowGridMenu, gvFrame2TresoRapprochementEcrRel.ShowGridMenu, gvFrame2TresoRapprochementEcrPrev.ShowGridMenu, gvFrame2TresorerieGroupeCompte.ShowGridMenu, gvFrame2TresorerieVirementsEquilibrage.ShowGridMenu, gvFrame2TresoreriePlacementExcedent.ShowGridMenu
        If gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then
            ' Any view other than the forecast-entries view, including views from other screens,
            ' sets the focus to the received-entries side, but only while the node is
            ' TRESO_RAPPROCHEMENT.
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).Name = gvFrame2TresoRapprochementEcrPrev.Name Then
                Trésorerie.FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcriturePrevisionelle
            Else
                Trésorerie.FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcritureRecue
            End If
        End If
        ' Both the menu type and the hit location must match. For example, a row menu whose hit
        ' test is not inside a row triggers neither call.
        If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Row AndAlso e.HitInfo.InRow Then
            DataGridGestionClickDroit(True)
        ElseIf e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Column AndAlso e.HitInfo.InRow = False Then
            DataGridGestionClickDroit(False)
        End If
        ' Set unconditionally, so the grid's menu is allowed even for menu types this handler does
        ' not route.
        e.Allow = True
    End Sub

End Module
