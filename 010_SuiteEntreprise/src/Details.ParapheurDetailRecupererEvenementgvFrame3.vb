' Fills and drives the detail pane (frame 3) of the main form. For a file awaiting signature, it
' reads the file's validation object once and uses it to fill the flow-state label, the validator
' and signatory lists, the attachment panel and one grid row per remittance. Helper functions find
' the grid view on the selected page of knFrame3, and most other routines use it to read the
' focused row, the sort order or the selection. Context-menu, toolbar, keyboard and double-click
' handlers branch on the selected module and node, and for the detailed treasury table they act
' only on rows whose ECR_PREV flag is true. Layout-change handlers save the current detail view's
' layout to an XML file named after the selected node, except while grids or the main form are
' loading.
Imports System.IO
Imports SuiteEntreprise.DataGrid1
Imports TurboDLL
Imports TurboDLL.ParapheurValideur
Imports SuiteEntreprise.Alerte1
Imports SuiteEntreprise.Toolbar1

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils.Menu

Partial Module Details
''' <summary>
''' Refreshes the pending-file detail from the row focused in the main grid, in a fixed order:
''' focused row, then path check, then reading the validation object from disk, then labels, then
''' grid rows. With no focused row the detail is hidden. If the path is empty or the file no longer
''' exists on disk, the whole main grid is refreshed instead, so a file removed elsewhere drops out
''' of the list.
''' </summary>
Public Sub DetailRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE()
    Dim strNomFichierASelectionner As String = Nothing
    Dim strCheminFichierASelectionner As String = Nothing
    Dim gridview = DataGrid1.DatagridRecupererView()
    Dim rowAselectionner = DataGrid1.DataGridRecupererLigneSelectionnee(gridview)
    If rowAselectionner Is Nothing Then
        DetailCacherDetail(True)
        Return
    Else
        strNomFichierASelectionner = CStr(rowAselectionner.Item("NOM_FICHIER"))
        strCheminFichierASelectionner = CStr(rowAselectionner.Item("CHEMIN_COMPLET"))
    End If
    If strCheminFichierASelectionner Is Nothing OrElse Not File.Exists(strCheminFichierASelectionner) Then
        DatagridRemplirRafraichirDatagrid(Nothing)
        Return
    End If
    ' Hides the "incorrect remittance" banner left over from a previous selection before the new
    ' file is examined.
    lblPBRemiseTRANS_BOITE_DENVOI.Hide()
    Dim SignatureActive As Boolean = Parapheur_fct_Parapheur_Active()
    ' TSSActive is combined with the TSS serial-number flag. Both must be true for the validator
    ' list and the flow-state colouring of the TSS branch.
    Dim TSSActive As Boolean = TSS.IsSuiteActive

    ' With TSS licensed and active, both the validator list and the flow-state label are shown.
    ' Otherwise only the flow-state label is shown, and it is later filled with the reason
    ' returned by isFichierAutorise.
    If AccesModules.AccesModule.NumeroSerie.TSS AndAlso TSSActive Then
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Visibility = LayoutVisibility.Always
        lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Visibility = LayoutVisibility.Always
    Else
        lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Visibility = LayoutVisibility.Always
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Visibility = LayoutVisibility.Never
    End If

    ' Every later section reads from this one object: flow state, validators, attachment,
    ' signatories and remittances.
    Dim voFromFileSignature As ClassParapheurValideur =
            TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(strCheminFichierASelectionner)
    If AccesModules.AccesModule.NumeroSerie.TSS Then
        If TSSActive Then
            lbcFrame3ParapheurFichiersEnAttenteValideurPossible.Items.Clear()
            lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.text = voFromFileSignature.LibelleRetourValidation
            ' Colour encodes the flow state: black for FLUX_VALIDE or FLUX_NON_VALIDABLE, green
            ' for NE_PEUT_VALIDER, red for PAS_VALIDE. Any other state leaves the colour the label
            ' already had.
            Select Case voFromFileSignature.FluxValide
                Case EtatValidationFlux.FLUX_VALIDE, EtatValidationFlux.FLUX_NON_VALIDABLE
                    lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Black
                Case EtatValidationFlux.NE_PEUT_VALIDER
                    lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Green
                Case EtatValidationFlux.PAS_VALIDE
                    lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Red
            End Select

            Dim psValideurPossible As String
            ' An absent or empty profile list shows the single entry "Aucun". Otherwise the
            ' profiles are sorted in place on the object before being listed, so the list box is
            ' alphabetical.
            If voFromFileSignature.ProfilsValideurPossibles Is Nothing OrElse
               voFromFileSignature.ProfilsValideurPossibles.Count = 0 Then
                lbcFrame3ParapheurFichiersEnAttenteValideurPossible.Items.Add("Aucun")
            Else
                voFromFileSignature.ProfilsValideurPossibles.Sort()
                For Each psValideurPossible In voFromFileSignature.ProfilsValideurPossibles
                    lbcFrame3ParapheurFichiersEnAttenteValideurPossible.Items.Add(psValideurPossible)
                Next
            End If
        End If
    End If
    ' The attachment panel is hidden for each of the five listed values of
    ' FluxValideWithPieceJointe and shown only for any other value.
    If voFromFileSignature.FluxValideWithPieceJointe = EtatValidationFlux.PAS_VALIDE OrElse
       voFromFileSignature.FluxValideWithPieceJointe = EtatValidationFlux.FLUX_VALIDE OrElse
       voFromFileSignature.FluxValideWithPieceJointe = EtatValidationFlux.NE_PEUT_VALIDER OrElse
       voFromFileSignature.FluxValideWithPieceJointe = EtatValidationFlux.DROIT_SUP OrElse
       voFromFileSignature.FluxValideWithPieceJointe = EtatValidationFlux.FLUX_NON_VALIDABLE Then
        lciFrame3ParapheurFichiersEnAttentePieceJointe.Visibility = LayoutVisibility.Never
    Else
        lciFrame3ParapheurFichiersEnAttentePieceJointe.Visibility = LayoutVisibility.Always
        ' The label is capped at 50 characters. For example, a 120-character comment shows its
        ' first 50 characters followed by "...", and the tooltip keeps the full text. A comment of
        ' exactly 50 characters is shown unchanged.
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.Text =
            If(
                voFromFileSignature.Commentaire_Piece_Jointe.Length > 50,
                voFromFileSignature.Commentaire_Piece_Jointe.Substring(0, 50) & "...",
                voFromFileSignature.Commentaire_Piece_Jointe)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.ToolTip =
            voFromFileSignature.Commentaire_Piece_Jointe
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Text = voFromFileSignature.Nom_Piece_Jointe
        ' The add-attachment button is visible only when the attachment has a name and its data
        ' holds at least one byte.
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Visible =
            Not voFromFileSignature.Nom_Piece_Jointe Is Nothing AndAlso
            Not voFromFileSignature.Data_Piece_Jointe Is Nothing AndAlso voFromFileSignature.Data_Piece_Jointe.Length > 0
        ' Data present without a name replaces the name label with "Aucune".
        If voFromFileSignature.Nom_Piece_Jointe Is Nothing AndAlso
           Not voFromFileSignature.Data_Piece_Jointe Is Nothing AndAlso
           voFromFileSignature.Data_Piece_Jointe.Length > 0 Then
            lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Text = "Aucune"
        End If
    End If
    lcFrame3ParapheurFichiersEnAttente.Visible = True
    'Vérifier que le fichier est healthy.
    Dim strRaison As String = ""
    ' isFichierAutorise fills strRaison by reference. When the file is allowed, the reason
    ' replaces the flow-state text only if the TSS branch did not set it. The colour is then reset
    ' to red for PAS_VALIDE or FLUX_REFUSE and to black otherwise, which overrides the green
    ' chosen above. When the file is not allowed, the reason is always shown, in red.
    If isFichierAutorise(voFromFileSignature.Contenu_Fichier, strRaison) Then
        If Not TSSActive OrElse Not AccesModules.AccesModule.NumeroSerie.TSS Then
            lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Text = strRaison
        End If
        If voFromFileSignature.FluxValide = EtatValidationFlux.PAS_VALIDE OrElse
           voFromFileSignature.FluxValide = EtatValidationFlux.FLUX_REFUSE Then
            lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Red
        Else
            lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Black
        End If
    Else
        lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Text = strRaison
        lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2.Appearance.ForeColor = Color.Red
    End If

    Dim CurrentRemiseRow As DataRow = Nothing
    Dim iNum As Integer = 0
    Dim rowOp As DataRow = Nothing
    Dim blnHasCorrectFormattedRemise As Boolean = False
    Try
        If strCheminFichierASelectionner IsNot Nothing Then
            ' A file with no content object hides the detail and adds no rows to the grid.
            If (voFromFileSignature.Contenu_Fichier) Is Nothing Then
                DetailCacherDetail(True)
                Exit Sub
            End If
            DetailCacherDetail(False)
            ' BeginLoadData suspends DataTable notifications, index maintenance and constraints
            ' during the adds. EndLoadData is called on both the normal path and the exception
            ' path, so the table is not left in load mode.
            DataTableGrid.BeginLoadData()
            Dim iNumeroRemise As Integer = 1
            ' Adds one grid row per remittance, numbered from 1 in collection order; three
            ' remittances get NUM_REMISE 1, 2 and 3. NUM_DEBUT_REMISE and NUM_FIN_REMISE keep the
            ' remittance's line range in the file, which DetailSupprimerRemise uses for non-SEPA
            ' deletions.
            For Each remiseOp As Remise In voFromFileSignature.Contenu_Fichier.RemiseCollection
                rowOp = TryCast(gcFrame3ParapheurFichiersEnAttente.DataSource, DataView).Table.NewRow()
                rowOp("NUM_DEBUT_REMISE") = remiseOp.Numero_Ligne_Debut
                rowOp("NUM_FIN_REMISE") = remiseOp.Numero_Ligne_Fin
                rowOp("NUM_REMISE") = iNumeroRemise
                rowOp("NOM_FICHIER") = voFromFileSignature.Contenu_Fichier.Chemin_Fichier
                rowOp("NB_OPERATIONS") = remiseOp.Nombre_Operations
                rowOp("TYPE_REMISE") = remiseOp.Type_Remise
                rowOp("REF_REMISE") = remiseOp.Reference_Remise
                rowOp("DATE_REMISE") = remiseOp.DateExecution
                ' The amount text is the value formatted with 2 decimals by FormaterMontant,
                ' followed by a space and the remittance currency.
                rowOp("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(remiseOp.Montant_Remise.Value), 2) & " " & remiseOp.Montant_Remise.Currency
                iNumeroRemise += 1
                TryCast(gcFrame3ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.Add(rowOp)
            Next
            ' When the flag is set, the remittance rows are cleared and the label becomes a white
            ' banner over the grid. The banner sits 23 pixels from the top, is 20 pixels high and
            ' spans the grid width, and it is anchored left and right so it stretches when the
            ' grid is resized.
            If blnHasCorrectFormattedRemise Then
                TryCast(gcFrame3ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.Clear()
                ' The label is parented to the grid only while it is not attached to any form, so
                ' repeated refreshes do not add it again.
                If lblPBRemiseTRANS_BOITE_DENVOI.FindForm Is Nothing Then
                    gcFrame3ParapheurFichiersEnAttente.Controls.Add(lblPBRemiseTRANS_BOITE_DENVOI)
                End If
                lblPBRemiseTRANS_BOITE_DENVOI.Text = "La remise sélectionnée n'est pas correcte."
                lblPBRemiseTRANS_BOITE_DENVOI.TextAlign = ContentAlignment.MiddleCenter
                lblPBRemiseTRANS_BOITE_DENVOI.BackColor = Color.White
                lblPBRemiseTRANS_BOITE_DENVOI.Location = New Point(0, 23)
                lblPBRemiseTRANS_BOITE_DENVOI.Size = New Size(gcFrame3ParapheurFichiersEnAttente.Width, 20)
                lblPBRemiseTRANS_BOITE_DENVOI.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                lblPBRemiseTRANS_BOITE_DENVOI.Show()
            Else
                lblPBRemiseTRANS_BOITE_DENVOI.Hide()
            End If

            lbcFrame3ParapheurFichiersEnAttenteSignatairePossible.Items.Clear()
            ' A null signatory list hides the whole signatory layout item, while an empty list
            ' shows "Aucun". Otherwise the profiles are listed in the order stored on the object,
            ' without sorting.
            If IsDBNull(voFromFileSignature.ProfilsSignatairesPossibles) OrElse
               IsNothing(voFromFileSignature.ProfilsSignatairesPossibles) Then
                lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Visibility = LayoutVisibility.Never

            ElseIf voFromFileSignature.ProfilsSignatairesPossibles.Count = 0 Then
                lbcFrame3ParapheurFichiersEnAttenteSignatairePossible.Items.Add("Aucun")
            Else
                Dim intSignPossibleLstCount As Integer = 0
                lbcFrame3ParapheurFichiersEnAttenteSignatairePossible.Items.Clear()
                For Each strProfilSignataireOK As String In voFromFileSignature.ProfilsSignatairesPossibles
                    lbcFrame3ParapheurFichiersEnAttenteSignatairePossible.Items.Add(strProfilSignataireOK)
                    intSignPossibleLstCount += 1
                Next
            End If

            lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne.Items.Clear()
            ' The already-signed list follows the same pattern: "Aucun" when it is empty,
            ' otherwise one entry per signatory.
            If voFromFileSignature.Signataires.Count = 0 Then
                lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne.Items.Add("Aucun")
            Else
                For Each sSignatureOK As String In voFromFileSignature.Signataires
                    lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne.Items.Add(sSignatureOK)
                Next
            End If
        End If

        DataTableGrid.EndLoadData()
    Catch ex As Exception
        DataTableGrid.EndLoadData()
        XtraMessageBox.Show(ex.Message)
    End Try
End Sub

Public Sub DetailRemplirRafraichirDatagridTRESO_RAPPROCHEMENT()
End Sub

''' <summary>
''' Runs three steps in sequence: load the account-group grid, update the filter, then redraw the
''' detail of the current selection through DetailMAJDetail.
''' </summary>
Public Sub DetailRemplirRafraichirDatagridTRESO_GROUPE_DE_COMPTE()
    'On charge la grille des groupe de comptes
    Trésorerie.LoadGroupeDeCompte()
    'Mise à jour du vrai filtre
    Trésorerie.UpdateFiltreGroupeDeCompte()

    'Afficher le detail de la selection en cours
    DetailMAJDetail()
End Sub


''' <summary>
''' Reads SortedColumns of the view returned by DetailRecupererView, in sort order, and records each
''' column's field name and sort direction as print parameters.
''' </summary>
Public Function DetailRecupererTri() As List(Of ParametresImpression)
    Dim oListeParametres = New List(Of DataGrid1.ParametresImpression)
    Dim oParam = New DataGrid1.ParametresImpression()

    For Each oColTri As GridColumn In DirectCast(DetailRecupererView(), ColumnView).SortedColumns
        oParam.NomColonne = oColTri.FieldName
        oParam.OrdreDeTri = oColTri.SortOrder
        oListeParametres.Add(oParam)
    Next

    Return oListeParametres
End Function

''' <summary>
''' Returns the module-level SQL text strRequeteSQlGrille as last stored by other routines.
''' </summary>
Public Function DetailRecupererRequeteSQL() As String
    Return strRequeteSQlGrille
