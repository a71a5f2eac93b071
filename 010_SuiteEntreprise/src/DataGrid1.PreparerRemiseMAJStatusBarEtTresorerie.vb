' Grid helpers for the main frame: they give focus to the grids on the selected page, write a
' count and total amount for the current pending-operations grid to the status bar, and find the
' dossier codes selected in the treasury statement grid. The status-bar summary picks an amount
' column from gstrNoeudSelectionne, sums it over the rows of DataGridRecupererTable, then builds a
' translated message. The treasury helpers share gvFrame2ReleveTableauTreso, and
' DataGridRecupererCompteSelectionneTabTresoGene both fills and returns the module-level
' intListeCompteSelectionne.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Partial Module DataGrid1

    Public Sub DataGridDonnerFocusGrille()

        Dim gridControl As DevExpress.XtraGrid.GridControl

        ' The loop variable is typed GridControl, so every control on the selected page is
        ' converted to a grid and the page is expected to hold only grids.
        For Each gridControl In gfrmMainForm.knFrame2.SelectedPage.Controls
            If Not gridControl.Focused Then
                gridControl.Focus()
            End If
        Next

    End Sub
    Public Sub DataGridPreparerRemiseMAJStatusBar()

        ' Any exception is caught and dropped, so a failure leaves the status bar text as it was.
        Try

            Dim tabModuleUtilisant As New DataTable
            Dim rowItem As DataRow
            Dim monTextBox() As Object
            Dim chaineAffichee As String

            Dim fieldMontant As String

            ' Slot 1 holds the row count and slot 2 the amount total, and slot 0 is unused. Both
            ' start as Nothing, which CInt and CDbl turn into 0 on the first pass.
            ReDim monTextBox(2)

            ' The amount column depends on the selected tree node. Any node not listed, including
            ' the SDD recipients node, leaves the status bar unchanged.
            Select Case gstrNoeudSelectionne
                Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE 'PORTEFEUILLE D'EFFETS

                    fieldMontant = "EFF_MONTANT"

                Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE

                    fieldMontant = "VIR_MONTANT"

                Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE

                    fieldMontant = "VIR_MONTANT"

                Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE

                    fieldMontant = "VIR_MONTANT"

                Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                    fieldMontant = "PRE_MONTANT"

                Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                    fieldMontant = "CT_MONTANT"
                Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                    fieldMontant = "DD_MONTANT"
                Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                    fieldMontant = "DRE_MONTANT"
                Case ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

            ' The count covers every row of the returned table, not only the grid's highlighted
            ' rows.
            tabModuleUtilisant = DataGridRecupererTable()

            If tabModuleUtilisant Is Nothing Then
                Exit Sub
            End If

            For Each rowItem In tabModuleUtilisant.Rows
                monTextBox(1) = CInt(monTextBox(1)) + 1
                ' A DBNull amount adds 0 but the row is still counted. For example, amounts
                ' 100.50, DBNull and 20 give a count of 3 and a total of 120.50.
                monTextBox(2) = CDbl(monTextBox(2)) + CDbl(If(fieldMontant = vbNullString OrElse IsDBNull(rowItem.Item(fieldMontant)), 0, rowItem.Item(fieldMontant)))

            Next

            ' An empty table leaves slot 1 as Nothing, which gives the "nothing selected" message.
            If IsNothing(monTextBox(1)) OrElse CInt(monTextBox(1)) = 0 Then
                chaineAffichee = Traduire("Aucun élément sélectionné.")
            Else
                Select Case gstrNoeudSelectionne
                    Case ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE 'PORTEFEUILLE D'EFFETS

                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("effet(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "

                    Case ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE

                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("virement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "

                    Case ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("virement(s) européen(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "

                    Case ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("virement(s) international(aux) sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "

                    Case ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "

                    Case ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("virement(s) SEPA pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "
                    Case ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE, ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("prélèvement(s) SEPA sélectionné(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "
                    Case ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        chaineAffichee = CInt(monTextBox(1)) & " " & Traduire("demande(s) de réglement sélectionnée(s) pour un montant total de") & " " & FormaterMontant(monTextBox(2), 2) & " EUR. "
                    Case Else
                        Exit Sub
                End Select

                If gblnAfficherEquivalent Then
                    ' The French-franc equivalent is the euro total multiplied by ValeurEuro and
                    ' is appended after the euro sentence.
                    chaineAffichee = chaineAffichee & "Equivalent à " + FormaterMontant(CDbl(monTextBox(2)) * ValeurEuro, 2) & " FRF."
                End If
            End If

            StatusBarChangerTexte(chaineAffichee, Nothing, Nothing, False, False)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the DOS_CODE values for the treasury grid, or Nothing when the grid's table is
    ''' empty. The same array is also stored in intListeCompteSelectionne.
    ''' </summary>
    Public Function DataGridRecupererCompteSelectionneTabTresoGene() As Integer()

        Dim lintIndexList As Integer
        Dim lintCodeDossierencours As Integer
        Dim intLigneSelectionnee As Integer
        Dim tabRetourRechercheParUser() As Object

        tabRetourRechercheParUser = RechercheRecupererElementRecherche()

        ' Element 12 of the search result is used as a flag. When it is set, codes come from all
        ' selected rows; otherwise only the focused row is used.
        If tabRetourRechercheParUser(12) Then

            intListeCompteSelectionne = Nothing

            For Each intLigneSelectionnee In gvFrame2ReleveTableauTreso.GetSelectedRows
                If IsDBNull(gvFrame2ReleveTableauTreso.GetRowCellValue(intLigneSelectionnee, "DOS_CODE")) = False Then
                    ' Each code is compared only with the last code added, so only consecutive
                    ' repeats are dropped. Rows with codes 5, 5, 7, 5 give {5, 7, 5}. The
                    ' comparison starts from 0, so a first code of 0 is not added.
                    If lintCodeDossierencours <> CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(intLigneSelectionnee, "DOS_CODE")) Then
                        ReDim Preserve intListeCompteSelectionne(lintIndexList)
                        intListeCompteSelectionne(lintIndexList) = gvFrame2ReleveTableauTreso.GetRowCellValue(intLigneSelectionnee, "DOS_CODE")
                        lintCodeDossierencours = intListeCompteSelectionne(lintIndexList)
                        lintIndexList = lintIndexList + 1
                    End If
                End If
            Next
        Else
            intListeCompteSelectionne = Nothing
            ' Any non-zero row count counts as True. The check reads DataViewGrid's table rather
            ' than the treasury view.
            If DataViewGrid.Table.Rows.Count Then
                ReDim Preserve intListeCompteSelectionne(0)
                intListeCompteSelectionne(0) = gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.FocusedRowHandle, "DOS_CODE")
            Else
                ' The shared list has already been reset to Nothing, so callers reading the field
                ' also see no selection.
                Return Nothing
            End If
        End If

        Return intListeCompteSelectionne

    End Function

    ''' <summary>
    ''' Called with the row the user acted on. If that row is already selected, every row with the
    ''' same dossier code is unselected; otherwise nothing changes here.
    ''' </summary>
    Private Sub DataGridSelectionDeselectionLignesTableauTresorerie(ByVal intLigneSelectionneeParUtilisateur As Integer)

        Dim intCodeDossierSelectionneparUsr As Integer
        Dim intLigneSelectionnee As Integer = 0
        Dim blnDeselectionner As Boolean

        ' The displayed DOS_CODE is converted implicitly to Integer, so the acted-on row must show
        ' a numeric code.
        intCodeDossierSelectionneparUsr = gvFrame2ReleveTableauTreso.GetRowCellDisplayText(intLigneSelectionneeParUtilisateur, "DOS_CODE")
        blnDeselectionner = False

        ' Multi-selection is switched on so that several rows of one dossier can be unselected
        ' together.
        gvFrame2ReleveTableauTreso.OptionsSelection.MultiSelect = True

        For Each intLigneSelectionnee In gvFrame2ReleveTableauTreso.GetSelectedRows()

            If intLigneSelectionneeParUtilisateur = intLigneSelectionnee Then
                blnDeselectionner = True
                Exit For
            End If

        Next

        If blnDeselectionner Then
            '----parcour de la grille pour code dossier
            For intLigneSelectionnee = 0 To TryCast(gcFrame2ReleveTableauTreso.DataSource, System.Data.DataView).Table.Rows.Count - 1
                If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellDisplayText(gvFrame2ReleveTableauTreso.GetRowHandle(intLigneSelectionnee), "DOS_CODE")) Then
                    ' Every row showing the same code is unselected. For example, acting on a
                    ' selected row with code 12 clears every row that shows 12.
                    If intCodeDossierSelectionneparUsr = gvFrame2ReleveTableauTreso.GetRowCellDisplayText(gvFrame2ReleveTableauTreso.GetRowHandle(intLigneSelectionnee), "DOS_CODE") Then
                        gvFrame2ReleveTableauTreso.UnselectRow(gvFrame2ReleveTableauTreso.GetRowHandle(intLigneSelectionnee))
                    End If
                End If
            Next
        End If

    End Sub

End Module
