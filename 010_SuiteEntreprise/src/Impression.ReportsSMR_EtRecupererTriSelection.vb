' Builds the DevExpress print reports for the SEPAmail request lists (the SMR reports), a
' currency-rate report and a profile report, and puts each one in the shared Rapport field. Each
' SMR builder reads its rows from the grid, the database or the search panel. It then calls
' RecupererTriFrame2, which fills the module-level sort fields (strChampTri, SensTriDevExpress,
' strSensTri, strTri, strSousTotal) that its Select Case reads next. Each builder turns these into
' three group levels with their sort directions, creates the report, and sets export from the
' preview to go straight to a save-file dialog. A non-Nothing strEtatSpecial sends the work to
' other builders instead. Only the currency and profile builders open the preview themselves; the
' SMR builders leave Rapport set without showing it.
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports SuiteEntreprise.DataGrid1
Imports DevExpress.Data
Imports DevExpress.XtraPrinting

Partial Module Impression


#Region "Code spécifique Impression"

    '================================================================================
    '= Création des documents de LISTE VIREMENT A EXECUTER 
    '================================================================================
    Private Sub CreerReportDocumentSMR_GROUPES()
        'Créer le report
        Dim strNomDeLaBase As String = "SE_SMR.accdb"
        ' The grouped list is built from the grid's current table when strEtatSpecial is Nothing;
        ' otherwise the state name picks another report builder further down.
        Dim objDataTab As New DataTable

        If strEtatSpecial Is Nothing Then
            objDataTab = DataGrid1.DataGridRecupererTable()
            If Not objDataTab Is Nothing Then
                ' DRE_IBAN2 gives the report a display column for the formatted IBAN; the Contains
                ' check lets this run again on a table that already has the column.
                If Not objDataTab.Columns.Contains("DRE_IBAN2") Then
                    objDataTab.Columns.Add(New DataColumn("DRE_IBAN2"))
                End If
                For Each dr As DataRow In objDataTab.Rows
                    ' A row is formatted only when it has both an IBAN and a bank country code and
                    ' the IBAN text is not empty; other rows keep DRE_IBAN2 as DBNull.
                    If Not dr("DRE_IBAN") Is DBNull.Value AndAlso Not dr("DRE_BQE_CODEPAYS") Is DBNull.Value AndAlso dr("DRE_IBAN").ToString <> "" Then
                        dr("DRE_IBAN2") = General.GeneralFormaterIbanBban(dr("DRE_IBAN"), "1", dr("DRE_BQE_CODEPAYS"))
                    End If
                Next
            End If

            'Récupérer les éléments de la recherche
            Dim objElementRecherche As Object() = {""}
            ' The first search element becomes the report subtitle after the translated "Groupe :
            ' ", so the returned array must hold at least one item.
            objElementRecherche = Recherche.RechercheRecupererElementRecherche
            'Trier 
            RecupererTriFrame2()
            ' RecupererTriFrame2 must run before this point, because it sets strChampTri and
            ' SensTriDevExpress from the grid's first sort column. The three slots are group
            ' levels: level 0 takes the user's column and direction, levels 1 and 2 are fixed
            ' tie-breakers, and Nothing with None marks an unused third level.
            Dim strChampsTriGroupe(2) As String
            Dim arrSenTri = New XRColumnSortOrder(2) {}

            'lorsque le champs de tri est à "DRE_MONTANT" , on dois trier montant , beneficiare et on propose également de choisir l'ordre de tri (croissant, décroissant) par défaut croissant
            Select Case strChampTri
                ' Example: a grid sorted descending on DRE_MONTANT gives groups DRE_MONTANT
                ' descending, then DEST_CODE ascending, with no third level.
                Case "DRE_MONTANT"
                    Dim strTri(1) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DEST_CODE"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DEST_CODE"
                    strChampsTriGroupe(2) = Nothing
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.None
                    'Lorsqu'on tri sur la "Banque, on trier la banque , beneficiare et on propose également le choisir l'ordre : Croissant, decroissant
                Case "DRE_BQE_NOM"
                    ' Bank name grouping: bank in the user's direction, then DEST_CODE, then
                    ' DRE_MONTANT, both ascending.
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DEST_CODE"
                    strTri(2) = "DRE_MONTANT"

                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DEST_CODE"
                    strChampsTriGroupe(2) = "DRE_MONTANT"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                ' Reference and currency use the same three levels as the bank name case.
                Case "DRE_REF_ID", "DRE_DEVISE"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DEST_CODE"
                    strTri(2) = "DRE_MONTANT"

                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DEST_CODE"
                    strChampsTriGroupe(2) = "DRE_MONTANT"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                ' For DRE_RS the amount comes before DEST_CODE, the reverse of the cases above.
                Case "DRE_RS"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_MONTANT"
                    strTri(2) = "DEST_CODE"

                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_MONTANT"
                    strChampsTriGroupe(2) = "DEST_CODE"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                Case Else
                    ' Any other sort column, DEST_CODE included, ends here. The shared strChampTri
                    ' field is overwritten with DEST_CODE, so code that reads it afterwards sees
                    ' DEST_CODE, but the user's direction is kept for level 0.
                    strChampTri = "DEST_CODE"

                    Dim strTri(1) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_MONTANT"

                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_MONTANT"
                    strChampsTriGroupe(2) = Nothing
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.None
            End Select
            'Créer le report
            Rapport = New XR_SMR_DREGroupes(objDataTab, gstrSocieteSelectionne, strTri, Traduire("Groupe") + " : " + objElementRecherche(0).ToString, strChampsTriGroupe, arrSenTri)
            ' Export from the preview skips the options dialog and asks for a file name directly;
            ' every builder in this file sets these same two options.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            ' Special states hand the work to the builder for that list; the grid-based report
            ' above is not built.
            Select Case strEtatSpecial
                Case "SMRAExecution"
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
                Case Else
                    ' An unrecognised state is rewritten to "RemiseDRE" before the pending-list
                    ' builder runs, so strEtatSpecial stays changed after this method returns.
                    strEtatSpecial = "RemiseDRE"
                    CreerReportDocumentSMR_EN_ATTENTE()
            End Select
        End If
    End Sub

    '================================================================================
    '= Création des documents de LISTE VIREMENT A EXECUTER 
    '================================================================================
    Private Sub CreerReportDocumentSMR_SUIVI_FLUX()
        'Créer le report
        Dim view As GridView = DataGrid1.DatagridRecupererView()
        ' Converts the grid's active filter into a DataSet-style where clause, so the same filter
        ' can be applied as a DataView RowFilter.
        Dim strCriteres As String = DevExpress.Data.Filtering.CriteriaToWhereClauseHelper.GetDataSetWhere(view.ActiveFilterCriteria)


        ' Expects the grid's DataSource to be a DataView; ViewSource1.Table gives the table behind
        ' it.
        Dim ViewSource1 As DataView = view.DataSource
        ' Table.Copy gives a separate table, so setting RowFilter does not change what the grid
        ' shows. The copy starts from every row of the table, and only the converted filter
        ' criteria narrow it.
        Dim ViewSource12 As New DataView(ViewSource1.Table.Copy)
        ViewSource12.RowFilter = strCriteres

        ' With no matching rows the user gets an error box and the method returns, leaving Rapport
        ' as it was.
        If ViewSource12 Is Nothing OrElse ViewSource12.Count = 0 Then
            XtraMessageBox.Show("Aucune demande de règlement SEPAmail à visualiser dans le suivi des demandes", "Aucune demande de règlement à visualiser", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Rapport = New XR_SMR_SuiviFlux(ViewSource12)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        End If
    End Sub

    Private Sub CreerReportDocumentSMR_PSR()
        'Créer le report
        Dim objView As GridView = DataGrid1.DatagridRecupererView()
        Dim objDR As DataRow

        ' The report covers only the focused grid row; with no focused row the method returns and
        ' Rapport is left unchanged.
        objDR = objView.GetFocusedDataRow
        If objDR Is Nothing Then
            Exit Sub
        End If
        ' The file path is NOM_FICHIER, converted by TransformeCStr, joined to gstrCheminAFB. The
        ' same path is passed for both file arguments, after the complementary information table
        ' from Releves.
        Rapport = New XR_SMR_PSR(Releves.ReleveRecupererTableDetailFichierInfoComplementaire(), IO.Path.Combine(TurboDLL.General.gstrCheminAFB, TurboDLL.General.TransformeCStr(objDR.Item("NOM_FICHIER"), False, True)), IO.Path.Combine(TurboDLL.General.gstrCheminAFB, TurboDLL.General.TransformeCStr(objDR.Item("NOM_FICHIER"), False, True)))
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

    End Sub

    '================================================================================
    '= Création des documents de LISTE VIREMENT EN COURS
    '================================================================================
    Private Sub CreerReportDocumentSMR_EN_COURS()
        'Créer le report
        Dim strNomDeLaBase As String = "SE_SMR.accdb"

        If strEtatSpecial Is Nothing Then
            ' blnElementSelectionne set means the print came from the pending-payment list, so
            ' that list's report is built instead.
            If blnElementSelectionne = True Then            'On distingue si on a cliquer sur le bouton imprimer à partir de la liste en attente de règlement ou bien depuis la liste en cours DRE
                Call CreerReportDocumentSMR_EN_ATTENTE()
            Else
                'Récupérer la table mère
                Dim objDataTab As DataTable
                ' Rows are read again from the module's database using the current search SQL,
                ' rather than taken from the grid. The IBAN display column is then filled with the
                ' same rule as the grouped report.
                objDataTab = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL(), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
                If Not objDataTab.Columns.Contains("DRE_IBAN2") Then
                    objDataTab.Columns.Add(New DataColumn("DRE_IBAN2"))
                End If
                For Each dr As DataRow In objDataTab.Rows
                    If Not dr("DRE_IBAN") Is DBNull.Value AndAlso Not dr("DRE_BQE_CODEPAYS") Is DBNull.Value AndAlso dr("DRE_IBAN").ToString <> "" Then
                        dr("DRE_IBAN2") = General.GeneralFormaterIbanBban(dr("DRE_IBAN"), "1", dr("DRE_BQE_CODEPAYS"))
                    End If
                Next
                'Récupérer les éléments de la recherche
                Dim objElementRecherche As Object()
                ' Elements 0 and 1 both go to the report constructor, so the search must return at
                ' least two items.
                objElementRecherche = Recherche.RechercheRecupererElementRecherche
                'Trier 
                RecupererTriFrame2()

                'lorsque le champs de tri est à "DRE_MONTANT" , on dois trier date exectuion , montant , beneficiarel et on propose également de choisir l'ordre de tri (croissant, décroissant) par défaut décroissant
                Dim strChampsTriGroupe(2) As String
                ' Same three group levels as the grouped report, but this list never leaves a
                ' level unused.
                Dim arrSenTri(2) As XRColumnSortOrder

                Select Case strChampTri
                    ' Example: sorting ascending on DRE_BQE_NOM gives bank ascending, then
                    ' DRE_EXECUTION ascending, then DEST_CODE ascending.
                    Case "DRE_MONTANT", "DRE_BQE_NOM", "DRE_REF_ID", "DRE_REPERE"
                        Dim strTri(2) As String
                        strTri(0) = strChampTri
                        strTri(1) = "DRE_EXECUTION"
                        strTri(2) = "DEST_CODE"
                        strChampsTriGroupe(0) = strChampTri
                        strChampsTriGroupe(1) = "DRE_EXECUTION"
                        strChampsTriGroupe(2) = "DEST_CODE"
                        arrSenTri(0) = SensTriDevExpress
                        arrSenTri(1) = XRColumnSortOrder.Ascending
                        arrSenTri(2) = XRColumnSortOrder.Ascending
                    ' For DEST_CODE and DRE_RS the second level is the amount, in descending
                    ' order. When the column is DEST_CODE, the third level repeats the first.
                    Case "DEST_CODE", "DRE_RS"
                        Dim strTri(2) As String
                        strTri(0) = strChampTri
                        strTri(1) = "DRE_MONTANT"
                        strTri(2) = "DEST_CODE"
                        strChampsTriGroupe(0) = strChampTri
                        strChampsTriGroupe(1) = "DRE_MONTANT"
                        strChampsTriGroupe(2) = "DEST_CODE"
                        arrSenTri(0) = SensTriDevExpress
                        arrSenTri(1) = XRColumnSortOrder.Descending
                        arrSenTri(2) = XRColumnSortOrder.Ascending
                    Case Else
                        ' Any other column is replaced by DRE_EXECUTION in the shared field,
                        ' followed by amount descending and DEST_CODE ascending.
                        strChampTri = "DRE_EXECUTION"
                        Dim strTri(2) As String
                        strTri(0) = strChampTri
                        strTri(1) = "DRE_MONTANT"
                        strTri(2) = "DEST_CODE"
                        strChampsTriGroupe(0) = strChampTri
                        strChampsTriGroupe(1) = "DRE_MONTANT"
                        strChampsTriGroupe(2) = "DEST_CODE"
                        arrSenTri(0) = SensTriDevExpress
                        arrSenTri(1) = XRColumnSortOrder.Descending
                        arrSenTri(2) = XRColumnSortOrder.Ascending
                End Select


                ' strTri here is the module-level sort title set by RecupererTriFrame2, because
                ' each strTri array declared inside a Case exists only within that Case block.
                ' strSousTotal comes from the same call.
                Rapport = New XR_SMR_EnCours(objDataTab, gstrSocieteSelectionne, objElementRecherche(0), objElementRecherche(1), strTri, strSousTotal, strChampsTriGroupe, arrSenTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Only two special states are handled here. Any other value builds no report in this
            ' call, and Rapport keeps its previous value.
            Select Case strEtatSpecial
                Case "SMRAExecution"
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
            End Select

        End If
    End Sub

    '================================================================================
    '= Création des documents de LISTE VIREMENT A EXECUTER 
    '================================================================================
    Private Sub CreerReportDocumentSMR_GENERATION_AUTOMATIQUE()
        'Créer le report
        Dim strNomDeLaBase As String = "SE_SMR.accdb"
        Dim objDataTab As New DataTable

        If strEtatSpecial Is Nothing Then
            ' The rows are taken from the grid as they are; unlike the other builders, no
            ' DRE_IBAN2 column is added.
            objDataTab = DataGrid1.DataGridRecupererTable()

            'Récupérer les éléments de la recherche
            Dim objElementRecherche As Object() = {"", ""}
            ' Without a search panel, element 0 becomes the date one month after today, as text in
            ' the current culture, and element 1 stays "".
            If Recherche.RecherchePanelRecherchePresent = True Then
                objElementRecherche = Recherche.RechercheRecupererElementRecherche
            Else
                objElementRecherche(0) = Today.AddMonths(1).ToString
            End If

            'Trier 
            RecupererTriFrame2()
            Dim strChampsTriGroupe(2) As String
            Dim arrSenTri = New XRColumnSortOrder(2) {}

            'lorsque le champs de tri est à "DRE_MONTANT" , on dois trier date exectuion , montant , beneficiarel et on propose également de choisir l'ordre de tri (croissant, décroissant) par défaut décroissant
            Select Case strChampTri
                ' Amount grouping: amount in the user's direction, then execution date, then
                ' DEST_CODE, both ascending.
                Case "DRE_MONTANT"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_EXECUTION"
                    strTri(2) = "DEST_CODE"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_EXECUTION"
                    strChampsTriGroupe(2) = "DEST_CODE"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                ' Execution date grouping: date in the user's direction, then amount, then
                ' DEST_CODE.
                Case "DRE_EXECUTION"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_MONTANT"
                    strTri(2) = "DEST_CODE"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_MONTANT"
                    strChampsTriGroupe(2) = "DEST_CODE"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                ' Text-like columns group by beneficiary code before the amount.
                Case "DRE_REPERE", "DRE_LIBELLE", "DRE_REF"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DEST_CODE"
                    strTri(2) = "DRE_MONTANT"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DEST_CODE"
                    strChampsTriGroupe(2) = "DRE_MONTANT"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                ' For DRE_RS, execution date comes before the amount.
                Case "DRE_RS"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_EXECUTION"
                    strTri(2) = "DRE_MONTANT"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_EXECUTION"
                    strChampsTriGroupe(2) = "DRE_MONTANT"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
                Case Else
                    ' Any other column becomes DEST_CODE. This overwritten value, together with
                    ' strSensTri (the direction as text), is what the constructor receives, rather
                    ' than the sort title.
                    strChampTri = "DEST_CODE"
                    Dim strTri(2) As String
                    strTri(0) = strChampTri
                    strTri(1) = "DRE_EXECUTION"
                    strTri(2) = "DRE_MONTANT"
                    strChampsTriGroupe(0) = strChampTri
                    strChampsTriGroupe(1) = "DRE_EXECUTION"
                    strChampsTriGroupe(2) = "DRE_MONTANT"
                    arrSenTri(0) = SensTriDevExpress
                    arrSenTri(1) = XRColumnSortOrder.Ascending
                    arrSenTri(2) = XRColumnSortOrder.Ascending
            End Select
            'Créer le report
            Rapport = New XR_SMR_GenerationAuto(objDataTab, strChampTri, objElementRecherche(0), objElementRecherche(1), strSensTri, strChampsTriGroupe, arrSenTri)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            ' Delegation works as in the grouped report, including rewriting an unknown state to
            ' "RemiseDRE".
            Select Case strEtatSpecial
                Case "SMRAExecution"
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()
                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()
                Case Else
                    strEtatSpecial = "RemiseDRE"
                    CreerReportDocumentSMR_EN_ATTENTE()
            End Select

        End If
    End Sub

#End Region

#Region "Code + ou - Générique"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Création du Report
    ' Modifications
    ' 18/05/2007      Création
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub CreerReportDocumentCOURS_DEVISE()
        Dim objDataTab As New DataTable
        Dim strSQL As String
        ' Reads the currency code, label, rate, number of decimals and last update for every row
        ' of DEVISE from the country/currency database; the query has no filter or ORDER BY.
        strSQL = "SELECT  DEV_ISO_DEVISE, DEV_INTITULE_DEVISE, DEV_TAUX, DEV_DECIMALE, DEV_DATE_MAJ FROM DEVISE"
        objDataTab = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        ' No second value is given to the report constructor.
        Rapport = New XR_CoursDevise(objDataTab, Nothing)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

        ' Afficher l'aperçu avant impression
        If Not Rapport Is Nothing Then
            ' Unlike the SMR builders, this report opens its own preview. A new preview form is
            ' created each time and stored in the shared gfrmImpressionDevExpress.
            gfrmImpressionDevExpress = New FormImpressionDevExpress
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        End If
    End Sub

    Public Sub CreerReportDocumentEtatProfil(ByVal strProfil As String)
        ' The report receives only the profile name; the preview is opened right away, as for the
        ' currency report.
        Rapport = New XR_EtatProfil(strProfil)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        ' Afficher l'aperçu avant impression
        If Not Rapport Is Nothing Then
            gfrmImpressionDevExpress = New FormImpressionDevExpress
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        End If
    End Sub
    '==================================================================================
    ' Complétude des soldes (SI = Solde Intermédiaire)
    '==================================================================================
    Private Sub CompleterSoldes(ByVal objTable As DataTable, ByVal strChamps As String)

        ' The first loop finds the index of the first row whose column is DBNull. If there is
        ' none, the For loop leaves i at Rows.Count.
        Dim i As Integer = 0
        Dim intIndiceDebutValeursVides As Integer = 0
        Dim dblValeur As Double
        Dim intIndiceFinValeursVides As Integer

        For i = intIndiceDebutValeursVides To objTable.Rows.Count - 1
            If objTable.Rows(i).Item(strChamps) Is DBNull.Value Then
                Exit For
            End If
        Next
        ' This start index is kept because i is reused as the counter of the fill loop.
        intIndiceFinValeursVides = i

        'S'il y a au moins une valeur manquante
        If i = 0 Then
            ' i = 0 means the first row is DBNull or the table is empty, so there is no earlier
            ' value to copy and nothing is changed.
            Exit Sub
        End If

        'Récupération de la première valeur des soldes intermédiaires
        dblValeur = objTable.Rows(i - 1).Item(strChamps)

        'Balayage des valeurs vides
        For i = intIndiceFinValeursVides To objTable.Rows.Count - 1
            ' Every row from the first DBNull to the end is overwritten, not only the empty ones,
            ' and flagged -1 in the column named strChamps & "_IT", which must exist. Example:
            ' values 10, 20, DBNull, 30 become 10, 20, 20, 20, with the flag on the last two rows.
            objTable.Rows(i).Item(strChamps) = dblValeur
            objTable.Rows(i).Item(strChamps & "_IT") = -1   'Indique qu'il s'agit d'une Ligne de solde intermédiaire
        Next
    End Sub


#End Region

#Region "Récup tri"
    '==============================================================
    'Frame 2
    '==============================================================
    Private Function RecupererTriFrame2() As List(Of DataGrid1.ParametresImpression)

        ' Reads the sort settings the grid currently shows.
        Dim LstTriImpression As List(Of DataGrid1.ParametresImpression) = DataGrid1.DatagridRecupererTri()


        If Not IsNothing(LstTriImpression) AndAlso LstTriImpression.Count > 0 Then
            ' Only the first sort entry is used; any later sort columns are ignored for the report
            ' fields.
            strChampTri = LstTriImpression(0).NomColonne
            If LstTriImpression(0).OrdreDeTri = ColumnSortOrder.Descending Then
                SensTriDevExpress = XRColumnSortOrder.Descending
            Else
                SensTriDevExpress = XRColumnSortOrder.Ascending
            End If
            ' The direction text, the sort title and the subtotal title come from the same entry,
            ' ready for report headers.
            strSensTri = LstTriImpression(0).getTitreOrdreDeTri
            strTri = LstTriImpression(0).getTitreTriColonne
            strSousTotal = LstTriImpression(0).getTitreTriColonneSousTotal
        Else
            ' With no sort on the grid, the first column of the grid view is used, ascending. The
            ' view must therefore have at least one column.
            strChampTri = DataGrid1.DatagridRecupererView.Columns(0).FieldName
            SensTriDevExpress = XRColumnSortOrder.Ascending
            strSensTri = "(ordre croissant)"
            strTri = ""
            strSousTotal = ""
        End If


        ' The list may be Nothing or empty; the builders in this file ignore the return value and
        ' use only the fields set here.
        Return LstTriImpression
    End Function
#End Region

#Region "RecupererTriFrame3"
    '==============================================================
    'Frame 3
    '==============================================================
    Private Function RecupererTriFrame3() As List(Of DataGrid1.ParametresImpression)

        ' Same logic as RecupererTriFrame2, but the sort entries come from the detail view.
        Dim LstTriImpression As List(Of DataGrid1.ParametresImpression) = Details.DetailRecupererTri()


        If Not IsNothing(LstTriImpression) AndAlso LstTriImpression.Count > 0 Then
            strChampTri = LstTriImpression(0).NomColonne
            If LstTriImpression(0).OrdreDeTri = ColumnSortOrder.Descending Then
                SensTriDevExpress = XRColumnSortOrder.Descending
            Else
                SensTriDevExpress = XRColumnSortOrder.Ascending
            End If
            strSensTri = LstTriImpression(0).getTitreOrdreDeTri
            strTri = LstTriImpression(0).getTitreTriColonne
            strSousTotal = LstTriImpression(0).getTitreTriColonneSousTotal
        Else
            ' The fallback still takes the main grid's first column, not a detail column.
            strChampTri = DataGrid1.DatagridRecupererView.Columns(0).FieldName
            SensTriDevExpress = XRColumnSortOrder.Ascending
            strSensTri = "(ordre croissant)"
            strTri = ""
            strSousTotal = ""
        End If


        Return LstTriImpression
    End Function
#End Region

#Region "Recuperer Tri"
    ''' <summary>
    ''' The strChampTri parameter hides the module field of the same name, so this method leaves
    ''' that field unchanged and sets only strTri and strSousTotal.
    ''' </summary>
    Private Sub RecupererTri(ByVal strChampTri As String, ByVal intOrdreDeTri As ColumnSortOrder)
        ' Both titles are cleared first, so a column not listed below leaves both empty.
        strTri = ""
        strSousTotal = ""

        Select Case strChampTri
                '----------------------------------
                'DataGrid Frame 2
                '----------------------------------
            Case "BENEF_CODE"
                ' Each title passes through Traduire with the French text as its source string.
                strTri = Traduire("Tri par code bénéficiaire")
                strSousTotal = Traduire("Nombre de virements pour ce code bénéficiaire")

            Case "BENEF_CODEPAYS"
                strTri = Traduire("Tri par code pays")
                strSousTotal = Traduire("Nombre de virements pour ce code pays")

                '----------------------------------------------------------------------------------------------------------------------------------------
            Case "BENEF_REPERE", "VIR_REPERE"
                strTri = Traduire("Tri par groupe")
                strSousTotal = Traduire("Nombre de virements pour ce groupe")
                '---------------------------------------------------------------------------------------------------------------------------------------------
            Case "BENEF_RS", "VIR_RS"
                strTri = Traduire("Tri par raison sociale")
                strSousTotal = Traduire("Nombre de virements pour cette raison sociale")
                '---------------------------------------------------------------------------------------------------------------------------------------------
            Case "BQE_NOM", "VIR_BQE_NOM"
                strTri = Traduire("Tri par banque")
                strSousTotal = Traduire("Nombre de virements pour cette banque")
                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "VIR_EXECUTION", "CT_EXECUTION"
                strTri = Traduire("Tri par date d'exécution")
                strSousTotal = Traduire("Nombre de virements pour cette date d'exécution")
                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "VIR_LIBELLE"
                strTri = Traduire("Tri par libellé")
                strSousTotal = Traduire("Nombre de virements pour ce libellé")
                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "VIR_MONTANT", "CT_MONTANT"
                strTri = Traduire("Tri par montant")
                strSousTotal = Traduire("Nombre de virements pour ce montant")
                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "VIR_REF_OPE", "CT_REF_ID"
                strTri = Traduire("Tri par référence opération")
                strSousTotal = Traduire("Nombre de virements pour cette référence")
                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "VIR_DEVISE", "CT_DEVISE"
                strTri = Traduire("Tri par devise")
                strSousTotal = Traduire("Nombre de virements pour cette devise")

                '----------------------------------------------------------------------------------------------------------------------------------------------
            Case "DEV_INTITULE_PAYS"
                ' The currency, country and bank-country columns get only a sort title;
                ' strSousTotal stays "" for them.
                strTri = Traduire("Tri par nom de pays")
            Case "DEV_INTITULE_DEVISE"
                strTri = Traduire("Tri par intitulé de devise")
            Case "DEV_ISO_PAYS"
                strTri = Traduire("Tri par code pays")
            Case "DEV_ISO_DEVISE"
                strTri = Traduire("Tri par code devise")
            Case "DEV_DECIMALE"
                strTri = Traduire("Tri par nombre de décimales")
            Case "DEV_TAUX"
                strTri = Traduire("Tri par taux")
            Case "BQE_PAYS"
                strTri = Traduire("Tri par pays")
        End Select
    End Sub
#End Region

#Region "Recuperer Selection"

    ''' <summary>
    ''' Builds the translated range label for a search between two values; both values are
    ''' upper-cased.
    ''' </summary>
    Private Function RecupererSelection(ByVal strValeurDepart As String, ByVal strValeurFin As String) As String
        Dim strSelection As String = ""

        ' Example: ("", "z") gives the translation of "jusqu'à" then " Z"; ("a", "m") gives "de A
        ' à M" in translated form. In VB, Nothing compares equal to "", so a Nothing value counts
        ' as empty.
        If strValeurDepart = "" And strValeurFin = "" Then
            strSelection = Traduire("tous")
        ElseIf strValeurDepart = "" And strValeurFin <> "" Then
            strSelection = Traduire("jusqu'à") & " " & strValeurFin.ToUpper()
        ElseIf strValeurDepart <> "" And strValeurFin = "" Then
            strSelection = Traduire("à partir de") & " " & strValeurDepart.ToUpper()
        ElseIf strValeurDepart <> "" And strValeurFin <> "" Then
            strSelection = Traduire("de") & " " & strValeurDepart.ToUpper() & " " & Traduire("à") & " " & strValeurFin.ToUpper()
        End If
        Return strSelection
    End Function


    ''' <summary>
    ''' Single-value form: an empty value gives the literal "TOUS", which is not passed through
    ''' Traduire unlike the two-value form; any other value is returned upper-cased.
    ''' </summary>
    Private Function RecupererSelection(ByVal strValeur As String) As String
        Dim strSelection As String = ""

        If strValeur = "" Then
            strSelection = "TOUS"
        Else
            strSelection = strValeur.ToUpper()
        End If
        Return strSelection
    End Function

#End Region

#Region "Declarations"

    'Information liées au tri choisi par l'utilisateur
#End Region

End Module