End Function


''' <summary>
''' Returns the first control on the selected knFrame3 page, converted to GridControl through the
''' typed loop variable. A page with no controls gives Nothing.
''' </summary>
Public Function DetailRecupererGrille() As GridControl
    Dim GrilleEnCours As GridControl
    For Each GrilleEnCours In General.gfrmMainForm.knFrame3.SelectedPage.Controls
        Return GrilleEnCours
    Next

    Return Nothing
End Function

''' <summary>
''' Looks for the first grid on the selected knFrame3 page, either placed directly on the page or
''' one level inside a PanelControl, and returns its first view as a GridView. Types are compared
''' exactly, so subclasses of PanelControl or GridControl are not matched. The two new controls
''' exist only to obtain those types. Returns Nothing when no grid is found, a case the layout
''' handler checks.
''' </summary>
Public Function DetailRecupererView() As GridView
    Dim PanelCtrl As New PanelControl
    Dim gridC As New GridControl

    For Each ctrl As Control In General.gfrmMainForm.knFrame3.SelectedPage.Controls
        If ctrl.GetType() Is PanelCtrl.GetType() Then
            For Each gc As Control In ctrl.Controls
                If gc.GetType() Is gridC.GetType() Then
                    Return CType(TryCast(gc, GridControl).Views(0), GridView)
                End If
            Next
        Else
            If ctrl.GetType() Is gridC.GetType() Then
                Return CType(TryCast(ctrl, GridControl).Views(0), GridView)
            End If
        End If
    Next

    Return Nothing
End Function

''' <summary>
''' Returns the view's focused data row, or Nothing when no data row is focused. The ByRef parameter
''' is never reassigned.
''' </summary>
Public Function DetailRecupererLigneSelectionnee(ByRef DataView As GridView) As DataRow
    Dim rowASelectionner As DataRow = Nothing
    rowASelectionner = DataView.GetFocusedDataRow
    Return rowASelectionner
End Function

''' <summary>
''' Returns the row handles of the selected rows in the current detail view. These are positions in
''' the view, not indexes in the data source.
''' </summary>
Public Function DetailRecupererIdLignesSelectionnees() As Integer()
    Return DetailRecupererView().GetSelectedRows()
End Function
#Region "Evenements liés au ContextMenu de la grille"
''' <summary>
''' Hides every item of the frame-3 context menu. Callers then make visible only the items that
''' apply to the current node.
''' </summary>
Private Sub DataGridFrame3ContextMenuCacherTousItems()
    Dim tsmiToolStripMenuItem As ToolStripMenuItem
    For Each tsmiToolStripMenuItem In gfrmMainForm.cmsGCFrame3.Items
        tsmiToolStripMenuItem.Visible = False
    Next
End Sub

#End Region

''' <summary>
''' Handles only the detailed treasury table node. Its print-preview button is enabled when the
''' detail view exists and has at least one row. Other nodes leave the toolbar unchanged.
''' </summary>
Private Sub DetailGestionBoutonsToolbar()
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            If IsNothing(DetailRecupererView()) OrElse DetailRecupererView().RowCount = 0 Then
                ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures,
                                     False)
            Else
                ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures,
                                     True)
            End If

    End Select
End Sub

''' <summary>
''' Prepares the frame-3 context menu before it opens: all items are hidden first, then items are
''' shown according to the selected module and node.
''' </summary>
Private Sub DetailGestionClickDroit()
    Dim RowSelectionneePreNotif As DataRow

    Select Case TurboDLL.General.gstrModuleSelectionne
        Case AccesModules.ListeModule.ModuleTransmission.ValeurModule()
            Select Case gstrNoeudSelectionne
                Case AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                    DataGridFrame3ContextMenuCacherTousItems()
                    ' The operation type is read from the row focused in the frame-2 outbox view,
                    ' while the row count comes from the frame-3 remittance view. Deleting a
                    ' remittance is offered only when frame 3 has rows and the upper-cased type is
                    ' not "VIREMENT COMMERCIAL".
                    RowSelectionneePreNotif = DataGridRecupererLigneSelectionnee(gvFrame2TransmissionBoiteEnvoi)
                    If gvFrame3TransmissionBoiteEnvoi.DataRowCount > 0 AndAlso TurboDLL.General.TransformeCStr(RowSelectionneePreNotif("TYPE_OPERATION"), False, True).ToUpper <> "VIREMENT COMMERCIAL" Then
                        gfrmMainForm.tsmiGCFrame3SupprimerCetteRemise.Visible = True
                    Else
                        DataGridFrame3ContextMenuCacherTousItems()
                    End If
                Case Else
                    DataGridFrame3ContextMenuCacherTousItems()
            End Select
        Case AccesModules.ListeModule.ModuleReleve.ValeurModule()
            Select Case gstrNoeudSelectionne
                Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                    DataGridFrame3ContextMenuCacherTousItems()
                    ' For the detailed treasury table, four entries are always visible. With rows,
                    ' adding from an entry is enabled, and modify and delete follow the focused
                    ' row's ECR_PREV flag. Without rows, those three entries are disabled.
                    Dim RowSelectionneeFrame3 As DataRow = DataGridRecupererLigneSelectionnee(gvFrame3ReleveTableauTresoDetaille)
                    gfrmMainForm.tsmiGCFrame3AjouterEcriturePrev.Visible = True
                    gfrmMainForm.tsmiGCFrame3ModifierCetteEcriture.Visible = True
                    gfrmMainForm.tsmiGCFrame3SupprimerCetteEcriture.Visible = True
                    gfrmMainForm.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Visible = True
                    If gvFrame3ReleveTableauTresoDetaille.DataRowCount > 0 Then
                        gfrmMainForm.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Enabled = True
                        If DirectCast(RowSelectionneeFrame3("ECR_PREV"), Boolean) Then
                            gfrmMainForm.tsmiGCFrame3ModifierCetteEcriture.Enabled = True
                            gfrmMainForm.tsmiGCFrame3SupprimerCetteEcriture.Enabled = True
                        Else
                            gfrmMainForm.tsmiGCFrame3ModifierCetteEcriture.Enabled = False
                            gfrmMainForm.tsmiGCFrame3SupprimerCetteEcriture.Enabled = False
                        End If
                    Else
                        gfrmMainForm.tsmiGCFrame3AjouterEcriturePrevDepuisEcriture.Enabled = False
                        gfrmMainForm.tsmiGCFrame3ModifierCetteEcriture.Enabled = False
                        gfrmMainForm.tsmiGCFrame3SupprimerCetteEcriture.Enabled = False
                    End If
                Case Else
                    DataGridFrame3ContextMenuCacherTousItems()
            End Select
        Case Else
            DataGridFrame3ContextMenuCacherTousItems()
    End Select
End Sub

Private Sub DetailModifierElementToucheEntrerEtDoubleClic(GrilleViewEnCours As GridView)
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            ' Acts only when an element id is selected (not -1) and the view has rows. The edit
            ' goes through ToolbarModifier only when the focused row has ECR_PREV true; any other
            ' row is ignored.
            If gintIdElementSelectionne <> -1 Then
                If Not IsNothing(GrilleViewEnCours) AndAlso GrilleViewEnCours.RowCount > 0 Then
                    If DirectCast(DetailRecupererLigneSelectionnee(GrilleViewEnCours)("ECR_PREV"), Boolean) Then
                        ToolbarModifier(gstrNoeudSelectionne, False)
                    End If
                End If
            End If
    End Select
End Sub

''' <summary>
''' Asks for confirmation with alert message 6445. If the grid has more than one row, only the
''' focused remittance is deleted from the file. If it has one row or fewer, the whole file is
''' deleted and the main grid is refreshed.
''' </summary>
Public Sub DetailSupprimerRemise()
    Dim reponse As MsgBoxResult = AlerteAfficherMessage(6445, "", "", "")
    If reponse = MsgBoxResult.Yes Then
        Dim CurrentRow As DataRow = DataGridRecupererLigneSelectionnee(gvFrame3TransmissionBoiteEnvoi)
        If DataViewGrid.Table.Rows.Count > 1 Then
            ' UCase makes the type match case-insensitive. SEPA transfers and direct debits are
            ' identified by remittance number; every other type is identified by its start and end
            ' line range.
            If UCase(DirectCast(CurrentRow("TYPE_REMISE"), String)).Contains("VIREMENT SEPA") OrElse UCase(DirectCast(CurrentRow("TYPE_REMISE"), String)).Contains("PRÉLÈVEMENT SEPA") Then
                ' For example, a focused NUM_REMISE of 2 gives the filter "NUM_REMISE=2". If that
                ' number matches two rows, nothing is deleted, because exactly one match is
                ' required.
                Dim Rows() As DataRow = DataViewGrid.Table.Select("NUM_REMISE=" & CurrentRow("NUM_REMISE").ToString)
                If Rows.Length = 1 Then
                    TransmissionSupprimerRemise(CStr(Rows(0)("NOM_FICHIER")), CInt(Rows(0)("NUM_REMISE")))
                End If
            Else
                TransmissionSupprimerRemise(CStr(CurrentRow("NOM_FICHIER")), CInt(CurrentRow("NUM_DEBUT_REMISE")),
                                            CInt(CurrentRow("NUM_FIN_REMISE")))
            End If
            TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur("")
        Else
            TransmissionSupprimerFichierDeRemiseSelectionne(CStr(CurrentRow("NOM_FICHIER")))
            DatagridRemplirRafraichirDatagrid(Nothing)
        End If
    End If
