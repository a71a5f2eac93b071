' Builds two printable SEPA credit transfer reports: a history sheet for one remittance and a list
' of international banks. The history report needs three data sets: the transfers of the
' remittance in gintIdElementSelectionne, that remittance's header row, and the company bank
' domiciliation with its emitter number. It also needs one summary row, taken from the grid's
' selected row or rebuilt with an aggregate query when the current node is not the history node.
' Both methods store their result in the shared Rapport and leave it Nothing when data is missing.
' When strEtatSpecial is "VirAExecution", both hand off to
' CreerReportDocumentSCT_ARRIVANT_A_EXECUTION.
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Math

Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules


Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Imports TurboDLL.ControlUtil

Partial Module Impression

    ''' <summary>
    ''' Builds the XR_SCT_Historique report for the remittance whose number is in
    ''' gintIdElementSelectionne. Sort settings come from gstrTriBordereaux, header data from
    ''' REMISE_CT and the company database, and totals from the summary row.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_HISTORIQUE()
        Dim strBD As String = "SE_SEPA_CT.accdb"
        Dim strRequete As String
        Dim tblTemp As DataTable
        Dim dvTemp As DataView


        ' Only a Nothing strEtatSpecial takes the normal path; "VirAExecution" is delegated, and
        ' any other value leaves Rapport untouched by this method.
        If strEtatSpecial Is Nothing Then
            Dim tblData As DataTable
            Dim tblData_2 As DataTable
            Dim tblData_3 As DataTable

            Dim dtrCourante As System.Data.DataRow

            Dim strTriDevExpress As String
            Dim intIdSoc As Integer

            Dim tblTempBis As DataTable = Nothing
            Dim strRequeteBis As String
            Dim dvTempBis As DataView

            Dim dtrTriTemp As DataRow

            Dim strTriColonne As String
            Dim strTriColonne_2 As String
            Dim strTriDevExpress_2() As String
            Dim strChampTri_2() As String
            Dim wTriColonne() As DevExpress.XtraReports.UI.XRColumnSortOrder

            Dim bSalaire As Boolean
            Dim bSalaire2 As Boolean

            ' The LEFT JOIN keeps transfers that have no ultimate creditor, matched on both
            ' beneficiary id and name; their _BIS columns come back null. ID_BENEF and ULTCDT_RS
            ' are re-aliased from CREDIT_TRANSFERT because both tables expose these columns
            ' through the star selections.
            strRequete = " SELECT CREDIT_TRANSFERT.*, " &
                            " ULTIMATE_CREDITOR.*, " &
                            " CREDIT_TRANSFERT.ID_BENEF AS ID_BENEF, " &
                            " ULTIMATE_CREDITOR.ULTCDT_RS AS NOM_OPERANT_BIS, " &
                            " CREDIT_TRANSFERT.ULTCDT_RS AS ULTCDT_RS, " &
                            " ULTIMATE_CREDITOR.ULTCDT_AD1 AS ADRESSE1_OPERANT_BIS, " &
                            " ULTIMATE_CREDITOR.ULTCDT_AD2 AS ADRESSE2_OPERANT_BIS, " &
                            " ULTIMATE_CREDITOR.ULTCDT_IDENT AS IDENTIFIANT_OPERANT_BIS " &
                            " FROM CREDIT_TRANSFERT LEFT JOIN ULTIMATE_CREDITOR ON " &
                            " (ULTIMATE_CREDITOR.ID_BENEF = CREDIT_TRANSFERT.ID_BENEF AND CREDIT_TRANSFERT.ULTCDT_RS = ULTIMATE_CREDITOR.ULTCDT_RS) " &
                            " WHERE RECT_NUM = " & gintIdElementSelectionne & ";"
            tblData = New DataTable
            tblData = Nothing
            tblData = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPACreditTransfert.BDD(), True)
            ' With no transfer lines there is nothing to print, so Rapport is cleared and the
            ' caller gets no report.
            If (tblData Is Nothing) OrElse ((tblData IsNot Nothing) AndAlso (tblData.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If

            Dim gvTempGrille As GridView = DataGrid1.DatagridRecupererView()
            dtrCourante = DataGrid1.DataGridRecupererLigneSelectionnee(gvTempGrille)

            'RECUPERER LES INFO POUR les en-têtes

            Dim intTypeVir As Integer

            ' Header of the remittance: the domiciliation code, the ultimate debtor name and
            ' address, the category purpose and the priority flag.
            strRequete = "SELECT REMISE_CT.DOS_CODE, ULTDEB_RS, ULTDEB_AD1, ULTDEB_AD2, CATEGORY_PURPOSE, HIGH_PRIORITY FROM REMISE_CT " &
                            " WHERE REMISE_CT.RECT_NUM = " & gintIdElementSelectionne & ";"
            tblData_2 = New DataTable
            tblData_2 = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPACreditTransfert.BDD(), True)
            ' Rows(0) is read with no emptiness check, so the remittance row must exist. Its
            ' DOS_CODE selects the domiciliation in the next query.
            intTypeVir = tblData_2.Rows(0)("DOS_CODE")

            ' DOS_TYPE2 defaults to '1' when null, and DOS_AGENCE falls back to DOS_INTITULE when
            ' null or empty. Only emitter numbers for application 'SCT' are joined.
            strRequete = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " &
                         " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '1', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " &
                         " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " &
                         " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX, DOMICILIATION_SOCIETE.DOS_INTITULE " &
                         " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                         " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intTypeVir & " AND NO_EMETTEUR.APPL_CODE = 'SCT' ;"
            tblData_3 = New DataTable
            tblData_3 = RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True)
            ' Without a domiciliation row for the 'SCT' application, the header cannot be filled,
            ' so no report is produced.
            If (tblData_3 Is Nothing) OrElse ((tblData_3 IsNot Nothing) AndAlso (tblData_3.Rows.Count = 0)) Then
                Rapport = Nothing
                Exit Sub
            End If

            ' Récup tri grille
            Dim strTriColonne1 As String
            Dim strTriColonne2 As String
            ' gstrTriBordereaux holds four characters: column code, direction, column code,
            ' direction. A code of "1" means CT_RS, "2" means CT_EXECUTION, and anything else
            ' means CT_MONTANT. For example, "1120" sorts by CT_RS descending, then CT_EXECUTION
            ' ascending. The string must have at least four characters, or Substring throws.
            strTriColonne1 = "CT_MONTANT"
            If gstrTriBordereaux.Substring(0, 1) = "1" Then
                strTriColonne1 = "CT_RS"
            ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                strTriColonne1 = "CT_EXECUTION"
            End If
            strTriColonne2 = "CT_MONTANT"
            If gstrTriBordereaux.Substring(2, 1) = "1" Then
                strTriColonne2 = "CT_RS"
            ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                strTriColonne2 = "CT_EXECUTION"
            End If
            strTriDevExpress_2 = {strTriColonne1, strTriColonne2}
            ReDim strChampTri_2(1)
            ReDim wTriColonne(1)
            strChampTri_2(0) = strTriColonne1
            strChampTri_2(1) = strTriColonne2
            ' Only "0" gives ascending order; any other character in positions 1 and 3 gives
            ' descending.
            wTriColonne(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            wTriColonne(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            ' Données Ligne
            dtrCourante = Nothing
            gvTempGrille = DataGrid1.DatagridRecupererView()
            dtrCourante = DataGrid1.DataGridRecupererLigneSelectionnee(gvTempGrille)
            ' When the grid has no selection, or the history node isn't the current one, the
            ' summary row is rebuilt from the database instead of read from the grid.
            If (dtrCourante Is Nothing) OrElse (gstrNoeudSelectionne <> ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE) Then
                ' The history grid is created when it doesn't exist yet or has been detached from
                ' its parent, because its DataSource table supplies the row schema below.
                If (DataGrid1.gcFrame2SCTHistorique Is Nothing) OrElse (DataGrid1.gcFrame2SCTHistorique.Parent Is Nothing) Then
                    DataGrid1.CreerGrilleSCT_HISTORIQUE()
                End If

                ' gstrNoeudSelectionne is switched to the history node only for the load call, so
                ' the history grid gets its source and design. The original node is then restored
                ' for the rest of the application.
                If gstrNoeudSelectionne <> ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE Then
                    Dim temp As String
                    temp = gstrNoeudSelectionne
                    gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE

                    DataGrid1.DatagridChargerSourceEtDesign()

                    gstrNoeudSelectionne = temp
                End If

                dtrTriTemp = Nothing
                'lui donner la source / chercher les données en fonction des filtres etc...
                Dim existedos As Boolean = False

                Dim indice As Integer = 0

                Dim nbCT As Integer = 0
                Dim virSALAIRES As Boolean = False

                Dim strNomDos_TypeVirIdent As String
                Dim tblDos_TypeVirIdent As DataTable
                Dim tblDos_TypeVir As DataTable
                Dim dvDos_TypeVir As DataView
                Dim drwDos_TypeVir As DataRowView
                Dim iDos_TypeVir As Integer
                Dim dvTyv As DataView
                Dim iFind As Integer
                Dim r() As DataRowView


                ' Groups the transfers of the selected company and remittance into one row. NB_SCT
                ' counts the transfers and CT_MONTANT sums their amounts; FIRST takes the header
                ' fields.
                strRequeteBis = "SELECT FIRST(REMISE_CT.RECT_NUM) AS RECT_NUM, FIRST(REMISE_CT.RECT_CREATION) AS RECT_CREATION, FIRST(REMISE_CT.RECT_DATE) AS RECT_DATE, Sum(CREDIT_TRANSFERT.CT_MONTANT) AS CT_MONTANT, COUNT(REMISE_CT.RECT_NUM) AS NB_SCT, FIRST(REMISE_CT.RECT_REF_ID) AS RECT_REF_ID, FIRST(REMISE_CT.DOS_CODE) AS DOS_CODE, FIRST(REMISE_CT.RECT_BANQUE) AS RECT_BANQUE, FIRST(CREDIT_TRANSFERT.CODE_OPE) AS CODE_OPE, FIRST(REMISE_CT.CATEGORY_PURPOSE) AS CATEGORY_PURPOSE, FIRST(REMISE_CT.HIGH_PRIORITY) AS HIGH_PRIORITY " &
                    "FROM REMISE_CT, CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.RECT_NUM=REMISE_CT.RECT_NUM AND REMISE_CT.RECT_NUM IS NOT NULL AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne & " AND REMISE_CT.RECT_NUM = " & gintIdElementSelectionne &
                    " GROUP BY CREDIT_TRANSFERT.RECT_NUM ORDER BY FIRST(REMISE_CT.RECT_CREATION) ;"

                tblTempBis = RecupererDonneesBase(strRequeteBis, ListeModule.ModuleSEPACreditTransfert.BDD(), True)

                Dim tempDB As String
                Dim tblGlobal As DataTable
                Dim dvGlobal As DataView

                'Charge la table des noms destinataires
                tblDos_TypeVirIdent = New DataTable
                ' The company's domiciliations are sorted by DOS_CODE so that Find can look them
                ' up by each aggregated row's DOS_CODE.
                strNomDos_TypeVirIdent = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODE " &
                        "FROM DOMICILIATION_SOCIETE " &
                        "WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
                tblDos_TypeVirIdent = RecupererDonneesBase(strNomDos_TypeVirIdent, ListeModule.ModuleSociete.BDD(), True)
                dvDos_TypeVir = New DataView(tblDos_TypeVirIdent)
                dvDos_TypeVir.Sort = "DOS_CODE"

                ' Transfer type labels are indexed on TYV_CODE for FindRows. The "SCT" entry added
                ' through AddNew and EndEdit makes CODE_OPE "SCT" resolve to "Virement SEPA".
                dvTyv = New DataView(RecupererDonneesBase("SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT ;", ListeBDD.BPEURO, True), "", "TYV_CODE", DataViewRowState.CurrentRows)

                drwDos_TypeVir = dvTyv.AddNew
                drwDos_TypeVir("TYV_CODE") = "SCT"
                drwDos_TypeVir("TYV_LIBELLE") = "Virement SEPA"
                drwDos_TypeVir.EndEdit()

                For Each dtrTriTemp In tblTempBis.Rows

                    ' Each BeginLoadData on the grid's table is matched by one EndLoadData, either
                    ' before the jump or at the end of the iteration.
                    TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.BeginLoadData()


                    If tblDos_TypeVirIdent IsNot Nothing Then
                        ' Find returns -1 when the remittance's DOS_CODE is not a domiciliation of
                        ' this company; that row is skipped.
                        iFind = dvDos_TypeVir.Find(dtrTriTemp("DOS_CODE"))
                        If iFind <> -1 Then
                            ' NewRow gives a row shaped like the history grid's table. It is not
                            ' added to the table here and only carries values into the report.
                            dtrCourante = TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.NewRow

                            dtrCourante("RECT_NUM") = dtrTriTemp("RECT_NUM")
                            dtrCourante("RECT_CREATION") = dtrTriTemp("RECT_CREATION")
                            dtrCourante("RECT_DATE") = dtrTriTemp("RECT_DATE")
                            ' The summed amount goes through TransformerMontant with 2 decimals
                            ' before being stored as a Double.
                            dtrCourante("CT_MONTANT") = CDbl(TransformerMontant(dtrTriTemp("CT_MONTANT"), True, 2))
                            dtrCourante("NB_SCT") = dtrTriTemp("NB_SCT")
                            dtrCourante("RECT_BANQUE") = dtrTriTemp("RECT_BANQUE")

                            If tblDos_TypeVirIdent.Rows.Count > 0 Then
                                dtrCourante("DOS_INTITULE") = dvDos_TypeVir(iFind)("DOS_INTITULE")
                                dtrCourante("CT_IBAN") = dvDos_TypeVir(iFind)("DOS_IBAN")
                            Else
                                dtrCourante("DOS_INTITULE") = ""
                                dtrCourante("CT_IBAN") = ""
                            End If

                            dtrCourante("RECT_REF_ID") = dtrTriTemp("RECT_REF_ID")
                            ' The priority flag becomes a display label here; it is turned back
                            ' into "True" or "False" before the report is built.
                            dtrCourante("HIGH_PRIORITY") = If(TransformeCBool(dtrTriTemp("HIGH_PRIORITY")), "Elevée", "Normale")

                            r = dvTyv.FindRows(dtrTriTemp("CODE_OPE"))
                            ' An unknown operation code gives an empty nature rather than an
                            ' error.
                            dtrCourante("CODE_OPE") = If(r.Length > 0, r(0)("TYV_LIBELLE"), "")

                            TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.EndLoadData()
                            ' The first aggregated row that matches a domiciliation is used, and
                            ' the loop ends there.
                            GoTo FinRemplirTableauHISTO
                        End If
                    End If

                    ' Closes the load for a row whose domiciliation wasn't found, before moving to
                    ' the next row.
                    TryCast(DataGrid1.gcFrame2SCTHistorique.DataSource, DataView).Table.EndLoadData()
                Next dtrTriTemp
            End If

FinRemplirTableauHISTO:

            ' This is Nothing only when the grid had no selection and no aggregated row matched a
            ' domiciliation. In that case there is no summary to print.
            If dtrCourante Is Nothing Then
                Rapport = Nothing
                Exit Sub
            End If

            Dim strDateOperation As String = ""

            ' An empty date string is passed when the remittance has no operation date.
            If dtrCourante("RECT_DATE") IsNot DBNull.Value Then strDateOperation = CDate(dtrCourante("RECT_DATE")).ToShortDateString()

            'Nature : command code
            Dim strNature As String = dtrCourante("CODE_OPE")

            Dim strCatPurpose As String = String.Empty

            bSalaire = False
            ' bSalaire is set only for category purpose "SALA" when the current profile is not
            ' authorised to view salary transfers. The flag is passed to the report.
            If Not IsEmpty(tblData_2.Rows(0)("CATEGORY_PURPOSE"), True) Then strCatPurpose = tblData_2.Rows(0)("CATEGORY_PURPOSE")
            If Not isProfilAutoriseVisuVirementsSalaire() Then
                If strCatPurpose = "SALA" Then bSalaire = True
            End If

            Dim strHP_2 As String = String.Empty
            ' Converts the "Elevée" label set above back into the "True" or "False" string the
            ' report takes.
            If TransformeCStr(dtrCourante("HIGH_PRIORITY"), False, True) = "Elevée" Then
                strHP_2 = "True"
            Else
                strHP_2 = "False"
            End If

            Dim strNomSociete As String

            ' The name given to the report is the domiciliation label (DOS_INTITULE), not SOC_NOM.
            strNomSociete = TransformeCStr(tblData_3.Rows(0)("DOS_INTITULE"), False, True)

            ' Every nullable column is replaced with "" before being passed. A null total prints
            ' as FormaterMontant(0, 2). The IBAN is formatted from its type and country code.
            Rapport = New XR_SCT_Historique(IIf(tblData_2.Rows(0)("CATEGORY_PURPOSE") Is DBNull.Value, "", tblData_2.Rows(0)("CATEGORY_PURPOSE")),
                                            tblData, IIf(tblData_2.Rows(0)("ULTDEB_RS") Is DBNull.Value, "", tblData_2.Rows(0)("ULTDEB_RS")),
                                            IIf(tblData_2.Rows(0)("ULTDEB_AD1") Is DBNull.Value, "", tblData_2.Rows(0)("ULTDEB_AD1")),
                                            IIf(tblData_2.Rows(0)("ULTDEB_AD2") Is DBNull.Value, "", tblData_2.Rows(0)("ULTDEB_AD2")),
                                            IIf(tblData_3.Rows(0)("SOC_NOM") Is DBNull.Value, "", tblData_3.Rows(0)("SOC_NOM")),
                                            IIf(tblData_3.Rows(0)("SOC_SIRET") Is DBNull.Value, "", tblData_3.Rows(0)("SOC_SIRET")),
                                            IIf(tblData_3.Rows(0)("DOS_AGENCE") Is DBNull.Value, "", tblData_3.Rows(0)("DOS_AGENCE")),
                                            IIf(tblData_3.Rows(0)("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(tblData_3.Rows(0)("DOS_IBAN"), tblData_3.Rows(0)("DOS_TYPE2"), tblData_3.Rows(0)("DOS_CODEPAYS"))),
                                            IIf(tblData_3.Rows(0)("DOS_NUMFAX") Is DBNull.Value, "", tblData_3.Rows(0)("DOS_NUMFAX")),
                                            IIf(tblData_3.Rows(0)("DOS_EMETTEUR") Is DBNull.Value, "", tblData_3.Rows(0)("DOS_EMETTEUR")),
                                            IIf(tblData_3.Rows(0)("CONTACT") Is DBNull.Value, "", tblData_3.Rows(0)("CONTACT")),
                                            IIf(tblData_3.Rows(0)("CTC_TEL") Is DBNull.Value, "", tblData_3.Rows(0)("CTC_TEL")),
                                            IIf(tblData_3.Rows(0)("CTC_FAX") Is DBNull.Value, "", tblData_3.Rows(0)("CTC_FAX")),
                                            IIf(tblData_3.Rows(0)("DOS_BANQUE") Is DBNull.Value, "", tblData_3.Rows(0)("DOS_BANQUE")),
                                            IIf(tblData_3.Rows(0)("DOS_DEVISE") Is DBNull.Value, "", tblData_3.Rows(0)("DOS_DEVISE")),
                                            IIf(dtrCourante("CT_MONTANT") Is DBNull.Value, FormaterMontant(0, 2), FormaterMontant(dtrCourante("CT_MONTANT"), 2)),
                                            gintMediaUtilise,
                                            IIf(dtrCourante("NB_SCT") Is DBNull.Value, "", dtrCourante("NB_SCT")),
                                            IIf(dtrCourante("RECT_REF_ID") Is DBNull.Value, "", dtrCourante("RECT_REF_ID")),
                                            strDateOperation,
                                            strNature,
                                            strChampTri_2,
                                            wTriColonne,
                                            bSalaire,
                                            strHP_2,
                                            strNomSociete
                                             )
            ' Export from the preview opens the save dialog directly, without the export options
            ' dialog first.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            ' The search panel is updated only when the report was built from a node other than
            ' the history node.
            If gstrNoeudSelectionne <> ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE Then
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
        Else
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Builds the XR_SCT_BanquesListe report from the rows currently in the grid. Each row gets its
    ''' bank country name, and the sort is limited to two columns.
    ''' </summary>
    Private Sub CreerReportDocumentSCT_BANQUE()
        Dim strBD As String = "SE_SEPA_CT.accdb"


        If strEtatSpecial Is Nothing Then
            Dim dtrTriTemp As System.Data.DataRow

            Dim tblData As DataTable

            Dim strChampTri_2() As String
            Dim strTriDevExpress_2() As String
            Dim wTriColonne() As DevExpress.XtraReports.UI.XRColumnSortOrder
            tblData = New DataTable
            ' The grid's own table is used, so the PAYS_BANQUE column is added to it when missing
            ' and filled in place.
            tblData = DataGrid1.DataGridRecupererTable()
            If Not tblData.Columns.Contains("PAYS_BANQUE") Then
                tblData.Columns.Add(New System.Data.DataColumn("PAYS_BANQUE"))
            End If

            Dim strRequete As String

            Dim dtrCourante As System.Data.DataRow
            Dim tblTemp As System.Data.DataTable = New System.Data.DataTable
            Dim dvTemp As System.Data.DataView

            'Sélection des banques pays
            strRequete = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
            tblTemp = RecupererDonneesBase(strRequete, ListeBDD.PAYSDEVISE, True)
            dvTemp = New System.Data.DataView(tblTemp)
            ' The country table is used only through Select below. A code missing from PAYS leaves
            ' PAYS_BANQUE empty for that bank.
            dvTemp.Sort = "DEV_ISO_PAYS"

            For Each dtrCourante In tblData.Rows
                If dvTemp.Table.Rows.Count > 0 Then
                    Dim dtrTemp As DataRow() = Nothing
                    ' Looks up the bank's BQE_CODEPAYS among the ISO country codes to get the
                    ' country's label.
                    dtrTemp = tblTemp.Select("DEV_ISO_PAYS = '" + dtrCourante.Item("BQE_CODEPAYS").ToString + "'", "DEV_ISO_PAYS")
                    If dtrTemp.Length <> 0 Then 'Gestion du cas où le pays n'existe pas dans la table
                        dtrCourante("PAYS_BANQUE") = dtrTemp(0).Item("DEV_INTITULE_PAYS")
                    End If
                End If
            Next dtrCourante

            ' strChampTri and SensTriDevExpress are read right after this call to build the
            ' report's sort.
            RecupererTriFrame2()

            ReDim strChampTri_2(0)
            ReDim wTriColonne(0)

            ' Only BQE_NOM and BQE_PAYS are accepted as sort columns. Any other value is replaced
            ' by BQE_NOM in the shared strChampTri, while the sort direction is kept.
            Select Case strChampTri
                Case "BQE_NOM", "BQE_PAYS"
                    strTriDevExpress_2 = {strChampTri}
                    strChampTri_2(0) = strChampTri
                    wTriColonne(0) = SensTriDevExpress
                Case Else
                    strChampTri = "BQE_NOM"
                    strTriDevExpress_2 = {strChampTri}
                    strChampTri_2(0) = strChampTri
                    wTriColonne(0) = SensTriDevExpress
            End Select

            ' The report gets the table, strTri, the translated title, and a single sort column
            ' with its direction.
            Rapport = New XR_SCT_BanquesListe(tblData, strTri, Traduire("Liste des banques internationales"), strChampTri_2, wTriColonne)

            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        Else
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentSCT_ARRIVANT_A_EXECUTION()

            End Select
        End If
    End Sub
End Module
