' Builds the DevExpress report for pending international transfers and stores it in the
' module-level Rapport. It can produce a single-transfer detail report, a filtered or full
' transfer list, a pre-remittance list taken from the grid, or a per-remittance slip, or it can
' hand off to the arriving-for-execution report. Control branches first on strEtatSpecial, then on
' blnElementSelectionne. All inputs come from shared state: the selected company and module, the
' search panel, the grid table, objTableDonnees and the sort globals. Data is fetched through
' BaseDeDonnees.RecupererDonneesBase, extended with computed columns and passed to a report
' constructor with parallel arrays of sort fields and directions. When remittance or company data
' cannot be found, Rapport is set to Nothing and the method returns.
Imports System.Windows.Forms
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Environment
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data
Imports ClassImpression
Imports TurboDLL.General
Imports System.Net.Mail
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports EbicsSecurityClientNet.Framework.PaymentService

Partial Module Impression

    ''' <summary>
    ''' Takes no parameters and returns nothing; callers read the outcome from Rapport. On the slip
    ''' path objTableDonnees is changed in place, so it keeps the columns added here after the call.
    ''' </summary>
    Private Sub CreerReportDocumentVIRINT_VIREMENT_EN_ATTENTE()

        Dim strNomBase As String = "SE_VIRINTW.accdb"
        Dim TableSql As DataTable
        Dim dtsRequete As DataTable
        Dim objLigne As DataRow
        Dim dblMontant2 As Double
        ' Defaults to a single empty string, so objParametres(0).ToString in the list report call
        ' still works when no search panel supplies criteria.
        Dim objParametres() As Object = {String.Empty}
        Dim strRequeteSQL As String
        Dim objChamps() As String
        Dim SensTriRapport() As DevExpress.XtraReports.UI.XRColumnSortOrder


        ' Nothing means an ordinary print of the current screen. Any text selects one of the
        ' special reports handled in the Else branch.
        If strEtatSpecial Is Nothing Then
            ' The detail report is created without a table argument here, unlike the other report
            ' paths in this method.
            If blnElementSelectionne Then
                '' rapport sur un element
                Rapport = New XR_VIRINT_VirementsStockDetail
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False ' ne passe pas devant la fenetre de parametrage dans preview word/excel
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.ForceSave ' ne passe pas devant la fenetre de sauvegarder dans preview word/excel
            Else

                'rapport sur la liste
                'si au moin une recherche
                TableSql = Nothing
                ' With an active search panel, the list uses the panel's own SQL against the
                ' VIRINT database, and the panel's criteria are kept for display in the report
                ' header.
                If (Recherche.RecherchePanelRecherchePresent) Then
                    TableSql = BaseDeDonnees.RecupererDonneesBase _
                        (Recherche.RechercheRecupererRequeteSQL, _
                        ListeModule.ModuleVIRINT.BDD())
                    ' recupere les recherches pour affichage
                    objParametres = Recherche.RechercheRecupererElementRecherche
                Else
                    ' sinon rapport sur tout
                    strRequeteSQL = "SELECT * FROM VIREMENT " & _
                        "WHERE VIREMENT.SOC_CODE = " & _
                        gintSocieteSelectionne & " AND VIREMENT.REV_NUM IS NULL "
                    ' filtre sur module en cours
                    If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
                        ' Module code 2 keeps only MT101 transfers and code 0 keeps only VIRINT
                        ' ones. For any other selected module no VIR_MODULE filter is added, and
                        ' the statement is sent without a trailing semicolon.
                        strRequeteSQL &= " AND VIREMENT.VIR_MODULE = 2;"
                    ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
                        strRequeteSQL &= " AND VIREMENT.VIR_MODULE = 0;"
                    End If
                    ' Without a search, the list holds every transfer of the selected company
                    ' whose REV_NUM is null, meaning one not yet tied to a REMISE_VIREMENT row.
                    TableSql = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, _
                        ListeModule.ModuleVIRINT.BDD())
                End If

                ' on rajoute une colonne avec VIR_MONTANT en double
                If Not TableSql.Columns.Contains("VIR_MONTANT2") Then _
                TableSql.Columns.Add(New DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))

                ' Fills the Double column VIR_MONTANT2 from General.TransformerMontant, applied to
                ' the stored amount with the row's VIR_NBDECIMALE and a target of 2. Rows whose
                ' VIR_MONTANT is null keep a null VIR_MONTANT2.
                For Each objLigne In TableSql.Rows
                    If objLigne.Item("VIR_MONTANT") IsNot DBNull.Value Then
                        objLigne.Item("VIR_MONTANT2") = _
                        CDbl(General.TransformerMontant(objLigne.Item("VIR_MONTANT"), _
                        objLigne.Item("VIR_NBDECIMALE"), 2))
                    End If
                Next

                'nb champs du changement de framme
                RecupererTriFrame2()
                ' The report takes a three-level sort. Level 0 is the user's field strChampTri
                ' with direction SensTriDevExpress; levels 1 and 2 are fixed tie-breakers picked
                ' by the case below. Both arrays must stay three long and in matching order.
                objChamps = New String() {Nothing, Nothing, Nothing}
                SensTriRapport = New DevExpress.XtraReports.UI.XRColumnSortOrder() {Nothing, Nothing, Nothing}
                ' tri differents si tri simple ou tri complexe
                Select Case strChampTri
                    ' Amount first, then execution date descending, then beneficiary code
                    ' ascending. For example, two transfers of equal amount print with the later
                    ' execution date first.
                    Case "VIR_MONTANT" ' tri principal montant -> on trie d'abord sur exec -> puis sur montant/dev
                        ' on définit d'abord les tris et liens
                        Dim objOrdtriBDDC() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        ' le reste : pour choix dans liste deroulante
                        objChamps(0) = strChampTri : objChamps(1) = "VIR_EXECUTION" : objChamps(2) = "BENEF_CODE"
                        SensTriRapport(0) = SensTriDevExpress
                        SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Operation reference or bank name first, then beneficiary ascending, then
                    ' amount descending.
                    Case "VIR_REF_OPE", "VIR_BQE_NOM"  ' tri principal REFNOM -> puis sur BenefCode puis Mont
                        Dim objOrdtriBDDC() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                        objChamps(0) = strChampTri : objChamps(1) = "BENEF_CODE" : objChamps(2) = "VIR_MONTANT"
                        SensTriRapport(0) = SensTriDevExpress
                        SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Beneficiary, company name or currency first, then amount descending, then
                    ' beneficiary ascending.
                    Case "BENEF_CODE", "VIR_RS", "VIR_DEVISE" 'tri client -> montant -> ben
                        Dim objOrdtriBDDC() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        objChamps(0) = strChampTri : objChamps(1) = "VIR_MONTANT" : objChamps(2) = "BENEF_CODE"
                        SensTriRapport(0) = SensTriDevExpress
                        SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Any other field, including an empty one, is replaced by VIR_EXECUTION.
                    ' strChampTri is not local to this method, so the replaced value stays visible
                    ' to later code.
                    Case Else ' = date -> montant -> ben
                        strChampTri = "VIR_EXECUTION" 'automatique car premier tri
                        Dim objOrdtriBDDC() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        objChamps(0) = strChampTri : objChamps(1) = "VIR_MONTANT" : objChamps(2) = "BENEF_CODE"
                        SensTriRapport(0) = SensTriDevExpress
                        SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                ' The title changes when gblnModuleRFTEnCours is set. IIf returns Object, hence
                ' the ToString. The text of the first search criterion and strSensTri go to the
                ' report along with the sort arrays.
                Rapport = New XR_VIRINT_VirementsStockListe(TableSql, _
                gstrSocieteSelectionne, _
                       IIf(gblnModuleRFTEnCours, _
                            "Liste des virements internationaux à exécution déplacée en attente", _
                            "Liste des virements internationaux en attente").ToString(), _
                            objParametres(0).ToString, strChampTri, strSensTri, _
                            objChamps, SensTriRapport)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False ' ne passe pas devant la fenetre de parametrage dans preview word/excel
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.ForceSave ' ne passe pas devant la fenetre de sauvegarder dans preview word/excel


            End If
        Else
            'on tote : gere tous états spéciaux
            Select Case strEtatSpecial

                Case "PrepRemise"
                    ' Pre-remittance uses the grid's whole table rather than a database query, so
                    ' it prints the rows the grid currently holds.
                    TableSql = DataGrid1.DataGridRecupererTable 'la table complete

                    ' on rajoute une colonne avec VIR_MONTANT en double
                    If Not TableSql.Columns.Contains("VIR_MONTANT2") Then _
                    TableSql.Columns.Add(New DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))
                    ' Same VIR_MONTANT2 computation as the list path: a Double from
                    ' TransformerMontant with 2 decimals, left null when VIR_MONTANT is null.
                    For Each objLigne In TableSql.Rows
                        If objLigne.Item("VIR_MONTANT") IsNot DBNull.Value Then
                            objLigne.Item("VIR_MONTANT2") = _
                            CDbl(General.TransformerMontant(objLigne.Item("VIR_MONTANT"), _
                            objLigne.Item("VIR_NBDECIMALE"), 2))
                        End If
                    Next

                    RecupererTriFrame2()
                    ' The sort mapping here differs from the list path. VIR_DEVISE is not grouped
                    ' with BENEF_CODE and VIR_RS, so it falls to Case Else. The fallback
                    ' tie-breakers are beneficiary ascending and then amount descending.
                    objChamps = New String() {Nothing, Nothing, Nothing}
                    SensTriRapport = New DevExpress.XtraReports.UI.XRColumnSortOrder() {Nothing, Nothing, Nothing}
                    ' tri differents si tri simple ou tri complexe
                    Select Case strChampTri
                        ' Amount first, then execution date descending, then beneficiary
                        ' ascending, as in the list path.
                        Case "VIR_MONTANT" ' tri principal montant -> on trie d'abord sur exec -> puis sur montant/dev
                            Dim objOrdtriBDDC() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                            ' le reste : pour choix dans liste deroulante
                            objChamps(0) = strChampTri : objChamps(1) = "VIR_EXECUTION" : objChamps(2) = "BENEF_CODE"
                            SensTriRapport(0) = SensTriDevExpress
                            SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case "VIR_REF_OPE", "VIR_BQE_NOM"  ' tri principal REFNOM -> puis sur BenefCode puis Mont
                            Dim objOrdtriBDDC() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                            objChamps(0) = strChampTri : objChamps(1) = "BENEF_CODE" : objChamps(2) = "VIR_MONTANT"
                            SensTriRapport(0) = SensTriDevExpress
                            SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        ' Beneficiary or company name first, then amount descending, then
                        ' beneficiary ascending.
                        Case "BENEF_CODE", "VIR_RS" 'tri client -> montant -> ben
                            Dim objOrdtriBDDC() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                            objChamps(0) = strChampTri : objChamps(1) = "VIR_MONTANT" : objChamps(2) = "BENEF_CODE"
                            SensTriRapport(0) = SensTriDevExpress
                            SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' Any other field becomes VIR_EXECUTION, with beneficiary ascending and
                        ' then amount descending as tie-breakers. The global strChampTri is
                        ' overwritten here as well.
                        Case Else ' = date -> montant -> ben
                            strChampTri = "VIR_EXECUTION" 'automatique car premier tri
                            Dim objOrdtriBDDC() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                            objChamps(0) = strChampTri : objChamps(1) = "BENEF_CODE" : objChamps(2) = "VIR_MONTANT"
                            SensTriRapport(0) = SensTriDevExpress
                            SensTriRapport(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTriRapport(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    End Select


                    ' Uses the generic XR_VIR list report instead of the VIRINT one. It passes
                    ' gblnAfficherEquivalent and the DevExpress direction SensTriDevExpress, with
                    ' an empty string in the position where the list path passes a search
                    ' criterion.
                    Rapport = New XR_VIR_VirementsStockListe(TableSql, gstrSocieteSelectionne, _
                    gblnAfficherEquivalent, strChampTri, SensTriDevExpress, "", objChamps, SensTriRapport)

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False ' ne passe pas devant la fenetre de parametrage dans preview word/excel
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.ForceSave ' ne passe pas devant la fenetre de sauvegarder dans preview word/excel

                Case "VirAExecution"
                    ' Delegates completely to the other builder, which sets Rapport itself.
                    CreerReportDocumentVIRINT_ARRIVANT_A_EXECUTION()

                ' Builds the remittance slip from objTableDonnees. The transfers are regrouped by
                ' remittance and currency, and a subtotal row is inserted after each group. The
                ' issuer's company and bank data then come from the company database.
                Case "RemiseVirement"
                    Dim strNomSocieteEmettrice As String
                    Dim strNoSiret As String
                    Dim strIntitule As String
                    Dim strIBAN As String
                    Dim strNoFax As String
                    Dim NoEmetteur As String
                    Dim strRequete As String
                    Dim TableRevNum As DataTable
                    Dim intRevNum As Integer
                    Dim intDosCode As Integer
                    Dim dataRow As DataRow
                    Dim objTriBordereau() As String
                    Dim SensTri As Integer
                    Dim TableSql2 As DataTable
                    Dim int_TypeCompte As Integer
                    Dim nt_CodeAppli As Integer
                    Dim str_CodeAppli As String
                    Dim i As Integer
                    Dim row As DataRow
                    Dim dv As DataView
                    Dim dblcumulParDevise As Double
                    Dim strdevise As String
                    Dim intrevnum2 As Integer
                    Dim objLigne2 As DataRow


                    ' Clone copies the schema without rows. Every column added below is added to
                    ' both tables in the same order, so their column positions stay aligned and
                    ' the ItemArray copy in the loop lines up field for field.
                    TableSql2 = objTableDonnees.Clone
                    If Not TableSql2.Columns.Contains("VIR_MONTANT2") Then _
                    TableSql2.Columns.Add(New DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))

                    If Not objTableDonnees.Columns.Contains("VIR_MONTANT2") Then
                        objTableDonnees.Columns.Add(New DataColumn("VIR_MONTANT2", _
                                                      System.Type.GetType("System.Double")))
                    End If

                    If Not TableSql2.Columns.Contains("VIR_IBAN2") Then _
                    TableSql2.Columns.Add(New DataColumn("VIR_IBAN2"))

                    If Not objTableDonnees.Columns.Contains("VIR_IBAN2") Then
                        objTableDonnees.Columns.Add(New DataColumn("VIR_IBAN2"))
                    End If

                    ' pour rajouter ligne montant par devise

                    If TableSql2.Columns.Contains("VIR_MONTANT_PAR_DEVISE") Then
                        ' Removing and re-adding VIR_MONTANT_PAR_DEVISE forces it to be a String
                        ' column placed last. objTableDonnees gets the same treatment next, so the
                        ' two tables still match column for column.
                        TableSql2.Columns.Remove("VIR_MONTANT_PAR_DEVISE")
                        TableSql2.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", _
                        System.Type.GetType("System.String")))

                    Else
                        TableSql2.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", _
                        System.Type.GetType("System.String")))
                    End If

                    If objTableDonnees.Columns.Contains("VIR_MONTANT_PAR_DEVISE") Then
                        objTableDonnees.Columns.Remove("VIR_MONTANT_PAR_DEVISE")
                        objTableDonnees.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", _
                        System.Type.GetType("System.String")))

                    Else
                        objTableDonnees.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", _
                        System.Type.GetType("System.String")))
                    End If

                    If Not TableSql2.Columns.Contains("VIR_QUALIFIANT_MONTANT_ORDRE") Then _
                    TableSql2.Columns.Add(New DataColumn("VIR_QUALIFIANT_MONTANT_ORDRE"))

                    If Not objTableDonnees.Columns.Contains("VIR_QUALIFIANT_MONTANT_ORDRE") Then
                        objTableDonnees.Columns.Add(New DataColumn("VIR_QUALIFIANT_MONTANT_ORDRE"))
                    End If

                    ' pour prendre min 2 devises

                    dv = New DataView(objTableDonnees)
                    ' Sorting by remission number then currency makes each (REV_NUM, VIR_DEVISE)
                    ' pair contiguous, which the loop relies on to detect group boundaries.
                    dv.Sort = "REV_NUM ASC, VIR_DEVISE ASC"

                    ' The first group is seeded from the first sorted row. This requires
                    ' objTableDonnees to have at least one row, and dv(0) throws when it has none.
                    strdevise = dv(0).Item("VIR_DEVISE")
                    intrevnum2 = dv(0).Item("REV_NUM")
                    i = 0

                    ' Each sorted row is copied into TableSql2, and a subtotal row is inserted
                    ' whenever the remittance or currency changes.
                    For i = 0 To dv.Count - 1
                        ' A subtotal is written when the current row starts a new group. It holds
                        ' the previous group's REV_NUM, the running sum formatted with the
                        ' previous row's decimals followed by a space and the currency code, and
                        ' that row's totals and date. Trace: sorted rows (5, EUR, 100), (5, EUR,
                        ' 50), (5, USD, 20). Indexes 0 and 1 bring the sum to 150. Index 2 emits
                        ' the 150 EUR subtotal, resets the sum to 0 and then adds 20. Row 0 never
                        ' triggers this because the seed values come from it.
                        If Not ((CInt(dv(i).Item("REV_NUM")) = intrevnum2) AndAlso (dv(i).Item("VIR_DEVISE").ToString = strdevise)) Then
                            objLigne2 = TableSql2.NewRow
                            objLigne2.Item("REV_NUM") = intrevnum2
                            objLigne2.Item("VIR_MONTANT_PAR_DEVISE") = TurboDLL.General.FormaterMontant(dblcumulParDevise, Integer.Parse(dv(i - 1).Item("VIR_NBDECIMALE").ToString)) & " " & strdevise
                            ' MONTANT_TOTAL is formatted with 0 decimals and then converted back
                            ' to Double before it is stored.
                            objLigne2.Item("MONTANT_TOTAL") = CDbl(TurboDLL.General.FormaterMontant(dv(i - 1).Item("MONTANT_TOTAL"), 0))
                            objLigne2.Item("NOMBRE_TOTAL") = (dv(i - 1).Item("NOMBRE_TOTAL"))
                            objLigne2.Item("REV_DATE") = (dv(i - 1).Item("REV_DATE"))
                            TableSql2.Rows.Add(objLigne2)
                            strdevise = dv(i).Item("VIR_DEVISE")
                            dblcumulParDevise = 0
                        End If

                        ' The group number is updated after the boundary test. That order is what
                        ' gives each subtotal row the previous remittance's number rather than the
                        ' new one.
                        intrevnum2 = dv(i).Item("REV_NUM")
                        dblcumulParDevise += CDbl(dv(i).Item("VIR_MONTANT"))

                        objLigne2 = TableSql2.NewRow
                        ' Copies every field positionally, which depends on the matching column
                        ' layout set up above. The per-currency text is then blanked so only
                        ' subtotal rows carry it.
                        objLigne2.ItemArray = dv(i).Row.ItemArray
                        objLigne2.Item("VIR_MONTANT_PAR_DEVISE") = ""

                        ' VIR_IBAN2 is filled only when IBAN, account type and bank country are
                        ' all non-null and IBAN and type are non-empty. Otherwise it stays null.
                        If dv(i).Item("VIR_IBAN") IsNot DBNull.Value AndAlso _
                                    dv(i).Item("VIR_TYPE") IsNot DBNull.Value AndAlso _
                                     dv(i).Item("VIR_BQE_CODEPAYS") IsNot DBNull.Value AndAlso _
                                    Not dv(i).Item("VIR_IBAN").ToString = "" AndAlso Not dv(i).Item("VIR_TYPE").ToString = "" Then
                            objLigne2.Item("VIR_IBAN2") = _
                            GeneralFormaterIbanBban(dv(i).Item("VIR_IBAN"), dv(i).Item("VIR_TYPE"), dv(i).Item("VIR_BQE_CODEPAYS"))
                        End If

                        If dv(i).Item("VIR_MONTANT") IsNot DBNull.Value Then

                            ' Same amount conversion as elsewhere, parsed with Double.Parse. Null
                            ' amounts leave VIR_MONTANT2 null.
                            objLigne2.Item("VIR_MONTANT2") = _
                            Double.Parse(General.TransformerMontant(dv(i).Item("VIR_MONTANT"), _
                            dv(i).Item("VIR_NBDECIMALE"), 2))
                        End If
                        TableSql2.Rows.Add(objLigne2)

                    Next

                    ' Once a For loop finishes, its counter equals dv.Count, so dv(i - 1) is the
                    ' last sorted row. The last group's subtotal is written here because no
                    ' boundary follows it inside the loop.
                    Dim objligne3 As DataRow
                    objligne3 = TableSql2.NewRow
                    objligne3.Item("REV_NUM") = intrevnum2
                    objligne3.Item("VIR_MONTANT_PAR_DEVISE") = TurboDLL.General.FormaterMontant(dblcumulParDevise, Integer.Parse(dv(i - 1).Item("VIR_NBDECIMALE").ToString)) & " " & strdevise

                    objligne3.Item("MONTANT_TOTAL") = Double.Parse(TurboDLL.General.FormaterMontant(dv(i - 1).Item("MONTANT_TOTAL"), 0))
                    objligne3.Item("NOMBRE_TOTAL") = (dv(i - 1).Item("NOMBRE_TOTAL"))
                    objligne3.Item("REV_DATE") = (dv(i - 1).Item("REV_DATE"))
                    TableSql2.Rows.Add(objligne3)

                    ' The header data comes from the REV_NUM of the first unsorted row of
                    ' objTableDonnees. The slip therefore describes a single remittance, even
                    ' though the body can hold several.
                    intRevNum = objTableDonnees.Rows(0).Item("REV_NUM")

                    strRequete = _
                    "SELECT REMISE_VIREMENT.DOS_CODE, REMISE_VIREMENT.REV_RFT " & _
                    " FROM REMISE_VIREMENT " & _
                    " WHERE REMISE_VIREMENT.REV_NUM = " & intRevNum & ";"
                    TableRevNum = New DataTable
                    TableRevNum = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVIRINT.BDD())
                    ' A missing result or an unknown remittance leaves Rapport as Nothing, so no
                    ' report is produced.
                    If TableRevNum Is Nothing Then
                        Rapport = Nothing
                        Exit Sub
                    Else
                        If TableRevNum.Rows.Count = 0 Then
                            Rapport = Nothing
                            Exit Sub
                        Else
                            intDosCode = TableRevNum.Rows(0).Item("DOS_CODE")
                            ' REV_RFT decides which of the two company queries runs and whether
                            ' the RFT account fields are read later.
                            Dim Rft As Boolean = TableRevNum.Rows(0).Item("REV_RFT")

                            ' The defaults are account type 2 and application VIRINT, switched to
                            ' 1 and VIREUR under the VIREUR module. The type only fills DOS_TYPE2
                            ' when DOS_TYPE is null. The application code chooses the NO_EMETTEUR
                            ' row in the non-RFT query.
                            int_TypeCompte = 2
                            str_CodeAppli = "VIRINT"
                            If gstrModuleSelectionne = ListeModule.ModuleVIREUR.ValeurModule Then
                                int_TypeCompte = 1
                                str_CodeAppli = "VIREUR"
                            End If

                            If Not Rft Then
                                ' Fetches the company, its bank domiciliation, its issuer number
                                ' and its contact. When the agency is null or empty, the
                                ' domiciliation's intitulé is used in its place as DOS_AGENCE.
                                strRequete = _
"SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
            " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & CInt(int_TypeCompte) & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
            " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " & _
            " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
            " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
            " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intDosCode & " AND NO_EMETTEUR.APPL_CODE = '" & str_CodeAppli & "' ;"


                            Else
                                ' Same columns plus the optional COMPTE_RFT account, joined with
                                ' LEFT JOIN so that a missing RFT account still returns a row. The
                                ' issuer number is the one recorded for application RFT.
                                strRequete = _
"SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
           " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & CInt(int_TypeCompte) & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
           " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " & _
           " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX, " & _
            " COMPTE_RFT.DOS_BANQUE_RFT, COMPTE_RFT.DOS_BIC_RFT, COMPTE_RFT.DOS_CODEPAYS_RFT, COMPTE_RFT.DOS_DEVISE_RFT, COMPTE_RFT.DOS_NBDECIMALE_RFT, COMPTE_RFT.DOS_IBAN_RFT, COMPTE_RFT.DOS_TYPE_RFT " & _
          " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN (DOMICILIATION_SOCIETE LEFT JOIN COMPTE_RFT ON DOMICILIATION_SOCIETE.DOS_CODE = COMPTE_RFT.DOS_CODE) ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
           " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intDosCode & " AND NO_EMETTEUR.APPL_CODE = 'RFT' ;"
                            End If

                            TableRevNum = Nothing
                            ' This query runs against the company database, not the VIRINT one. No
                            ' matching row means no report.
                            TableRevNum = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD())

                            If TableRevNum Is Nothing OrElse (TableRevNum IsNot Nothing AndAlso TableRevNum.Rows.Count = 0) Then
                                Rapport = Nothing
                                Exit Sub
                            End If

                            ' on recupere le tri du bordereau
                            Dim strSensTrier1 As String = "VIR_MONTANT"
                            ' gstrTriBordereaux encodes the slip sort. Character 0 is the first
                            ' field, with 1 for company, 2 for execution date and anything else
                            ' for amount. Character 2 gives the second field the same way.
                            ' Characters 1 and 3 give their directions, with 0 meaning ascending.
                            ' Example: "1021" sorts by company ascending, then by execution date
                            ' descending. The string must have at least four characters.
                            If gstrTriBordereaux.Substring(0, 1) = "1" Then
                                strSensTrier1 = "VIR_RS"
                            ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                                strSensTrier1 = "VIR_EXECUTION"
                            End If

                            Dim strSensTrier2 As String = "VIR_MONTANT"
                            If gstrTriBordereaux.Substring(2, 1) = "1" Then
                                strSensTrier2 = "VIR_RS"
                            ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                                strSensTrier2 = "VIR_EXECUTION"
                            End If

                            objTriBordereau = New String() {strSensTrier1, strSensTrier2}

                            Dim objChampsBordereau() As String = {strSensTrier1, strSensTrier2}
                            ' Each direction is chosen with IIf, passed through CInt and stored
                            ' back as an XRColumnSortOrder. The positions match
                            ' objChampsBordereau.
                            Dim SensTriBordereau() As DevExpress.XtraReports.UI.XRColumnSortOrder = New DevExpress.XtraReports.UI.XRColumnSortOrder() {CInt(IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)), CInt(IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending))}

                            dataRow = TableRevNum.Rows(0)

                            Dim strBanqueRFT As String
                            Dim strDeviseRFT As String
                            Dim strIbanRFT As String

                            ' RFT bank, IBAN and currency are read only for RFT remittances and
                            ' are empty strings otherwise.
                            If Rft Then
                                strBanqueRFT = IIf(dataRow.Item("DOS_BANQUE_RFT") Is DBNull.Value, "", dataRow.Item("DOS_BANQUE_RFT"))
                                ' The If operator evaluates only the branch it selects, unlike
                                ' IIf, so GeneralFormaterIbanBban is never called with a null
                                ' IBAN.
                                strIbanRFT = If(dataRow.Item("DOS_IBAN_RFT") Is DBNull.Value, "", GeneralFormaterIbanBban(dataRow.Item("DOS_IBAN_RFT"), _
                                                                      dataRow.Item("DOS_TYPE_RFT"), dataRow.Item("DOS_CODEPAYS_RFT")))
                                strDeviseRFT = IIf(dataRow.Item("DOS_DEVISE_RFT") Is DBNull.Value, "", dataRow.Item("DOS_DEVISE_RFT"))
                            Else
                                strBanqueRFT = ""
                                strDeviseRFT = ""
                                strIbanRFT = ""
                            End If

                            ' Every header field from the company row becomes an empty string when
                            ' null. The domiciliation IBAN is formatted with DOS_TYPE2, which the
                            ' query already falls back to the default type. The remittance
                            ' reference comes from the first row of objTableDonnees.
                            Rapport = New XR_VIRINT_RemiseVirements(TableSql2, _
                                         IIf(dataRow.Item("SOC_NOM") Is DBNull.Value, "", dataRow.Item("SOC_NOM")), _
                                         IIf(dataRow.Item("SOC_SIRET") Is DBNull.Value, "", dataRow.Item("SOC_SIRET")), _
                                           IIf(dataRow.Item("DOS_AGENCE") Is DBNull.Value, "", dataRow.Item("DOS_AGENCE")), _
                                      If(dataRow.Item("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(dataRow.Item("DOS_IBAN"), _
                                      dataRow.Item("DOS_TYPE2"), dataRow.Item("DOS_CODEPAYS"))), _
                                        IIf(dataRow.Item("DOS_NUMFAX") Is DBNull.Value, "", dataRow.Item("DOS_NUMFAX")), _
                                        IIf(dataRow.Item("DOS_EMETTEUR") Is DBNull.Value, "", dataRow.Item("DOS_EMETTEUR")), _
                                       IIf(dataRow.Item("CONTACT") Is DBNull.Value, "", dataRow.Item("CONTACT")), _
                                       IIf(dataRow.Item("CTC_TEL") Is DBNull.Value, "", dataRow.Item("CTC_TEL")), _
                                       IIf(dataRow.Item("CTC_FAX") Is DBNull.Value, "", dataRow.Item("CTC_FAX")), _
                            IIf(dataRow.Item("DOS_BANQUE") Is DBNull.Value, "", dataRow.Item("DOS_BANQUE")), _
                            IIf(dataRow.Item("DOS_DEVISE") Is DBNull.Value, "", dataRow.Item("DOS_DEVISE")), _
                IIf(objTableDonnees.Rows(0).Item("REV_REFERENCE") Is DBNull.Value, "", objTableDonnees.Rows(0).Item("REV_REFERENCE")), _
                strBanqueRFT, strIbanRFT, strDeviseRFT, objChampsBordereau, SensTriBordereau)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False ' ne passe pas devant la fenetre de parametrage dans preview word/excel
                            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.ForceSave ' ne passe pas devant la fenetre de sauvegarder dans preview word/excel


                        End If
                    End If


                ' Any other special state leaves Rapport unassigned in this method.
                Case Else
            End Select


        End If

    End Sub

End Module