End Sub

''' <summary>
''' Delete-key counterpart of the edit path, with the same conditions: a selected id, a non-empty
''' view and ECR_PREV true before ToolbarSupprimer is called.
''' </summary>
Public Sub DetailSupprimerElement(GrilleViewEnCours As GridView)
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            If gintIdElementSelectionne <> -1 Then
                If Not IsNothing(GrilleViewEnCours) AndAlso GrilleViewEnCours.RowCount > 0 Then
                    If DirectCast(DetailRecupererLigneSelectionnee(GrilleViewEnCours)("ECR_PREV"), Boolean) Then
                        ToolbarSupprimer(gstrNoeudSelectionne, False, "")
                    End If
                End If
            End If
    End Select
End Sub

#Region "Evenements permettant de gérer le frame3 (AKA DETAIL)"

''' <summary>
''' On a column-width change, saves the full layout of the view found by DetailRecupererView, not
''' the sender, to "D" plus the node plus ".xml" under gstrCheminFichiersXML. For node "ABC" the
''' file is DABC.xml. Saving is skipped while a grid is initialising or the main form is loading, so
''' changes made during those phases are not written.
''' </summary>
Private Sub EvenementgvFrame3_SaveLayoutToXml_ColumnWidthChanged(sender As Object,
                                                                 e As ColumnEventArgs) _
    Handles gvFrame3PortGestionRisqueClient.ColumnWidthChanged, gvFrame3PortEncoursCB.ColumnWidthChanged,
            gvFrame3PortHistorique.ColumnWidthChanged, gvFrame3VirHistorique.ColumnWidthChanged,
            gvFrame3PrelHistorique.ColumnWidthChanged, gvFrame3VirEuroHistorique.ColumnWidthChanged,
            gvFrame3SCTHistorique.ColumnWidthChanged, gvFrame3SDDHistorique.ColumnWidthChanged,
            gvFrame3VirIntHistorique.ColumnWidthChanged, gvFrame3MT101Historique.ColumnWidthChanged,
            gvFrame3TransmissionBoiteEnvoi.ColumnWidthChanged, gvFrame3TransmissionServeursEBICS.ColumnWidthChanged,
            gvFrame3TransmissionScenarios.ColumnWidthChanged, gvFrame3ReleveFichiersAIntegrer.ColumnWidthChanged,
            gvFrame3ReleveFichiersAIntegrerReleveLcr.ColumnWidthChanged, gvFrame3ReleveExtraits.ColumnWidthChanged,
            gvFrame3ReleveTableauTresoDetaille.ColumnWidthChanged, gvFrame3ReleveInfoCompl.ColumnWidthChanged,
            gvFrame3ReleveReponsesAuxLcr.ColumnWidthChanged, gvFrame3ReleveReponsesAuxLcrEnAttente.ColumnWidthChanged
    If blnGrilleEnCoursDInitialisation = False AndAlso gfrmMainForm.blnMainEnchargement = False Then
        DetailRecupererView().SaveLayoutToXml(Path.Combine(gstrCheminFichiersXML,
                                                           "D" & gstrNoeudSelectionne & ".xml"),
                                              OptionsLayoutBase.FullLayout)
    End If
