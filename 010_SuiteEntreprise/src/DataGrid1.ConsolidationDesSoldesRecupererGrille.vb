' Recomputes the total rows of the cash-flow statement grid from its detail rows, optionally
' converting each amount by a per-currency rate. The rest of the module finds the grid and its
' view on the selected page of knFrame2, copies rows out for printing or export, reads the sort
' order and manages row selection. It also shows or removes a message label drawn over an empty
' grid. The module-level array intLignesSelectionnees is shared: the consolidation fills it with
' ID_LIGNE values, while DataGridRecupererIdLignesSelectionnees fills it with row handles.
' gstrNoeudSelectionne picks the export shape and DataViewGrid supplies the total rows.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.DonneesEnTables
Imports TurboDLL.General
Imports TurboDLL.Excel
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.ZoomAuto
Imports TurboDLL.CalculsBudgetaires
Imports Microsoft.Office.Interop

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Partial Module DataGrid1
#Region "FB 11479 - Modification affectation logiciel"
#End Region


    ''' <summary>Recalcul des solde avec multidevise  dans le controle datagridconso</summary>
    Public Sub DatagridConsolidationDesSoldes()

        Dim datLigne As Data.DataRow
        Dim booTrouver As Boolean
        Dim intcompteurJours As Integer
        Dim lngValeurSolde() As Double
        Dim lngSolde1() As Double
        Dim lngSolde2() As Double
        Dim lngSolde3() As Double
        Dim intColumnn As Integer
        Dim intLigneHandle As Integer
        Dim blnValeurZero As Boolean
        Dim lngTaux As Double
        Dim dataTable As DataTable
        Dim dataviewDevs() As DataRow

        Try
            intcompteurJours = 0
            ' Four accumulators of seven slots each (indices 0 to 6), one slot per DATE1 to DATE7
            ' column. lngSolde1 to lngSolde3 collect detail rows of TYPE_LIGNE 1 to 3, and
            ' lngValeurSolde collects TYPE_LIGNE 4.
            ReDim lngValeurSolde(6)
            ReDim lngSolde1(6)
            ReDim lngSolde2(6)
            ReDim lngSolde3(6)
            booTrouver = False
            intColumnn = 0
            blnValeurZero = True
            ' The shared array is rebuilt from scratch, growing by one element per selected row.
            ' It holds ID_LIGNE values rather than row handles, so detail rows can be matched
            ' against the underlying table below. It stays Nothing when nothing is selected.
            intLignesSelectionnees = Nothing
            For Each intLigneHandle In gvFrame2ReleveTableauTreso.GetSelectedRows
                ReDim Preserve intLignesSelectionnees(intcompteurJours)
                intLignesSelectionnees(intcompteurJours) = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(intLigneHandle, "ID_LIGNE"))
                intcompteurJours += 1
            Next

            lngTaux = 1

            '#2 - FB 11558 - recalcul du solde si choix "multidevise" dans le cas du surlignage en dehors de la grille
            Dim ToolbarR1 = Recherche.RechercheRecupererElementRecherche()

            dataTable = New Data.DataTable
            ' Element 5 of the search toolbar holds the currency choice. Only "Multi Devise" loads
            ' the rate table, once and before the loop, so each row's rate is then looked up in
            ' memory. Otherwise the table stays empty and every rate is 1.
            If CStr(ToolbarR1(5)) = "Multi Devise" Then
                Dim strRequete = "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE;"
                dataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
            End If
            '#2 - Fin


            For Each datLigne In DirectCast(gcFrame2ReleveTableauTreso.DataSource, Data.DataView).Table.Rows

                ' Rows with a numeric DOS_CODE are detail rows and feed the accumulators. Rows
                ' without one are total rows, rewritten further down.
                If IsNumeric(datLigne("DOS_CODE")) Then

                    'traitement du cas ou il y a des lignes de selectionnés : ne prendre que les valeurs selectionnées
                    If gvFrame2ReleveTableauTreso.SelectedRowsCount > 0 Then

                        ' This is a linear search of the selected IDs. With selected IDs {12, 40},
                        ' a row with ID_LIGNE 40 matches on the second pass. When nothing is
                        ' selected booTrouver stays False, so no detail row is added and every
                        ' total row is written with zeros.
                        For intcompteurJours = 0 To (intLignesSelectionnees.Length) - 1
                            If CInt(datLigne("ID_LIGNE")) = intLignesSelectionnees(intcompteurJours) Then
                                booTrouver = True
                                Exit For
                            End If
                        Next

                    End If

                    If booTrouver Then

                        lngTaux = 0
                        'ajout de multidevise
                        If CStr(ToolbarR1(5)) = "Multi Devise" Then
                            dataviewDevs = Nothing
                            ' Apostrophes are doubled so that a currency code containing one still
                            ' forms a valid DataTable filter expression. A currency missing from
                            ' the table leaves lngTaux at 0, so that row adds nothing to the
                            ' totals.
                            dataviewDevs = dataTable.Select("DEV_ISO_DEVISE = '" & Replace(CStr(datLigne.Item("DEVISE")), "'", "''") & "'", "DEV_ISO_DEVISE")
                            If dataviewDevs.Length <> 0 Then
                                lngTaux = CDbl(dataviewDevs(0).Item("DEV_TAUX"))
                            End If

                            If lngTaux = 0 Then
                                ' blnValeurZero limits the missing-rate warning 5903 to one
                                ' display per call, however many rows lack a rate.
                                If blnValeurZero Then
                                    blnValeurZero = False
                                    AlerteAfficherMessage(5903, "", "", "")
                                End If
                            End If
                        Else
                            lngTaux = 1
                        End If

                        '#2 - FB 11558 - begin
                        Select Case CStr(datLigne("TYPE_LIGNE"))
                            ' The detail row's TYPE_LIGNE picks the accumulator, and column DATEn
                            ' goes to slot n-1. Non-numeric cells, such as DBNull, are skipped.
                            ' Example: a type "2" row with DATE3 = 100 and a rate of 1.1 adds 110
                            ' to lngSolde2(2).
                            Case "1"
                                For intColumnn = 0 To 6
                                    If IsNumeric(datLigne("DATE" & intColumnn + 1)) Then
                                        lngSolde1(intColumnn) += CDbl(datLigne("DATE" & intColumnn + 1)) * lngTaux
                                    End If
                                Next
                            Case "2"
                                For intColumnn = 0 To 6
                                    If IsNumeric(datLigne("DATE" & intColumnn + 1)) Then
                                        lngSolde2(intColumnn) += CDbl(datLigne("DATE" & intColumnn + 1)) * lngTaux
                                    End If
                                Next
                            Case "3"
                                For intColumnn = 0 To 6
                                    If IsNumeric(datLigne("DATE" & intColumnn + 1)) Then
                                        lngSolde3(intColumnn) += CDbl(datLigne("DATE" & intColumnn + 1)) * lngTaux
                                    End If
                                Next
                            Case "4"
                                For intColumnn = 0 To 6
                                    If IsNumeric(datLigne("DATE" & intColumnn + 1)) Then
                                        lngValeurSolde(intColumnn) += CDbl(datLigne("DATE" & intColumnn + 1)) * lngTaux
                                    End If
                                Next
                        End Select
                        '#2 - FB 11558 - end

                    End If
                    ' Reset for the next row, because the search above only ever sets booTrouver
                    ' to True.
                    booTrouver = False
                End If

                ' A total row is one with a non-numeric DOS_CODE and a non-null TYPE_LIGNE; type 5
                ' is left untouched. The accumulators hold whatever has been summed so far, so a
                ' total row gets only the detail rows that come before it in table order.
                If Not IsNumeric(datLigne("DOS_CODE")) And Not datLigne("TYPE_LIGNE") Is DBNull.Value Then
                    If Not CStr(datLigne("TYPE_LIGNE")) = "5" Then
                        ' BeginEdit and EndEdit group the fourteen column writes of this row into
                        ' one edit.
                        datLigne.BeginEdit()

                        'Calcul du solde : prise en compte ou non de la signes (débit/crédit)
                        Select Case CStr(datLigne("TYPE_LIGNE"))

                            Case "1"
                                For intColumnn = 0 To 6
                                    ' DATEn receives the amount as formatted text with 2 decimals.
                                    ' The DATEn_IMP twin receives that text converted back through
                                    ' TransformeCDec, with 0D as the second argument.
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(lngSolde1(intColumnn)), 2)

                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "2"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(lngSolde2(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "3"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(lngSolde3(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "4"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(lngValeurSolde(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next

                            ' Types 6 to 9 reuse the totals of types 1 to 4 multiplied by
                            ' ValeurEuro. For example, lngSolde1(0) = 200 with ValeurEuro = 2
                            ' writes 400 into DATE1 of a type 6 row.
                            Case "6"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(ValeurEuro * lngSolde1(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "7"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(ValeurEuro * lngSolde2(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "8"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(ValeurEuro * lngSolde3(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next
                            Case "9"
                                For intColumnn = 0 To 6
                                    datLigne("DATE" & intColumnn + 1) = FormaterMontant(CStr(ValeurEuro * lngValeurSolde(intColumnn)), 2)
                                    datLigne("DATE" & intColumnn + 1 & "_IMP") = TransformeCDec(datLigne("DATE" & intColumnn + 1), 0D)
                                Next

                        End Select

                        datLigne.EndEdit()
                    End If
                End If

            Next

            ' The evolution, chart, preview and print buttons are enabled only while at least one
            ' row is selected.
            If gvFrame2ReleveTableauTreso.SelectedRowsCount = 0 Then
                ToolbarActiverBouton("EVOLUTION", False)
                ToolbarActiverBouton("GRAPHIQUE", False)
                ToolbarActiverBouton("APERCU", False)
                ToolbarActiverBouton("IMPRIMER", False)
            Else
                ToolbarActiverBouton("EVOLUTION", True)
                ToolbarActiverBouton("GRAPHIQUE", True)
                ToolbarActiverBouton("APERCU", True)
                ToolbarActiverBouton("IMPRIMER", True)
            End If

        Catch ex As Exception
            ' Any exception is shown as message 8999 with its full text. Rows already rewritten
            ' before the failure keep their new values.
            AlerteAfficherMessage(8999, ex.ToString, "", "")

        End Try


    End Sub

    ''' <summary>
    ''' Builds one entry per sorted column of the current view, holding its field name and sort
    ''' order, in the order SortedColumns gives them. A grid must be on the selected page, since the
    ''' view helper returns Nothing otherwise.
    ''' </summary>
    Public Function DatagridRecupererTri() As List(Of ParametresImpression)

        Dim lParametres As New List(Of ParametresImpression)
        Dim Param As ParametresImpression
        Dim gclTemp As GridColumn


        For Each gclTemp In DatagridRecupererView.SortedColumns
            Param = New ParametresImpression
            Param.NomColonne = gclTemp.FieldName
            Param.OrdreDeTri = gclTemp.SortOrder

            lParametres.Add(Param)
        Next

        Return lParametres
    End Function

    Public Function DatagridRecupererGrille() As GridControl
        Dim t As GridControl
        ' The loop variable is typed GridControl, so each control is converted as it is read. The
        ' first control of the page is returned and must therefore be the grid. A page with no
        ' controls gives Nothing.
        For Each t In gfrmMainForm.knFrame2.SelectedPage.Controls
            Return t
        Next
        Return Nothing
    End Function

    Public Function DatagridRecupererView() As GridView
        Dim t As Control
        Dim gv As GridView
        ' Unlike DatagridRecupererGrille, this skips controls that are not grids. It returns the
        ' first view of the first grid found, cast to GridView.
        For Each t In gfrmMainForm.knFrame2.SelectedPage.Controls
            If TypeOf t Is GridControl Then
                gv = DirectCast(DirectCast(t, GridControl).Views(0), GridView)
                Return gv
            End If
        Next
        Return Nothing
    End Function


    Public Function DataGridRecupererLigneSelectionnee(ByRef DataView As GridView) As DataRow
        Dim rowInput As DataRow = Nothing
        ' Returns the DataRow behind the focused row.
        rowInput = DataView.GetFocusedDataRow
        Return rowInput
    End Function

    Public Function DataGridRecupererLigneSelectionneeparId(ByRef DataView As GridView, ByVal IdLigne As Integer) As DataRow
        Dim rowInput As DataRow = Nothing
        ' IdLigne is passed to GetDataRow, so it is a row handle, not an ID_LIGNE value.
        rowInput = DataView.GetDataRow(IdLigne)
        Return rowInput
    End Function

    Public Function DataGridRecupererIdLignesSelectionnees() As Integer()

        ' This overwrites the shared array with row handles. The consolidation fills the same
        ' array with ID_LIGNE values, so a reader must know which routine filled it last.
        intLignesSelectionnees = DatagridRecupererView.GetSelectedRows

        Return intLignesSelectionnees

    End Function

    Public Sub DataGridInitialiserIdLignesSelectionnees()

        ' The shared array is cleared, and the focused row is then selected so a non-empty grid
        ' keeps at least one selected row. Each call to DatagridRecupererView scans the page
        ' again.
        intLignesSelectionnees = Nothing

        If Not IsNothing(DatagridRecupererView()) Then
            If DatagridRecupererView.RowCount > 0 Then
                DatagridRecupererView.SelectRow(DatagridRecupererView.FocusedRowHandle)
            End If

        End If

    End Sub

    Public Function DataGridRecupererTable() As DataTable

        Dim datView As GridView
        Dim table As DataTable
        Dim dataview As DataView
        Dim intRh As Integer

        datView = DatagridRecupererView()
        dataview = Nothing
        table = New DataTable
        If datView Is Nothing Then
            Return Nothing
        End If
        If datView.DataSource Is Nothing Then
            Return Nothing
        End If
        ' The source table is copied, so the clears and additions below never touch the rows bound
        ' to the grid. Rows are added by ItemArray into the copy, which keeps every column.
        table = DirectCast(datView.DataSource, DataView).Table.Copy
        dataview = New DataView(table)
        Dim dataRw As DataRow
        Dim intRowHandle As Integer
        Select Case gstrNoeudSelectionne
            Case ModulePortefeuille.PORT_PORTEFEUILLE, ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, ModuleVirement.VIR_VIREMENT_EN_ATTENTE, _
            ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, _
            ModuleSEPACreditTransfert.SCT_EN_ATTENTE, ModuleSEPADebitDirect.SDD_EN_ATTENTE, ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE, _
            ModuleMT101.MT101_VIREMENT_EN_ATTENTE, ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                dataview.Table.BeginLoadData()
                dataview.Table.Clear()
                ' For pending-payment nodes, only the selected rows are exported. The sort set on
                ' the sixth column, descending, orders the view only: the table returned keeps the
                ' rows in the order they are selected, which is the order of the remittance file.
                dataview.Sort = DirectCast(datView.DataSource, DataView).Table.Columns.Item(5).ColumnName & " DESC"
                ' With no rows in the view, the cleared copy is returned empty but keeps its
                ' columns.
                If datView.RowCount > 0 Then
                    For Each intRowHandle In datView.GetSelectedRows
                        dataview.Table.Rows.Add(datView.GetDataRow(intRowHandle).ItemArray)
                    Next
                End If

                dataview.Table.EndLoadData()

                Return dataview.Table

            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                ' The row count is read from the treasury view, while rows are taken from the
                ' page's view. When the count is 0, the full unfiltered copy made above is
                ' returned.
                If gvFrame2ReleveTableauTreso.RowCount <> 0 Then


                    Dim booTrouver As Boolean
                    Dim lngColumn As Integer
                    booTrouver = False
                    dataview.Table.BeginLoadData()
                    dataview.Table.Clear()
                    dataview.Sort = DirectCast(datView.DataSource, DataView).Table.Columns("COLONNE_TRIE").ColumnName & " ASC"
                    ' A visible consolidate button means every row is exported. A hidden one means
                    ' only the selected rows are exported, followed by the total rows.
                    If DirectCast(Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieConsolider.Links(0), DevExpress.XtraBars.BarItemLink).Visible Then
                        booTrouver = False
                    Else
                        booTrouver = True
                    End If
                    If booTrouver Then

                        'Rajout des lignes selectionnées
                        For Each intRh In datView.GetSelectedRows
                            dataview.Table.Rows.Add(datView.GetDataRow(intRh).ItemArray)
                        Next

                        'Rajout systématique de la ligne des totaux
                        For Each dataRw In DataViewGrid.Table.Rows
                            ' Total rows here are those of DataViewGrid with a null DOS_CODE and
                            ' TYPE_LIGNE 1 to 4. They are added after the selected rows whether or
                            ' not they were selected.
                            If dataRw("DOS_CODE") Is System.DBNull.Value Then
                                Select Case CStr(dataRw("TYPE_LIGNE"))
                                    Case "1", "2", "3", "4"
                                        dataview.Table.Rows.Add(dataRw.ItemArray)
                                End Select
                            End If
                        Next

                    Else
                        ' Here lngColumn is used as a row handle from 0 to RowCount - 1, so rows
                        ' come out in the view's display order.
                        For lngColumn = 0 To datView.RowCount - 1

                            dataview.Table.Rows.Add(datView.GetDataRow(lngColumn).ItemArray)
                        Next
                    End If
                    dataview.Table.EndLoadData()
                End If

                Return dataview.Table

            Case Else
                ' A DataView object never equals DBNull.Value, so other nodes get the whole copied
                ' table.
                If Not dataview Is System.DBNull.Value Then
                    Return dataview.Table
                End If
                Return Nothing
        End Select

    End Function
    Public Function DataGridRecupererNBLignes() As Integer

        ' -1 means either the domiciliation node is selected or there is no table. Otherwise the
        ' count covers every row of DataViewGrid's table, total rows included, regardless of grid
        ' filtering.
        If gstrNoeudSelectionne = ModuleSociete.SOC_DOMICILIATION Then
            Return -1
        End If
        If DataViewGrid.Table Is Nothing Then
            Return -1
        End If

        Return DataViewGrid.Table.Rows.Count

    End Function

    Public Sub DataGridToutSelectionner(ByVal blnSelection As Boolean)
        Dim dtrRw As DataRow
        If blnSelection Then

            ' On the treasury node only detail rows with a numeric DOS_CODE are selected, leaving
            ' total rows out. Each table row's index is turned into a row handle with GetRowHandle
            ' before being selected.
            If gstrNoeudSelectionne = ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
                For Each dtrRw In DirectCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows
                    If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(DirectCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.IndexOf(dtrRw)), "DOS_CODE")) Then
                        gvFrame2ReleveTableauTreso.SelectRow(gvFrame2ReleveTableauTreso.GetRowHandle(DirectCast(gvFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.IndexOf(dtrRw)))
                    End If
                Next
            Else
                DatagridRecupererView.SelectAll()
            End If
        Else
            DatagridRecupererView.ClearSelection()
        End If

        ' The status bar is refreshed after both selecting and clearing.
        DataGridPreparerRemiseMAJStatusBar()
    End Sub

    ''' <summary>
    ''' Focuses and selects the grid's first visible row, as a row handle; a group row at the top
    ''' gives its first data row.
    ''' </summary>
    Public Sub DataGridSelectionnerPremiereLigneVisible(ByVal gvGrille As GridView)
        Dim intHandleHaut As Integer = gvGrille.GetVisibleRowHandle(gvGrille.TopRowIndex)
        ' Group rows have their own handles, which cannot serve as data rows, so the first data
        ' row of the group is used instead.
        If gvGrille.IsGroupRow(intHandleHaut) Then intHandleHaut = gvGrille.GetDataRowHandleByGroupRowHandle(intHandleHaut)
        gvGrille.FocusedRowHandle = intHandleHaut
        gvGrille.SelectRow(intHandleHaut)
    End Sub

    Public Sub DataGridAfficherPanelAucunElements(ByVal blnAfficherAucunElements As Boolean, Optional ByRef gcFrame2ATraiter As GridControl = Nothing, Optional ByVal strTextAffiche As String = "Aucun élément sélectionné.", Optional ByVal blnCacherDetail As Boolean = True)

        '#2 - FB 11829 - On Cache directement le detail s'il n'y a a aucun élément
        If gcFrame2ATraiter Is Nothing Then Exit Sub

        Dim ctlControle As Control = Nothing
        ' Any label left by an earlier call is found by its fixed name, removed and disposed, so
        ' repeated calls never stack labels.
        For Each objControl As Control In gcFrame2ATraiter.Controls
            If objControl.Name = "lblAucunElementGrille" Then
                ctlControle = objControl
                Exit For
            End If
        Next

        If ctlControle IsNot Nothing Then
            gcFrame2ATraiter.Controls.Remove(ctlControle)
            ctlControle.Dispose()
        End If

        If blnAfficherAucunElements Then  '#1 - FB 11829

            Dim pnlPanelAucunElements As New Label
            pnlPanelAucunElements.Name = "lblAucunElementGrille"
            pnlPanelAucunElements.Text = Traduire(strTextAffiche)
            pnlPanelAucunElements.TextAlign = ContentAlignment.MiddleCenter
            pnlPanelAucunElements.BackColor = Color.White
            ' The label is one line tall at the grid's width. Its left, top and right anchors keep
            ' the width following the grid when it is resized.
            pnlPanelAucunElements.Location = New Point(0, 23)
            pnlPanelAucunElements.Size = New Size(gcFrame2ATraiter.Width, 20)
            pnlPanelAucunElements.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right

            gcFrame2ATraiter.Controls.Add(pnlPanelAucunElements)
            If Not gcFrame2ATraiter.Controls.Contains(pnlPanelAucunElements) Then
                gcFrame2ATraiter.Controls.Add(pnlPanelAucunElements)
            End If

            pnlPanelAucunElements.Show()

            ' When the label is shown, the detail panel follows blnCacherDetail. When no label is
            ' wanted, DetailCacherDetail is called with False.
            DetailCacherDetail(blnCacherDetail)

        Else

            DetailCacherDetail(False)

        End If

    End Sub

    '#4 - FB 15073 - déplacé de Datagrid2
End Module
