' Builds the DevExpress reports for beneficiary groups and grouped transfers in the VIRINT module,
' and stores each one in the shared Rapport. Both routines first test strEtatSpecial; when it is
' set, they hand off to a special-state builder instead. The beneficiary-group report runs either
' a detail query driven by the selected grid row or a list query driven by the search panel. The
' grouped-transfer report takes the grid's own table. In each case, formatted IBAN and amount
' columns are added to every row, and RecupererTriFrame2 is called just before strChampTri is
' turned into three sort keys with their directions.
Option Strict Off
Option Explicit On

Imports System.Math
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts

Partial Module Impression

    'ETAT SPECIAL

#Region "Création des documents VIRINT"



    ''' <summary>
    ''' Builds the beneficiary-group report into Rapport: a detail report for one selected grid row,
    ''' or a list report built from the search criteria and sort settings, unless a special state is
    ''' active.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_GROUPE_BENEF()

        Dim SqlString As String
        Dim strBDD As String = "SE_VIRINTW.accdb"
        Dim MyTable As DataTable
        Dim datRow As DataRow
        Dim Elements() As String


        ' A Nothing special state means a normal report; any value sends control to the Select
        ' Case at the end.
        If strEtatSpecial Is Nothing Then

            ' When a grid row is selected, only that beneficiary's lines in its group are
            ' reported, and the search panel is ignored.
            If blnElementSelectionne Then

                Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView



                ' The selected row must expose ID_BENEF and VIR_REPERE columns, since both feed
                ' the WHERE clause and the report header.
                GridView = DataGrid1.DatagridRecupererView()
                datRow = DataGrid1.DataGridRecupererLigneSelectionnee(GridView)

                ' BANQUE is LEFT JOINed, so domiciliations with no bank still appear, with null
                ' bank columns. ID_BENEF is inserted unquoted as a number. The group code is
                ' quoted with single quotes doubled, so a group named O'Neil becomes 'O''Neil'.
                SqlString = "SELECT BENEFICIAIRE.ID_BENEF, " _
                            & "BENEFICIAIRE.BENEF_CODE, " _
                            & "BENEFICIAIRE.BENEF_RS, " _
                            & " BENEFICIAIRE.BENEF_AD1, " _
                            & "BENEFICIAIRE.BENEF_AD2, " _
                            & "BENEFICIAIRE.BENEF_AD3, " _
                            & "BENEFICIAIRE.BENEF_TEL, " _
                            & " DOMICILIATION_BENEFICIAIRE.DOB_CODE, " _
                            & "DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " _
                            & "DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " _
                            & " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , " _
                            & "REPERE_BENEFICIAIRE.BENEF_MONTANT, " _
                            & " REPERE_BENEFICIAIRE.BENEF_REF_OPE, " _
                            & "REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " _
                            & "REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " _
                            & "REPERE_BENEFICIAIRE.BENEF_NB_VIR, " _
                            & "REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " _
                            & "REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " _
                            & " BANQUE.BQE_NOM, " _
                            & "BANQUE.BQE_BIC, " _
                            & "BANQUE.BQE_CODEPAYS, " _
                            & "BENEFICIAIRE.BENEF_IDNAT, " _
                            & "BENEFICIAIRE.BENEF_CODEPAYS, " _
                            & "REPERE_BENEFICIAIRE.BENEF_DEVISE, " _
                            & "REPERE_BENEFICIAIRE.BENEF_NBDECIMALE " _
                            & " FROM BENEFICIAIRE " _
                            & " INNER JOIN " _
                            & "((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE " _
                            & "ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " _
                            & " INNER JOIN REPERE_BENEFICIAIRE ON " _
                            & "DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) " _
                            & "ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF " _
                            & " WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & datRow("ID_BENEF").ToString() _
                            & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & datRow("VIR_REPERE").ToString().Replace("'", "''") _
                            & "' " _
                            & " ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                            & "REPERE_BENEFICIAIRE.BENEF_REPERE ;"


                ' Runs the query against the VIRINT module database. The loop below assumes a
                ' DataTable comes back.
                MyTable = RecupererDonneesBase(SqlString, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD)

                ' A DataColumn created with only a name has the String type, so the Double
                ' computed below is stored here as text, unlike VIR_MONTANT2 in the
                ' grouped-transfer report.
                If Not MyTable.Columns.Contains("BENEF_MONTANT2") Then
                    MyTable.Columns.Add(New DataColumn("BENEF_MONTANT2"))
                End If


                If Not MyTable.Columns.Contains("DOB_IBAN2") Then
                    MyTable.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If


                ' Fills the two derived columns row by row. A row that fails a guard keeps DBNull
                ' in that column.
                For Each EnrFille As DataRow In MyTable.Rows

                    ' BQE_CODEPAYS comes from the LEFT JOIN, so a domiciliation without a bank
                    ' never gets a formatted IBAN, even when DOB_IBAN is filled.
                    If EnrFille.Item("DOB_IBAN") IsNot System.DBNull.Value AndAlso EnrFille.Item("DOB_TYPE") IsNot System.DBNull.Value AndAlso EnrFille.Item("BQE_CODEPAYS") IsNot System.DBNull.Value Then

                        ' Empty strings are excluded as well as nulls, because CInt would fail on
                        ' an empty DOB_TYPE.
                        If EnrFille.Item("DOB_IBAN").ToString <> "" AndAlso EnrFille.Item("DOB_TYPE").ToString <> "" Then
                            EnrFille.Item("DOB_IBAN2") = GeneralFormaterIbanBban(CStr(EnrFille.Item("DOB_IBAN")), CInt(EnrFille.Item("DOB_TYPE")), CStr(EnrFille.Item("BQE_CODEPAYS")))
                        End If
                    End If

                    ' CBool is applied to BENEF_NBDECIMALE, so that column must be non-null
                    ' whenever the amount is. The final argument asks for 2 decimals.
                    If EnrFille.Item("BENEF_MONTANT") IsNot System.DBNull.Value Then
                        EnrFille.Item("BENEF_MONTANT2") = CDbl(TransformerMontant(CStr(EnrFille.Item("BENEF_MONTANT")), CBool(EnrFille.Item("BENEF_NBDECIMALE")), 2))
                    End If

                Next


                ' The group header falls back to "Groupe : " with nothing after it when the
                ' selected row's VIR_REPERE is null.
                Rapport = New XR_VIRINT_GroupeBeneficiairesDetail(MyTable, _
                                                                  Traduire("Société") & " : " & TurboDLL.General.gstrSocieteSelectionne, _
                                                                   Traduire("Groupe") & " : " & IIf(datRow("VIR_REPERE") Is System.DBNull.Value, "", datRow("VIR_REPERE").ToString()).ToString() _
                                                                  )

                ' Exporting from the preview skips the options dialog and asks for the target file
                ' through a save dialog.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog


            Else ' pas dans le datagrid2, on affiche la première feuille
                ' The search array is read by fixed position: 0 is the group code, 1 and 2 bound
                ' BENEF_CODE, 3 and 4 bound BENEF_RS, and 5 and 6 bound BQE_NOM.
                Dim ElementRecherche() As Object

                ElementRecherche = RechercheRecupererElementRecherche()

                ' Limits rows to the selected company, through SOCIETE_BENEFICIAIRE, and to the
                ' searched group code. The company id is inserted unquoted, and the group code has
                ' its quotes doubled.
                SqlString = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, " _
                        & " BENEFICIAIRE.BENEF_CODEPAYS, " _
                        & "BENEFICIAIRE.BENEF_CODE, " _
                        & "BENEFICIAIRE.BENEF_RS, " _
                        & " BENEFICIAIRE.BENEF_AD1, " _
                        & "BENEFICIAIRE.BENEF_AD2, " _
                        & "BENEFICIAIRE.BENEF_AD3, " _
                        & "BENEFICIAIRE.BENEF_TEL, " _
                        & " DOMICILIATION_BENEFICIAIRE.DOB_CODE, " _
                        & "DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " _
                        & "DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " _
                        & " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , " _
                        & "REPERE_BENEFICIAIRE.BENEF_REPERE, " _
                        & "REPERE_BENEFICIAIRE.BENEF_MONTANT, " _
                        & "REPERE_BENEFICIAIRE.BENEF_AUTO, " _
                        & " REPERE_BENEFICIAIRE.BENEF_REF_OPE, " _
                        & "REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " _
                        & "REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " _
                        & "REPERE_BENEFICIAIRE.BENEF_NB_VIR, " _
                        & "REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " _
                        & "REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " _
                        & " BANQUE.BQE_NOM, " _
                        & "BANQUE.BQE_BIC, " _
                        & "BANQUE.BQE_CODEPAYS, " _
                        & "REPERE_BENEFICIAIRE.BENEF_DEVISE, " _
                        & "REPERE_BENEFICIAIRE.BENEF_NBDECIMALE " _
                        & " FROM (BENEFICIAIRE " _
                        & " INNER JOIN " _
                        & "((DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE " _
                        & "ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE) " _
                        & " INNER JOIN REPERE_BENEFICIAIRE ON " _
                        & "DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) " _
                        & "ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF) " _
                        & " INNER JOIN " _
                        & "SOCIETE_BENEFICIAIRE ON " _
                        & "BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " _
                        & " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " _
                        & gintSocieteSelectionne.ToString() & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & ElementRecherche(0).ToString().Replace("'", "''") & "'"

                Dim Where As String
                Where = ""
                'si le recherche est remplie
                If CStr(ElementRecherche(1)) <> "" Then
                    ' Each non-empty bound adds an inclusive text comparison, and an empty bound
                    ' adds nothing. For example, from "B100" with an empty upper bound gives only
                    ' BENEF_CODE>='B100'.
                    SqlString = SqlString & (" AND BENEFICIAIRE.BENEF_CODE>='" & ElementRecherche(1).ToString().Replace("'", "''") & "'")
                End If

                If CStr(ElementRecherche(2)) <> "" Then
                    SqlString = SqlString & (" AND BENEFICIAIRE.BENEF_CODE<='" & ElementRecherche(2).ToString().Replace("'", "''") & "'")
                End If


                If CStr(ElementRecherche(3)) <> "" Then
                    SqlString = SqlString & (" AND BENEFICIAIRE.BENEF_RS>='" & ElementRecherche(3).ToString().Replace("'", "''") & "'")
                End If

                If CStr(ElementRecherche(4)) <> "" Then
                    SqlString = SqlString & (" AND BENEFICIAIRE.BENEF_RS<='" & ElementRecherche(4).ToString().Replace("'", "''") & "'")
                End If

                If CStr(ElementRecherche(5)) <> "" Then
                    ' BQE_NOM comes from the LEFT JOIN, so any bank-name bound also drops
                    ' beneficiaries with no bank, because comparing a null never succeeds.
                    SqlString = SqlString & (" AND BANQUE.BQE_NOM>='" & ElementRecherche(5).ToString().Replace("'", "''") & "'")
                End If

                If CStr(ElementRecherche(6)) <> "" Then
                    SqlString = SqlString & (" AND BANQUE.BQE_NOM<='" & ElementRecherche(6).ToString().Replace("'", "''") & "'")
                End If

                ' The ORDER BY is appended after every optional filter, because the filters extend
                ' the WHERE clause.
                SqlString = SqlString & " ORDER BY BENEFICIAIRE.BENEF_RS, " _
                                    & "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                                    & "REPERE_BENEFICIAIRE.BENEF_REPERE ;"


                MyTable = RecupererDonneesBase(SqlString, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD)

                ' The same derived columns and row loop as the detail branch: the IBAN is
                ' formatted only when bank data is present, and the amount is rescaled to 2
                ' decimals.
                If Not MyTable.Columns.Contains("BENEF_MONTANT2") Then
                    MyTable.Columns.Add(New DataColumn("BENEF_MONTANT2"))
                End If
                If Not MyTable.Columns.Contains("DOB_IBAN2") Then
                    MyTable.Columns.Add(New DataColumn("DOB_IBAN2"))
                End If


                For Each EnrFille As DataRow In MyTable.Rows

                    If EnrFille.Item("DOB_IBAN") IsNot System.DBNull.Value AndAlso EnrFille.Item("DOB_TYPE") IsNot System.DBNull.Value AndAlso EnrFille.Item("BQE_CODEPAYS") IsNot System.DBNull.Value Then

                        If EnrFille.Item("DOB_IBAN").ToString <> "" AndAlso EnrFille.Item("DOB_TYPE").ToString <> "" Then
                            EnrFille.Item("DOB_IBAN2") = GeneralFormaterIbanBban(CStr(EnrFille.Item("DOB_IBAN")), CInt(EnrFille.Item("DOB_TYPE")), CStr(EnrFille.Item("BQE_CODEPAYS")))
                        End If
                    End If

                    If EnrFille.Item("BENEF_MONTANT") IsNot System.DBNull.Value Then
                        EnrFille.Item("BENEF_MONTANT2") = CDbl(TransformerMontant(CStr(EnrFille.Item("BENEF_MONTANT")), CBool(EnrFille.Item("BENEF_NBDECIMALE")), 2))
                    End If

                Next

                ' Called before strChampTri and SensTriDevExpress are read below, so the mapping
                ' works on the current sort settings.
                RecupererTriFrame2()

                Dim ElementsTri() As String
                Dim strTriDatagrid() As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' ReDim with an upper bound of 2 gives three slots, indexes 0 to 2, which hold the
                ' primary sort key and two tie-breakers.
                ReDim ElementsTri(2)
                ReDim strTriDatagrid(2)
                ' Maps the grid's sort column to a column of this query's result. The primary key
                ' takes the user's direction from SensTriDevExpress, and the two tie-breakers use
                ' fixed directions. For example, VIR_MONTANT becomes BENEF_MONTANT, then BENEF_RS
                ' ascending, then BENEF_CODE ascending.
                Select Case strChampTri
                    Case "VIR_MONTANT"
                        ' strChampTri is not declared in this routine, so the renamed value stays
                        ' assigned after the report is built.
                        strChampTri = "BENEF_MONTANT"
                        Elements = {strChampTri, "BENEF_RS", "BENEF_CODE"}
                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_RS"
                        ElementsTri(2) = "BENEF_CODE"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Ascending
                        strTriDatagrid(2) = XRColumnSortOrder.Ascending

                    Case "VIR_DEVISE"
                        strChampTri = "BENEF_DEVISE"
                        Elements = {strChampTri, "BENEF_RS", "BENEF_CODE"}
                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_RS"
                        ElementsTri(2) = "BENEF_CODE"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Ascending
                        strTriDatagrid(2) = XRColumnSortOrder.Ascending


                    ' Label and reference sorts break ties by code, then by amount with the
                    ' largest first.
                    Case "VIR_LIBELLE"
                        strChampTri = "BENEF_LIBELLE"
                        Elements = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_CODE"
                        ElementsTri(2) = "BENEF_MONTANT"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Ascending
                        strTriDatagrid(2) = XRColumnSortOrder.Descending

                    Case "VIR_REF"
                        strChampTri = "BENEF_REF"
                        Elements = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_CODE"
                        ElementsTri(2) = "BENEF_MONTANT"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Ascending
                        strTriDatagrid(2) = XRColumnSortOrder.Descending

                    ' Sorting by name puts the largest amount first among equal names, then orders
                    ' by code.
                    Case "VIR_RS"
                        strChampTri = "BENEF_RS"
                        Elements = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}

                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_MONTANT"
                        ElementsTri(2) = "BENEF_CODE"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Descending
                        strTriDatagrid(2) = XRColumnSortOrder.Ascending

                    ' These two names already match columns of the query, so strChampTri is kept
                    ' unchanged.
                    Case "BQE_NOM", "BENEF_CODEPAYS"
                        Elements = {strChampTri, "BENEF_RS", "BENEF_CODE"}

                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_RS"
                        ElementsTri(2) = "BENEF_CODE"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Ascending
                        strTriDatagrid(2) = XRColumnSortOrder.Ascending

                    ' Any other sort column falls back to BENEF_CODE. The amount, largest first,
                    ' and then BENEF_CODE again follow as tie-breakers.
                    Case Else
                        strChampTri = "BENEF_CODE"
                        Elements = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}

                        ElementsTri(0) = strChampTri
                        ElementsTri(1) = "BENEF_MONTANT"
                        ElementsTri(2) = "BENEF_CODE"

                        strTriDatagrid(0) = SensTriDevExpress
                        strTriDatagrid(1) = XRColumnSortOrder.Descending
                        strTriDatagrid(2) = XRColumnSortOrder.Ascending

                End Select

                ' The range pairs are passed in the order bank name, company name, then
                ' beneficiary code. Each pair comes from the same search slots that filtered the
                ' query.
                Rapport = New XR_VIRINT_GroupeBeneficiairesListe(MyTable, _
                                                                  TurboDLL.General.gstrSocieteSelectionne, _
                                                                  strTri, _
                                                                  CStr(RecherchePanelRecherchePresent()), _
                                                                  RecupererSelection(ElementRecherche(5), ElementRecherche(6).ToString()), _
                                                                  RecupererSelection(ElementRecherche(3), ElementRecherche(4).ToString()), _
                                                                  RecupererSelection(ElementRecherche(1), ElementRecherche(2).ToString()), _
                                                                  Traduire("Groupe") & " : " & ElementRecherche(0).ToString(), _
                                                                  ElementsTri, _
                                                                  strTriDatagrid _
                                                                  )
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If
        Else

            Select Case strEtatSpecial

                ' Only this special state is handled here. Any other non-empty value leaves
                ' Rapport unchanged.
                Case "VirAExecution"
                    'voir plus bas, la présentation n'a rien à voir avec les autres
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()
            End Select


        End If

    End Sub

    ''' <summary>
    ''' Builds the grouped-transfer report from the rows currently loaded in the grid, or delegates
    ''' to a special-state builder when strEtatSpecial is set.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_VIREMENTS_GROUPES()

        Dim SqlString As String
        Dim strBDD As String = "SE_VIRINTW.accdb"

        If strEtatSpecial Is Nothing Then
            Dim MyTable As New DataTable
            ' The new DataTable made on the declaration line is replaced at once by the grid's
            ' table, so the derived columns are added to that table.
            MyTable = DataGrid1.DataGridRecupererTable()

            ' When the grid returns no table, the derived columns are skipped, but the report is
            ' still built with Nothing as its data.
            If MyTable IsNot Nothing Then

                If Not MyTable.Columns.Contains("VIR_MONTANT2") Then
                    ' Created with a Double type, so the rescaled amount stays numeric for sorting
                    ' and totals in the report.
                    MyTable.Columns.Add(New DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))
                End If

                If Not MyTable.Columns.Contains("VIR_IBAN2") Then
                    MyTable.Columns.Add(New DataColumn("VIR_IBAN2"))
                End If


                For Each EnrFille As DataRow In MyTable.Rows

                    ' Same guards as the beneficiary report, applied to the VIR_ columns: a null
                    ' value or an empty string leaves VIR_IBAN2 as DBNull.
                    If EnrFille.Item("VIR_IBAN") IsNot System.DBNull.Value AndAlso EnrFille.Item("VIR_TYPE") IsNot System.DBNull.Value AndAlso EnrFille.Item("VIR_BQE_CODEPAYS") IsNot System.DBNull.Value Then

                        If EnrFille.Item("VIR_IBAN").ToString <> "" AndAlso EnrFille.Item("VIR_TYPE").ToString <> "" Then
                            EnrFille.Item("VIR_IBAN2") = GeneralFormaterIbanBban(CStr(EnrFille.Item("VIR_IBAN")), CInt(EnrFille.Item("VIR_TYPE")), CStr(EnrFille.Item("VIR_BQE_CODEPAYS")))
                        End If
                    End If

                    If EnrFille.Item("VIR_MONTANT") IsNot System.DBNull.Value Then
                        ' As with the beneficiary amount, VIR_NBDECIMALE must be non-null whenever
                        ' VIR_MONTANT is, since CBool is applied to it.
                        EnrFille.Item("VIR_MONTANT2") = CDbl(TransformerMontant(CStr(EnrFille.Item("VIR_MONTANT")), CBool(EnrFille.Item("VIR_NBDECIMALE")), 2))
                    End If

                Next

            End If

            ' The initial one-element array is overwritten two lines below by the search panel's
            ' values. Only element 0, the group code, is used here.
            Dim ElementRecherche() As Object = {""}


            Dim ElementsTri() As String
            Dim strTriDatagrid() As DevExpress.XtraReports.UI.XRColumnSortOrder


            ElementRecherche = RechercheRecupererElementRecherche()
            ' Called before strChampTri and SensTriDevExpress are read by the Select Case below.
            RecupererTriFrame2()

            ReDim ElementsTri(2)
            ReDim strTriDatagrid(2)

            ' Grid column names are kept as they are, because this report uses the grid's own
            ' table. Two-key cases fill the third slot with Nothing and XRColumnSortOrder.None.
            Select Case strChampTri
                Case "VIR_MONTANT"
                    Dim Elements() As String = {strChampTri, "BENEF_CODE"}
                    ElementsTri(0) = strChampTri
                    ElementsTri(1) = "BENEF_CODE"
                    ElementsTri(2) = Nothing

                    strTriDatagrid(0) = SensTriDevExpress
                    strTriDatagrid(1) = XRColumnSortOrder.Ascending
                    strTriDatagrid(2) = XRColumnSortOrder.None

                ' Bank, operation reference and currency sorts share one mapping: the user's
                ' direction, then code and amount, both ascending.
                Case "VIR_BQE_NOM", "VIR_REF_OPE", "VIR_DEVISE"

                    Dim Elements() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                    ElementsTri(0) = strChampTri
                    ElementsTri(1) = "BENEF_CODE"
                    ElementsTri(2) = "VIR_MONTANT"

                    strTriDatagrid(0) = SensTriDevExpress
                    strTriDatagrid(1) = XRColumnSortOrder.Ascending
                    strTriDatagrid(2) = XRColumnSortOrder.Ascending

                Case "VIR_RS"
                    Dim Elements() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}

                    ElementsTri(0) = strChampTri
                    ElementsTri(1) = "VIR_MONTANT"
                    ElementsTri(2) = "BENEF_CODE"

                    strTriDatagrid(0) = SensTriDevExpress
                    strTriDatagrid(1) = XRColumnSortOrder.Ascending
                    strTriDatagrid(2) = XRColumnSortOrder.Ascending

                ' Any other sort column falls back to BENEF_CODE, followed by the amount
                ' ascending, with no third key.
                Case Else
                    strChampTri = "BENEF_CODE"
                    Dim Elements() As String = {strChampTri, "VIR_MONTANT"}

                    ElementsTri(0) = strChampTri
                    ElementsTri(1) = "VIR_MONTANT"
                    ElementsTri(2) = Nothing

                    strTriDatagrid(0) = SensTriDevExpress
                    strTriDatagrid(1) = XRColumnSortOrder.Ascending
                    strTriDatagrid(2) = XRColumnSortOrder.None

            End Select


            ' The search group code goes to the report as text, along with the sort label and
            ' direction and the three-slot sort arrays built above.
            Rapport = New XR_VIRINT_VirementGroupe(MyTable, _
                                                                  TurboDLL.General.gstrSocieteSelectionne, _
                                                                  ElementRecherche(0).ToString(), _
                                                                  strTri, _
                                                                  strSensTri, _
                                                                  ElementsTri, _
                                                                  strTriDatagrid _
                                                                  )
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

        Else
            ' For any special state other than VirAExecution, strEtatSpecial is overwritten with
            ' "RemiseVirement" before the pending-transfer report is built, so the previous value
            ' is lost.
            Select Case strEtatSpecial

                Case "VirAExecution"

                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()

                Case Else

                    strEtatSpecial = "RemiseVirement"
                    CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()
            End Select

        End If

    End Sub

#End Region

End Module