End Sub

''' <summary>
''' Same save for column moves, grouping, sorting and one view's filter change. The view is checked
''' for Nothing before saving, because no grid may be found on the selected page.
''' </summary>
Private Sub EvenementgvFrame3_SaveLayoutToXml_EndSorting_EndGrouping_ColumnPositionChanged(sender As Object,
                                                                                           e As EventArgs) _
    Handles gvFrame3PortGestionRisqueClient.ColumnPositionChanged, gvFrame3PortGestionRisqueClient.EndGrouping,
            gvFrame3PortEncoursCB.ColumnPositionChanged, gvFrame3PortEncoursCB.EndGrouping,
            gvFrame3PortEncoursCB.EndSorting,
            gvFrame3PortHistorique.ColumnFilterChanged, gvFrame3PortHistorique.ColumnPositionChanged,
            gvFrame3PortHistorique.EndGrouping, gvFrame3PortHistorique.EndSorting,
            gvFrame3VirHistorique.ColumnPositionChanged, gvFrame3VirHistorique.EndGrouping,
            gvFrame3VirHistorique.EndSorting,
            gvFrame3PrelHistorique.ColumnPositionChanged, gvFrame3PrelHistorique.EndGrouping,
            gvFrame3PrelHistorique.EndSorting,
            gvFrame3VirEuroHistorique.ColumnPositionChanged, gvFrame3VirEuroHistorique.EndGrouping,
            gvFrame3VirEuroHistorique.EndSorting,
            gvFrame3SCTHistorique.ColumnPositionChanged, gvFrame3SCTHistorique.EndGrouping,
            gvFrame3SCTHistorique.EndSorting,
            gvFrame3SDDHistorique.ColumnPositionChanged, gvFrame3SDDHistorique.EndGrouping,
            gvFrame3SDDHistorique.EndSorting,
            gvFrame3VirIntHistorique.ColumnPositionChanged, gvFrame3VirIntHistorique.EndGrouping,
            gvFrame3VirIntHistorique.EndSorting,
            gvFrame3MT101Historique.ColumnPositionChanged, gvFrame3MT101Historique.EndGrouping,
            gvFrame3MT101Historique.EndSorting,
            gvFrame3TransmissionBoiteEnvoi.ColumnPositionChanged, gvFrame3TransmissionBoiteEnvoi.EndGrouping,
            gvFrame3TransmissionBoiteEnvoi.EndSorting,
            gvFrame3TransmissionServeursEBICS.ColumnPositionChanged, gvFrame3TransmissionServeursEBICS.EndGrouping,
            gvFrame3TransmissionScenarios.ColumnPositionChanged, gvFrame3TransmissionScenarios.EndGrouping,
            gvFrame3TransmissionScenarios.EndSorting,
            gvFrame3ParapheurFichiersEnAttente.ColumnPositionChanged, gvFrame3ParapheurFichiersEnAttente.EndGrouping,
            gvFrame3ParapheurFichiersEnAttente.EndSorting,
            gvFrame3ReleveFichiersAIntegrer.ColumnPositionChanged, gvFrame3ReleveFichiersAIntegrer.EndGrouping,
            gvFrame3ReleveFichiersAIntegrer.EndSorting,
            gvFrame3ReleveFichiersAIntegrerReleveLcr.ColumnPositionChanged, gvFrame3ReleveFichiersAIntegrerReleveLcr.EndGrouping,
            gvFrame3ReleveFichiersAIntegrerReleveLcr.EndSorting,
            gvFrame3ReleveExtraits.ColumnPositionChanged, gvFrame3ReleveExtraits.EndGrouping,
            gvFrame3ReleveExtraits.EndSorting,
            gvFrame3ReleveTableauTresoDetaille.ColumnPositionChanged, gvFrame3ReleveTableauTresoDetaille.EndGrouping,
            gvFrame3ReleveTableauTresoDetaille.EndSorting,
            gvFrame3ReleveInfoCompl.ColumnPositionChanged, gvFrame3ReleveInfoCompl.EndGrouping,
            gvFrame3ReleveInfoCompl.EndSorting,
            gvFrame3ReleveReponsesAuxLcr.ColumnPositionChanged, gvFrame3ReleveReponsesAuxLcr.EndGrouping,
            gvFrame3ReleveReponsesAuxLcr.EndSorting,
            gvFrame3ReleveReponsesAuxLcrEnAttente.ColumnPositionChanged, gvFrame3ReleveReponsesAuxLcrEnAttente.EndGrouping,
            gvFrame3ReleveReponsesAuxLcrEnAttente.EndSorting

    Dim gvViewDeDetail As GridView = DetailRecupererView()
    If blnGrilleEnCoursDInitialisation = False AndAlso
       gfrmMainForm.blnMainEnchargement = False AndAlso Not gvViewDeDetail Is Nothing Then
        gvViewDeDetail.SaveLayoutToXml(Path.Combine(gstrCheminFichiersXML,
                                                    "D" & gstrNoeudSelectionne & ".xml"),
                                       OptionsLayoutBase.FullLayout)
    End If
