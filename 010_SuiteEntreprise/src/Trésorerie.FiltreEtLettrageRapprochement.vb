' Drives the bank reconciliation screen, whose two grids show forecast entries (EcrPrev) and
' realised entries (EcrRel). UpdateFiltreRapprochement turns the search panel controls into
' RowFilter expressions for DataViewEcriturePrev and DataViewEcritureRecue, then refreshes the
' grids and details. The lettering methods share intCurrentRowHandle and strLettrageCourant.
' PropositionDeLettrageEcritureRealisee fixes the current letter when focus reaches a new realised
' row, and PropositionDeLettrageEcriturePrevisionelle copies that letter into an empty forecast
' cell. Each then calls a highlighting method that selects the rows with the same RAPPRO value in
' the opposite grid. Every public Sub and the two row-editing Functions return at once unless the
' selected tree node is the reconciliation node.
Imports System.Windows.Forms
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Partial Module Trésorerie

#Region "Déclaration des variables"

#End Region

#Region "Déclaration des fonctions"

    ''' <summary>
    ''' Builds two filter fragments and combines them per view. The first holds the automatic,
    ''' company, bank and account criteria. The second holds the text or amount search and the date
    ''' limit. Groups are then expanded and the details refreshed.
    ''' </summary>
    Public Sub UpdateFiltreRapprochement()
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        ' Détermination du filtre rapprochement automatique ' Automatique / Manuel / Les deux
        Dim strSelectionTueEnteteRapproEcrPrev As String = ""
        ' Despite the names, both fragments are applied to the forecast view. The received view
        ' uses the first fragment plus, at most, the amount window.
        Dim strSelectionTueEnteteRapproEcrRel As String = ""

        Dim strMontantRecherche As String = Recherche.txtSelectionTresorerieRapprochementRecherche.Text
        ' Single quotes are doubled so the text can sit inside a quoted filter literal; l'eau
        ' becomes l''eau.
        Dim strMontantRechercheFiltre As String = Replace(strMontantRecherche, "'", "''")


        ' Hiding automatic reconciliations keeps only rows whose AUTO column is null.
        If blnAfficherRapproAutomatique = False Then
            strSelectionTueEnteteRapproEcrPrev = "[AUTO] Is Null"
        End If

        ' A value of -1 adds no company criterion. CDbl throws if the edit value is not numeric
        ' text.
        If Recherche.lueSelectionTresorerieRapprochementSociete.EditValue IsNot Nothing AndAlso CDbl(Recherche.lueSelectionTresorerieRapprochementSociete.EditValue.ToString) <> -1 Then
            If strSelectionTueEnteteRapproEcrPrev.Length > 0 Then strSelectionTueEnteteRapproEcrPrev += " AND "
            strSelectionTueEnteteRapproEcrPrev += " SOC_CODE = " & Recherche.lueSelectionTresorerieRapprochementSociete.EditValue.ToString
        End If

        ' The "-TOUTES-" entry adds no bank criterion. The bank name is quoted with its quotes
        ' doubled.
        If Recherche.lueSelectionTresorerieRapprochementBanque.EditValue IsNot Nothing AndAlso Recherche.lueSelectionTresorerieRapprochementBanque.EditValue.ToString <> "-TOUTES-" Then
            If strSelectionTueEnteteRapproEcrPrev.Length > 0 Then strSelectionTueEnteteRapproEcrPrev += " AND "
            strSelectionTueEnteteRapproEcrPrev += "DOS_BANQUE = '" & Replace(Recherche.lueSelectionTresorerieRapprochementBanque.EditValue.ToString, "'", "''") & "'"
        End If

        ' As for the company, -1 adds no account criterion. The numeric code is appended unquoted.
        If Recherche.lueSelectionTresorerieRapprochementCompte.EditValue IsNot Nothing AndAlso CDbl(Recherche.lueSelectionTresorerieRapprochementCompte.EditValue.ToString) <> -1 Then
            If strSelectionTueEnteteRapproEcrPrev.Length > 0 Then strSelectionTueEnteteRapproEcrPrev += " AND "
            strSelectionTueEnteteRapproEcrPrev += "DOS_CODE = " & Recherche.lueSelectionTresorerieRapprochementCompte.EditValue.ToString
        End If

        ' A numeric search gives an amount window of plus or minus 5% of its absolute value, ORed
        ' with the text matches. For 200 this gives <210 AND >190; for -200 it gives <-190 AND
        ' >-210. Commas become dots because CStr follows the current culture while the filter
        ' expects a dot. AND binds tighter than OR, so the window is a single alternative.
        If strMontantRecherche <> "" Then
            If IsNumeric(strMontantRecherche) Then
                strSelectionTueEnteteRapproEcrRel = "(ECR_MONTANT_TRANSMIS<" & Replace(CStr(CDec(strMontantRecherche) + ((Math.Abs(CDec(strMontantRecherche)) * 5) / 100)), ",", ".") & " AND " & "ECR_MONTANT_TRANSMIS>" & Replace(CStr(CDec(strMontantRecherche) - ((Math.Abs(CDec(strMontantRecherche)) * 5) / 100)), ",", ".") & " OR ECR_REF LIKE '%" & strMontantRechercheFiltre & "%' OR ECR_COMPL LIKE '%" & strMontantRechercheFiltre & "%' OR ECR_LIBELLE LIKE '%" & strMontantRechercheFiltre & "%')"
            Else
                strSelectionTueEnteteRapproEcrRel = "(ECR_REF LIKE '%" & strMontantRechercheFiltre & "%' OR ECR_COMPL LIKE '%" & strMontantRechercheFiltre & "%' OR ECR_LIBELLE LIKE '%" & strMontantRechercheFiltre & "%')"
            End If
        End If

        ' Any choice other than "Pas de limite" keeps rows valued before the computed limit date.
        ' The condition is ANDed after the parenthesised search, so it applies to every search
        ' alternative.
        If Recherche.CboLimiteAnalyse.Text <> "Pas de limite" Then
            If strSelectionTueEnteteRapproEcrRel = "" Then
                strSelectionTueEnteteRapproEcrRel = "ECR_DATEVAL < " & FormaterDate(CalculDateLimiteFutur(Recherche.CboLimiteAnalyse.Text), False)
            Else
                strSelectionTueEnteteRapproEcrRel += " AND ECR_DATEVAL < " & FormaterDate(CalculDateLimiteFutur(Recherche.CboLimiteAnalyse.Text), False)
            End If
        End If

        ' Détermination du filtre compte / banque / société sur la frame 2
        If DataViewEcriturePrev IsNot Nothing Then
            ' With account-level criteria, rows whose DOS_CODE is -1 still pass the account part.
            ' Only the search part still applies to them. Example: SOC_CODE = 3 with text abc
            ' yields ( SOC_CODE = 3 AND (…abc…)) OR (DOS_CODE = -1 AND (…abc…)).
            If Not TurboDLL.General.IsEmpty(strSelectionTueEnteteRapproEcrPrev, True) Then
                If strSelectionTueEnteteRapproEcrRel <> "" Then
                    DataViewEcriturePrev.RowFilter = "(" & strSelectionTueEnteteRapproEcrPrev & " AND " & strSelectionTueEnteteRapproEcrRel & ") OR (DOS_CODE = -1 AND " & strSelectionTueEnteteRapproEcrRel & ")"
                Else
                    DataViewEcriturePrev.RowFilter = "(" & strSelectionTueEnteteRapproEcrPrev & ") OR DOS_CODE = -1"
                End If
            Else
                ' Without account-level criteria, the search fragment is used alone. An empty
                ' string clears the filter and shows every row.
                If strSelectionTueEnteteRapproEcrRel <> "" Then
                    DataViewEcriturePrev.RowFilter = strSelectionTueEnteteRapproEcrRel
                Else
                    DataViewEcriturePrev.RowFilter = ""
                End If
            End If
        End If

        If DataViewEcritureRecue IsNot Nothing Then
            ' The received view gets only the amount window, never the text LIKE tests or the date
            ' limit. A non-numeric or empty search leaves only the account-level fragment.
            If strSelectionTueEnteteRapproEcrRel <> "" AndAlso IsNumeric(strMontantRecherche) Then
                Dim strSelectRecherche As String = "(ECR_MONTANT_TRANSMIS<" & Replace(CStr(CDec(strMontantRecherche) + ((Math.Abs(CDec(strMontantRecherche)) * 5) / 100)), ",", ".") & " AND " & "ECR_MONTANT_TRANSMIS>" & Replace(CStr(CDec(strMontantRecherche) - ((Math.Abs(CDec(strMontantRecherche)) * 5) / 100)), ",", ".") & ")"
                DataViewEcritureRecue.RowFilter = If(strSelectionTueEnteteRapproEcrPrev = "", strSelectRecherche, strSelectionTueEnteteRapproEcrPrev & " AND " & strSelectRecherche)
            Else
                DataViewEcritureRecue.RowFilter = strSelectionTueEnteteRapproEcrPrev
            End If

        End If

        ' Groups are reopened after the filter change so the remaining rows are visible before the
        ' details are recomputed.
        DataGrid1.gvFrame2TresoRapprochementEcrPrev.ExpandAllGroups()
        DataGrid1.gvFrame2TresoRapprochementEcrRel.ExpandAllGroups()

        UpdateDetailsRapprochement()

    End Sub

    ''' <summary>
    ''' When the realised grid has focus, selects every forecast row sharing the focused row's
    ''' RAPPRO letter and focuses the first one. Negative (group) focused handles are ignored.
    ''' </summary>
    Public Sub UpdateRelationEcritureRealiseeAvecPrevisionelle()
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        ' Mise en surbrillance de la relation inverse uniquement si mode massif de rapprochement
        Dim hitInfo As GridHitInfo = DataGrid1.gvFrame2TresoRapprochementEcrRel.CalcHitInfo(ptCursorOnControl)
        If FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcritureRecue Then
            ' The array starts empty (upper bound -1) and grows by one slot per match through
            ' ReDim Preserve.
            Dim arrayGridIndexToSelect(-1) As Integer

            Try
                If DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle >= 0 Then
                    Dim strSearchedLettre As String = DataGrid1.gvFrame2TresoRapprochementEcrRel.GetFocusedRowCellValue("RAPPRO").ToString

                    If strSearchedLettre <> "" Then
                        ' Row handles 0 to RowCount-1 follow the visible, filtered order, so only
                        ' displayed rows can be selected.
                        For i As Integer = 0 To DataGrid1.gvFrame2TresoRapprochementEcrPrev.RowCount - 1
                            If DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "RAPPRO") IsNot Nothing AndAlso _
                               DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(i, "RAPPRO").ToString = strSearchedLettre Then
                                ReDim Preserve arrayGridIndexToSelect(arrayGridIndexToSelect.Length)
                                arrayGridIndexToSelect(arrayGridIndexToSelect.Length - 1) = i
                            End If
                        Next

                        ' The old selection is cleared first, so only rows with the searched
                        ' letter remain selected.
                        DataGrid1.gvFrame2TresoRapprochementEcrPrev.ClearSelection()

                        For Each lineToSelect As Integer In arrayGridIndexToSelect
                            DataGrid1.gvFrame2TresoRapprochementEcrPrev.SelectRow(lineToSelect)
                        Next

                        ' With no match, index 0 is out of range. The exception is caught by the
                        ' empty Catch, leaving the forecast grid with no selection.
                        DataGrid1.gvFrame2TresoRapprochementEcrPrev.FocusedRowHandle = arrayGridIndexToSelect(0)
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the previous method: when the forecast grid has focus, selects the realised rows
    ''' sharing the focused row's RAPPRO letter.
    ''' </summary>
    Public Sub UpdateRelationEcriturePrevisionelleAvecRealisee()
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        ' Mise en surbrillance de la relation inverse uniquement si mode massif de rapprochement
        Dim hitInfo As GridHitInfo = DataGrid1.gvFrame2TresoRapprochementEcrPrev.CalcHitInfo(ptCursorOnControl)

        If FenetreRapprochementFocus = Trésorerie.FenetreRapprochement.EcriturePrevisionelle Then
            Dim arrayGridIndexToSelect(-1) As Integer

            Try
                If DataGrid1.gvFrame2TresoRapprochementEcrPrev.FocusedRowHandle >= 0 Then
                    Dim strSearchedLettre As String = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetFocusedRowCellValue("RAPPRO").ToString

                    If strSearchedLettre <> "" Then
                        For i As Integer = 0 To DataGrid1.gvFrame2TresoRapprochementEcrRel.RowCount - 1
                            If DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "RAPPRO") IsNot Nothing AndAlso _
                               DataGrid1.gvFrame2TresoRapprochementEcrRel.GetRowCellValue(i, "RAPPRO").ToString = strSearchedLettre Then
                                ReDim Preserve arrayGridIndexToSelect(arrayGridIndexToSelect.Length)
                                arrayGridIndexToSelect(arrayGridIndexToSelect.Length - 1) = i
                            End If
                        Next

                        DataGrid1.gvFrame2TresoRapprochementEcrRel.ClearSelection()

                        For Each lineToSelect As Integer In arrayGridIndexToSelect
                            DataGrid1.gvFrame2TresoRapprochementEcrRel.SelectRow(lineToSelect)
                        Next

                        ' With no match the same out-of-range exception ends in the empty Catch,
                        ' leaving the realised grid unselected.
                        DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle = arrayGridIndexToSelect(0)
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Acts only when focus has moved to a different realised row than the one recorded. An empty
    ''' edited cell receives a fresh letter from NextAvailableLettrage("RAPP"); otherwise its
    ''' existing letter becomes the current one. Recording the handle keeps repeated calls on the
    ''' same row from consuming new letters.
    ''' </summary>
    Public Sub PropositionDeLettrageEcritureRealisee()
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub

        ' Gestion de la création d'un lettrage lors de la composition d'un nouveau relevé à partir 
        'd'un lettrage vide du relevé déjà existant de la banque
        If intCurrentRowHandle <> DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle Then
            If DataGrid1.gvFrame2TresoRapprochementEcrRel.EditingValue.ToString = "" Then
                strLettrageCourant = NextAvailableLettrage("RAPP")
                DataGrid1.gvFrame2TresoRapprochementEcrRel.EditingValue = strLettrageCourant
            Else
                strLettrageCourant = DataGrid1.gvFrame2TresoRapprochementEcrRel.EditingValue.ToString
            End If
            intCurrentRowHandle = DataGrid1.gvFrame2TresoRapprochementEcrRel.FocusedRowHandle
        End If

        ' Et actualisation des relations inverses
        UpdateRelationEcritureRealiseeAvecPrevisionelle()
    End Sub

    ''' <summary>
    ''' Copies the current letter into the forecast cell being edited, but only after a realised row
    ''' has been recorded and only when that cell is empty. Existing letters are never overwritten.
    ''' </summary>
    Public Sub PropositionDeLettrageEcriturePrevisionelle()
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub
        ' Gestion de la création d'un lettrage lors de la composition d'un nouveau relevé à partir 
        'd'un lettrage vide du relevé déjà existant de la banque
        If intCurrentRowHandle <> -1 AndAlso strLettrageCourant <> "" Then
            If DataGrid1.gvFrame2TresoRapprochementEcrPrev.EditingValue.ToString = "" Then
                DataGrid1.gvFrame2TresoRapprochementEcrPrev.EditingValue = strLettrageCourant
            End If
        End If

        ' Et actualisation des relations inverses
        UpdateRelationEcriturePrevisionelleAvecRealisee()
    End Sub

    ''' <summary>
    ''' Returns the first group whose code list contains the code wrapped in single quotes. The
    ''' quotes stop 12 from matching inside '123'. Returns an empty string when no group matches.
    ''' </summary>
    Public Function RapprochementRecupererCodesOperationDeCeLibelleDeGroupeDOperation(strCodeOpe As String, listGroupeOpe As List(Of GroupeOperation)) As String
        For Each GrpOpe As GroupeOperation In listGroupeOpe
            If GrpOpe.strCodeOperations.Contains("'" & strCodeOpe & "'") Then
                Return GrpOpe.strCodeOperations
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Recherche les écritures correspondantes à la règle pour proposer le rapprochement
    ''' </summary>
    ''' <param name="listEcriture">Liste des écritures</param>
    ''' <param name="regleCourante">Règle à appliquer</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RapprochementEcrituresCompatible(listEcriture As List(Of EcritureRapprochee), regleCourante As Regle) As List(Of EcritureRapprochee)
        ' Keeps, in input order, the entries not yet reconciled that the rule accepts. An empty
        ' input gives an empty list.
        Dim listRapproASuggerer As New List(Of EcritureRapprochee)

        If listEcriture.Count > 0 Then
            For Each ecrirureCourante As EcritureRapprochee In listEcriture
                If Not ecrirureCourante.IsRapprochee AndAlso regleCourante.IsCompatible(ecrirureCourante) Then
                    listRapproASuggerer.Add(ecrirureCourante)
                End If
            Next
        End If

        Return listRapproASuggerer
    End Function

    Public Sub PurgeHistoriqueRapprochement()
        '****************************************************
        'Purge de l'historique des écritures rapprochées
        'Elle sert à déterminer quelles écritures ont déjà été validé par le passé 
        'afin de proposer en amont les rapprochements
        '****************************************************

        ' Suppression dans la base de données des lignes obsolètes de la table rapproEcritures 
        Dim strSQL As String

        ' Access SQL: DateDiff('d', …, Date()) selects history rows whose forecast value date is
        ' more than gintDureeHistorique days before today.
        strSQL = "SELECT ECR_PREV_NUM FROM RAPPRO_ECRITURES WHERE DateDiff('d', ECR_PREV_DATE_VAL, Date()) > " & gintDureeHistorique.ToString & ";"

        Dim rsDatas As New DataTable
        rsDatas = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' A Nothing result stops the purge without deleting anything.
        If rsDatas Is Nothing Then Exit Sub

        If rsDatas.Rows.Count > 0 Then
            ' One DELETE per selected ECR_PREV_NUM, all run together by ExecuterTransaction.
            ' DirectCast requires the column to hold a boxed Integer and throws
            ' InvalidCastException for any other type.
            Dim strArrRequetes(rsDatas.Rows.Count - 1) As String
            Dim intIndexLignes As Integer = 0

            For intIndexLignes = 0 To rsDatas.Rows.Count - 1
                strArrRequetes(intIndexLignes) = "DELETE * FROM RAPPRO_ECRITURES WHERE ECR_PREV_NUM = " & DirectCast(rsDatas.Rows(intIndexLignes)("ECR_PREV_NUM"), Integer) & ";"
            Next

            BaseDeDonnees.ExecuterTransaction(strArrRequetes, AccesModules.ListeModule.ModuleReleve.BDD())
        End If
    End Sub

    ''' <summary>
    ''' Stores the mouse position over the forecast grid, which the highlighting methods pass to
    ''' CalcHitInfo.
    ''' </summary>
    Public Sub UpdatePositionCurseurRapprochementPrev(e As MouseEventArgs)
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub
        ptCursorOnControl = e.Location
    End Sub

    ''' <summary>
    ''' Same as above for the realised grid, sharing the single ptCursorOnControl field.
    ''' </summary>
    Public Sub UpdatePositionCurseurRapprochementRel(e As MouseEventArgs)
        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Exit Sub
        ptCursorOnControl = e.Location
    End Sub

#End Region

    ''' <summary>
    ''' Opens FormReleveCreerEcriture on the first selected forecast row. Returns True only when the
    ''' dialog closes with OK.
    ''' </summary>
    Public Function ModificationEcritureRapprocheeSelectionnee() As Boolean
        '******************************************************
        'Modification de toutes les écritures sélectionnées
        '******************************************************

        Dim arrGrille() As Integer
        Dim blnModificationOk As Boolean = False

        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Return blnModificationOk

        ' Negative handles are group rows in the grid, so the first selected row must be a data
        ' row.
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows().Length = 0 OrElse _
            DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0) < 0 _
        Then
            Return blnModificationOk
        End If

        arrGrille = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()

        Dim strDos As String = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(arrGrille(0), "DOS_CODE").ToString
        Dim intSoc As Integer

        intSoc = -1
        ' A DOS_CODE of -1 skips the company lookup and the company lock. Otherwise the company
        ' owning that account is read from DOMICILIATION_SOCIETE.
        If CDbl(strDos) <> -1 Then
            'récupération du code de la société domicilée
            intSoc = CInt(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD(), "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & strDos, "", Nothing))
        End If

        'Verrouillage de la donnée avant modif
        If intSoc = -1 OrElse BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, intSoc, 0, 0, 0, -1) Then
            If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE2, -1) Then

                Dim frmCreerEcriture As FormReleveCreerEcriture

                ' Récupération de l'écriture correspondante dans le dataview puisque les grids n'ont pas les mêmes colonnes que les tables Ecritures
                Dim drv As DataRowView = DataViewEcriturePrev(DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetDataSourceRowIndex(DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()(0)))

                ' The base entry uses "-1" identifiers and the forecast type, taking dates,
                ' operation code and amount from the row. CDate and CDec throw if those cells hold
                ' DBNull.
                Dim EcritureBase As ClsCreationEcriture = New ClsCreationEcriture("-1", "-1", CDate(drv("ECR_DATEOPE")), CDate(drv("ECR_DATEVAL")), _
                                                                                    drv("ECR_CODEOPE").ToString, ClsCreationEcriture.EnumTypeEcriture.Previsionnelle, _
                                                                                    CDec(drv("ECR_MONTANT_TRANSMIS")), "", "", "", "", "")

                Dim blnEcritureProvenantTableRapprochee = True
                ' The global element id is set to the entry number before the dialog opens.
                gintIdElementSelectionne = CInt(drv("ECR_NUM").ToString)
                frmCreerEcriture = New FormReleveCreerEcriture(True, drv.Row, Nothing, blnEcritureProvenantTableRapprochee, EcritureBase, True, False, Nothing)
                blnModificationOk = frmCreerEcriture.ShowDialog() = Windows.Forms.DialogResult.OK
                ' A form shown with ShowDialog is not disposed on close, so it is disposed
                ' explicitly.
                frmCreerEcriture.Dispose()
            Else
                Alerte1.AlerteAfficherMessage(8107, "", "", "")
            End If

            ' The company lock is released whether or not the element lock succeeded.
            If intSoc <> -1 Then
                ' Déverrouillage de la donnée au retour de la modif
                BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
            End If
        Else
            Alerte1.AlerteAfficherMessage(8611, "", "", "")
        End If

        Return blnModificationOk
    End Function

    ''' <summary>
    ''' Deletes the selected forecast entries after confirmation. Returns True when at least one
    ''' deletion is reported.
    ''' </summary>
    Public Function SuppressionEcritureRapprocheeSelectionnee() As Boolean
        '******************************************************
        'Suppression de toutes les écritures sélectionnées
        '******************************************************

        Dim blnSupOK As Boolean
        Dim arrGrille() As Integer
        Dim liste As New List(Of String)
        Dim listEcriture As New List(Of String)
        Dim strDos As String
        Dim intReponse As MsgBoxResult

        If gstrNoeudSelectionne <> AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then Return False

        If DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows().Length = 0 Then Return False

        arrGrille = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetSelectedRows()

        ' Group rows (negative handles) are skipped. Accounts and entry numbers are each collected
        ' once, even when several rows share them.
        For intI As Integer = 0 To arrGrille.Length - 1
            If arrGrille(intI) >= 0 Then

                strDos = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(arrGrille(intI), "DOS_CODE").ToString
                Dim strEcriture As String = DataGrid1.gvFrame2TresoRapprochementEcrPrev.GetRowCellValue(arrGrille(intI), "ECR_NUM").ToString

                If Not liste.Contains(strDos) Then liste.Add(strDos)
                If Not listEcriture.Contains(strEcriture) Then listEcriture.Add(strEcriture)
            End If
        Next

        blnSupOK = False


        If listEcriture.Count > 0 Then
            ' Message 6435 receives the count of distinct entries, and deletion only runs on Yes.
            intReponse = Alerte1.AlerteAfficherMessage(6435, CStr(listEcriture.Count), "", "")
            If intReponse = MsgBoxResult.Yes Then
                ' Success means SuppressionEcriture reported more than zero deletions. The
                ' affected accounts are then added to listDOS_CODE without duplicates.
                blnSupOK = SuppressionEcriture(TypeEcriture.Previsionelle, ModuleCourant.Releve_Rapprochement, liste, listEcriture) > 0
                If blnSupOK = True Then
                    For Each dos In liste
                        If Not listDOS_CODE.Contains(dos) Then
                            listDOS_CODE.Add(dos)
                        End If
                    Next
                End If
                ' Balance recalculation for the collected accounts runs after any Yes, even when
                ' nothing was deleted.
                ReleveActiverCalculSoldes(liste)
            End If
        End If

        Return blnSupOK
    End Function

End Module