End Sub

''' <summary>
''' Keeps gintIdElementSelectionne equal to the focused row's ECR_NUM on the detailed treasury
''' table. The edit and delete routines compare this value with -1.
''' </summary>
Private Sub EvenementgvFrame3_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) _
    Handles gvFrame3ReleveTableauTresoDetaille.FocusedRowChanged
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            gintIdElementSelectionne = CInt(gvFrame3ReleveTableauTresoDetaille.GetFocusedRowCellValue("ECR_NUM"))
    End Select
End Sub

''' <summary>
''' A double-click takes the same edit path as the Enter key.
''' </summary>
Private Sub EvenementgvFrame3_DoubleClick(sender As Object, e As EventArgs) _
    Handles gvFrame3ReleveTableauTresoDetaille.DoubleClick
    Dim GrilleViewEnCours As GridView = TryCast(sender, GridView)
    DetailModifierElementToucheEntrerEtDoubleClic(GrilleViewEnCours)
End Sub

''' <summary>
''' On the detailed treasury table, Enter edits and Delete removes. The delete path uses the view
''' found on the selected page rather than the sender.
''' </summary>
Private Sub EvenementgvFrame3_KeyDown(sender As Object, e As KeyEventArgs) _
    Handles gvFrame3ReleveTableauTresoDetaille.KeyDown
    Dim GrilleViewEnCours As GridView
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            GrilleViewEnCours = TryCast(sender, GridView)
            Select Case e.KeyCode
                Case Keys.Enter
                    DetailModifierElementToucheEntrerEtDoubleClic(GrilleViewEnCours)
                Case Keys.Delete
                    DetailSupprimerElement(DetailRecupererView())
            End Select
    End Select
End Sub

#End Region

#Region "Evenements cliques droit"
''' <summary>
''' Opens creation through ToolbarCreer for the detailed treasury table node only; other nodes do
''' nothing.
''' </summary>
Public Sub tsmiGCFrame3AjouterEcriturePrev_Click(ByVal sender As Object, ByVal e As EventArgs)
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            ToolbarCreer(gstrNoeudSelectionne, False, Nothing)

    End Select
End Sub

''' <summary>
''' The modify menu item reuses the double-click checks on the current detail view, so only rows
''' with ECR_PREV true can be edited.
''' </summary>
Public Sub tsmiGCFrame3modifierCetteEcriturePrev_Click(ByVal sender As Object, ByVal e As EventArgs)
    Select Case gstrNoeudSelectionne
        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
            DetailModifierElementToucheEntrerEtDoubleClic(DetailRecupererView())
    End Select
End Sub

#End Region
End Module
