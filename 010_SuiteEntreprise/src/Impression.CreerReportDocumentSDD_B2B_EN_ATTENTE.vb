' Builds the DevExpress report held in Rapport for B2B SEPA direct debits. It chooses between a
' single-debit detail, a list of pending debits, a remittance-preparation list and a remittance
' slip, or hands off to two other procedures, according to strEtatSpecial and
' blnElementSelectionne. Rows come from database queries, from the search panel's own SQL or from
' the grid's table. Each path enriches the rows, with country names or a formatted IBAN column,
' before passing them to the report constructor. Sort settings come from RecupererTriFrame2 or
' from the four-character gstrTriBordereaux string. When required data is missing, Rapport is set
' to Nothing and the procedure returns, leaving no report to show.
Imports TurboDLL
Imports TurboDLL.General
Imports DevExpress.XtraRichEdit
Imports System.Runtime.InteropServices
Imports DevExpress.XtraReports.UI
Imports TurboDLL.BaseDeDonnees
Imports ADODB

Partial Module Impression

#Region "Déclarations de variables"

    'Tri & filtres pour Frame2

#End Region



#Region "'***** CreerReportDocumentSDD_B2B_EN_ATTENTE ******'"

    '******************************************************************
    '* Procédure    : CreerReportDocumentSDD_B2B_EN_ATTENTE           *
    '* Object       : Module Impression                               *
    '* Params       :                                                 *
    '* Return       :                                                 *
    '* Description  : Crée le fichier document à imprimer ou         *
    '*              : à afficher à l'écran.                           *
    '******************************************************************
    '* Liste Historique des Modifications                             *
    '* V5.7.0 - (New) Le 25/08/2015 -                                 *
    '      Nouveauté de la version, pour affichage du nom/adresse     *
    '      de l'opérant.                                              *
    '******************************************************************
    Private Sub CreerReportDocumentSDD_B2B_EN_ATTENTE()
        '---> Dim de variables
        Dim strNomBase As String = "SE_SEPA_DD.accdb"
        ' strRequeteSQL holds the debit query of whichever branch runs, while strTmp holds the
        ' country query used only by the detail branch.
        Dim strRequeteSQL As String
        Dim objTableDonneesLocale As DataTable
        Dim drwLigne As DataRow
        Dim objTableDonneesPays As DataTable
        Dim strTmp As String
        Dim objTableDonneesPaysView As DataView
        ' Receives the matches of DataTable.Select on the country table; an empty array means the
        ' ISO code was not found.
        Dim TableauResultatIsoPays() As DataRow
        Dim TableOrdreDetail(), TableOrdre() As String
        ' Parallel to TableOrdreDetail: SensTri(i) is the direction for the column
        ' TableOrdreDetail(i), so both arrays must keep the same length and order.
        Dim SensTri() As DevExpress.XtraReports.UI.XRColumnSortOrder
        '---> Fin Dim de variables

        If strEtatSpecial Is Nothing Then
            ' With no special state, a selected element gives the detail of that one debit;
            ' otherwise the list of debits not yet in a remittance is printed.
            If blnElementSelectionne Then
                '---> Requête pour une détail d'un prélèvement.
                strRequeteSQL = "SELECT DEBIT_DIRECT.* " &
                                "FROM DEBIT_DIRECT " &
                                "WHERE DEBIT_DIRECT.DD_NUM = " & General.gintIdElementSelectionne & ";"

                objTableDonneesLocale = New DataTable
                objTableDonneesLocale = Nothing

                ' Récupération du source de données
                objTableDonneesLocale = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                ' The query filters on the DD_NUM key, so only the first row is used below; no row
                ' or a failed query leaves Rapport as Nothing.
                If objTableDonneesLocale Is Nothing OrElse (Not objTableDonneesLocale Is Nothing AndAlso objTableDonneesLocale.Rows.Count = 0) Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' The two country-name columns are created when the table lacks them, so the names
                ' found below can be written on the row the detail report receives; when not
                ' filled they stay DBNull.
                If Not objTableDonneesLocale.Columns.Contains("DD_PAYS_DEST") Then
                    objTableDonneesLocale.Columns.Add(New DataColumn("DD_PAYS_DEST"))
                End If

                If Not objTableDonneesLocale.Columns.Contains("DD_PAYS_BANQUE") Then
                    objTableDonneesLocale.Columns.Add(New DataColumn("DD_PAYS_BANQUE"))
                End If

                objTableDonneesPays = New DataTable
                strTmp = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS " &
                                               "FROM PAYS " &
                                               "ORDER BY DEV_ISO_PAYS;"

                ' Country labels are read from the PAYSDEVISE database rather than the module's
                ' own, and are matched to the debit row in memory below.
                objTableDonneesPays = BaseDeDonnees.RecupererDonneesBase(strTmp, BaseDeDonnees.ListeBDD.PAYSDEVISE)

                'Une autre façon de faire aurait été de faire un For Each sur la source de données.
                objTableDonneesPaysView = New DataView(objTableDonneesPays)

                objTableDonneesPaysView.Sort = "DEV_ISO_PAYS"

                ' With an empty country table both name columns stay empty and the detail report
                ' is still built.
                If objTableDonneesPaysView.Table.Rows.Count > 0 Then
                    TableauResultatIsoPays = Nothing
                    ' Matches the debtor's country code DD_DEST_CODEPAYS against DEV_ISO_PAYS; for
                    ' example a row with code FR picks the PAYS row whose DEV_ISO_PAYS is FR and
                    ' copies its DEV_INTITULE_PAYS into DD_PAYS_DEST.
                    TableauResultatIsoPays = objTableDonneesPays.Select("DEV_ISO_PAYS = '" & objTableDonneesLocale.Rows(0).Item("DD_DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")

                    If TableauResultatIsoPays.Length <> 0 Then
                        objTableDonneesLocale.Rows(0).Item("DD_PAYS_DEST") = TableauResultatIsoPays(0)("DEV_INTITULE_PAYS")
                    End If

                    TableauResultatIsoPays = Nothing
                    ' Same lookup for the bank's country code DD_BQE_CODEPAYS, filling
                    ' DD_PAYS_BANQUE; an unknown code simply leaves that column empty.
                    TableauResultatIsoPays = objTableDonneesPays.Select("DEV_ISO_PAYS = '" & objTableDonneesLocale.Rows(0).Item("DD_BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")

                    If TableauResultatIsoPays.Length <> 0 Then
                        objTableDonneesLocale.Rows(0).Item("DD_PAYS_BANQUE") = TableauResultatIsoPays(0)("DEV_INTITULE_PAYS")
                    End If
                End If

                ' The company name and the equivalence flag are global settings passed as they
                ' stand to the detail report.
                Rapport = New XR_Sdd_PrelevementsStockDetail(objTableDonneesLocale, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent)

                ' Export from the preview goes straight to a save-file dialog without first
                ' showing export options; every report built in this procedure gets these same two
                ' settings.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else

                ' Holds the search criterion text printed on the list; when the search panel is
                ' absent it stays a one-element array holding an empty string, so
                ' TableauDonnees(0) can be passed to the list report.
                Dim TableauDonnees(0) As Object
                TableauDonnees(0) = ""

                objTableDonneesLocale = Nothing

                ' When the search panel is shown, its own SQL defines which debits are listed and
                ' its criteria are taken for the printout.
                If Recherche.RecherchePanelRecherchePresent() Then
                    objTableDonneesLocale = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL(), AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                    'Ici on injecte la valeur à mettre dans le papier
                    TableauDonnees = Recherche.RechercheRecupererElementRecherche()
                Else
                    'Ici on remplit si le panel recherche n'est pas visible avec le numéro de l'élément sélectionné
                    strRequeteSQL = " SELECT debit_direct.*, " &
                                    " ULTIMATE_DEBTOR.*, " &
                                    " debit_direct.ID_DEST AS ID_DEST, " &
                                    " ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS, " &
                                    " debit_direct.ULTDBT_RS AS ULTDBT_RS, " &
                                    " ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS, " &
                                    " ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS, " &
                                    " ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS " &
                                    " FROM debit_direct LEFT JOIN ULTIMATE_DEBTOR ON " &
                                    " (ULTIMATE_DEBTOR.ID_DEST = debit_direct.ID_DEST AND debit_direct.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS) " &
                                    " WHERE debit_direct.SOC_CODE = " & gintSocieteSelectionne & " AND debit_direct.REDD_NUM IS NULL; "
                    ' Without the panel, the list is every debit of the selected company still
                    ' outside a remittance (REDD_NUM IS NULL). It is left-joined to
                    ' ULTIMATE_DEBTOR on both ID_DEST and the debtor name. Aliases expose the
                    ' joined name, addresses and identifier as the _BIS columns while keeping
                    ' debit_direct's own ID_DEST and ULTDBT_RS.
                    objTableDonneesLocale = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
                End If

                ' Only a failed query stops here; an empty result still goes on and yields a
                ' report with no lines.
                If objTableDonneesLocale Is Nothing Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' DD_IBAN2 holds the display form of the IBAN; rows lacking an IBAN or a bank
                ' country code keep it DBNull.
                If Not objTableDonneesLocale.Columns.Contains("DD_IBAN2") Then
                    objTableDonneesLocale.Columns.Add(New DataColumn("DD_IBAN2"))
                End If

                ' Rows are updated in place, so the report receives the same table with the added
                ' column filled.
                For Each drwLigne In objTableDonneesLocale.Rows
                    If Not drwLigne.Item("DD_IBAN") Is DBNull.Value AndAlso Not drwLigne.Item("DD_BQE_CODEPAYS") Is DBNull.Value AndAlso drwLigne.Item("DD_IBAN").ToString <> "" Then
                        ' The type code passed is 1, the same value the remittance query
                        ' substitutes when a domiciliation has no DOS_TYPE.
                        drwLigne.Item("DD_IBAN2") = General.GeneralFormaterIbanBban(drwLigne.Item("DD_IBAN"), "1", drwLigne.Item("DD_BQE_CODEPAYS"))
                    End If
                Next

                '---> Récupération des paramètres de tri 
                RecupererTriFrame2()

                ' The sort field and direction are read right after RecupererTriFrame2, so that
                ' call must stay before this block. The user's field always comes first with the
                ' user's direction, followed by two fixed tie-breaks. For example DD_RS gives
                ' DD_RS in the chosen direction, then DD_MONTANT descending, then DEST_CODE
                ' ascending.
                ReDim TableOrdreDetail(2)
                ReDim SensTri(2)
                Select Case strChampTri
                    ' Sorting by amount breaks ties on DD_EXECUTION descending, then debtor code
                    ' ascending.
                    Case "DD_MONTANT"
                        TableOrdre = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                        TableOrdreDetail(0) = strChampTri
                        TableOrdreDetail(1) = "DD_EXECUTION"
                        TableOrdreDetail(2) = "DEST_CODE"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Sorting by reference or bank name breaks ties by debtor code ascending, then
                    ' largest amount first.
                    Case "DD_REF_ID", "DD_BQE_NOM"
                        TableOrdre = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                        TableOrdreDetail(0) = strChampTri
                        TableOrdreDetail(1) = "DEST_CODE"
                        TableOrdreDetail(2) = "DD_MONTANT"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' Sorting by debtor code or name breaks ties on the largest amount, then
                    ' debtor code ascending.
                    Case "DEST_CODE", "DD_RS"
                        TableOrdre = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        TableOrdreDetail(0) = strChampTri
                        TableOrdreDetail(1) = "DD_MONTANT"
                        TableOrdreDetail(2) = "DEST_CODE"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Any other field, an empty one included, falls back to DD_EXECUTION.
                    ' strChampTri itself is overwritten, so the report and any later reader of
                    ' that variable see the substituted field.
                    Case Else
                        'Tri par défaut
                        strChampTri = "DD_EXECUTION"
                        TableOrdre = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        TableOrdreDetail(0) = strChampTri
                        TableOrdreDetail(1) = "DD_MONTANT"
                        TableOrdreDetail(2) = "DEST_CODE"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                'Instanciation de la document à afficher
                Rapport = New XR_SDD_PrelevementsStockListe(objTableDonneesLocale, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent,
                                                                         TableauDonnees(0), strChampTri, strSensTri, TableOrdreDetail, SensTri)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else

            ' A special state selects another printout; a value matching none of the cases leaves
            ' Rapport unchanged.
            Select Case strEtatSpecial
                Case "PrepRemise"

                    ' Remittance preparation prints exactly the rows currently in the grid, so no
                    ' query runs, and an empty string stands for the search criterion passed to
                    ' the list report.
                    objTableDonneesLocale = DataGrid1.DataGridRecupererTable()

                    If Not objTableDonneesLocale.Columns.Contains("DD_IBAN2") Then
                        objTableDonneesLocale.Columns.Add(New DataColumn("DD_IBAN2"))
                    End If

                    ' Same IBAN formatting as in the pending list, so the preparation printout
                    ' shows the same DD_IBAN2 column.
                    For Each drwLigne In objTableDonneesLocale.Rows
                        If Not drwLigne.Item("DD_IBAN") Is DBNull.Value AndAlso Not drwLigne.Item("DD_BQE_CODEPAYS") Is DBNull.Value AndAlso drwLigne.Item("DD_IBAN").ToString <> "" Then
                            drwLigne.Item("DD_IBAN2") = General.GeneralFormaterIbanBban(drwLigne.Item("DD_IBAN"), "1", drwLigne.Item("DD_BQE_CODEPAYS"))
                        End If
                    Next

                    '---> Récupération des paramètres de tri 
                    RecupererTriFrame2()

                    ' Same sort mapping as the pending list, except that the default on
                    ' DD_EXECUTION breaks ties on DEST_CODE ascending, then DD_MONTANT descending,
                    ' instead of amount first.
                    ReDim TableOrdreDetail(2)
                    ReDim SensTri(2)
                    Select Case strChampTri
                        Case "DD_MONTANT"
                            TableOrdre = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                            TableOrdreDetail(0) = strChampTri
                            TableOrdreDetail(1) = "DD_EXECUTION"
                            TableOrdreDetail(2) = "DEST_CODE"
                            SensTri(0) = SensTriDevExpress
                            SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case "DD_REF_ID", "DD_BQE_NOM"
                            TableOrdre = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                            TableOrdreDetail(0) = strChampTri
                            TableOrdreDetail(1) = "DEST_CODE"
                            TableOrdreDetail(2) = "DD_MONTANT"
                            SensTri(0) = SensTriDevExpress
                            SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        Case "DEST_CODE", "DD_RS"
                            TableOrdre = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                            TableOrdreDetail(0) = strChampTri
                            TableOrdreDetail(1) = "DD_MONTANT"
                            TableOrdreDetail(2) = "DEST_CODE"
                            SensTri(0) = SensTriDevExpress
                            SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case Else
                            'Tri par défaut
                            strChampTri = "DD_EXECUTION"
                            TableOrdre = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                            TableOrdreDetail(0) = strChampTri
                            TableOrdreDetail(1) = "DEST_CODE"
                            TableOrdreDetail(2) = "DD_MONTANT"
                            SensTri(0) = SensTriDevExpress
                            SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            SensTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    End Select

                    'Instanciation de la document à afficher
                    Rapport = New XR_SDD_PrelevementsStockListe(objTableDonneesLocale, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent,
                                                                             "", strChampTri, strSensTri, TableOrdreDetail, SensTri)

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

                ' Debits reaching their execution date are printed by a separate procedure;
                ' nothing else is done here for this state.
                Case "SDDAExecution"
                    '---> BUG-2077 : Alerte DD subissent une remise auto
                    CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()

                ' Automatic remittance at due date is likewise handled entirely by its own
                ' procedure.
                Case "SDDAutoEcheance"
                    '---> BUG-2077 : Alerte DD subissent une remise auto
                    CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()

                ' Both remittance states print the slip for the remittance whose REDD_NUM is read
                ' from the first row of objTableDonnees, so that module-level table must already
                ' hold at least one row of the remittance.
                Case "RemiseSDD", "RemiseSDD_B2B"
                    Dim lngCodeRemise As Integer
                    Dim lngCodeDossier As Integer
                    Dim objDomiciliation As DataTable
                    Dim swNumEmetteur As String
                    Dim StrSocieteNom, StrSiret, StrIban As String
                    Dim strAgence, StrMediaEmission, strUltimateCreditor, strUltimateCreditorAdress1, StrUltimateCreditorAdress2 As String
                    Dim strContact, strTelContact, strFaxContact, StrEmetteur, StrDevise, strBanque, strIdRemise As String
                    Dim StrTriDetail1, StrTriDetail2 As String
                    Dim objTableDonnees2 As DataTable
                    Dim strReq As String

                    'Récupération du code de la remise en prélèvement
                    lngCodeRemise = objTableDonnees.Rows(0).Item("REDD_NUM")

                    'Récupération du code du dossier pour cette remise
                    strReq = "SELECT REMISE_DD.DOS_CODE, ULTCDT_RS, ULTCDT_AD1, ULTCDT_AD2 " &
                             " FROM REMISE_DD " &
                             " WHERE REMISE_DD.REDD_NUM = " & lngCodeRemise & ";"


                    ' The remittance row gives the domiciliation folder DOS_CODE and the ultimate
                    ' creditor name and two address lines printed on the slip; a failed query or
                    ' no row for that number leaves Rapport as Nothing.
                    objDomiciliation = BaseDeDonnees.RecupererDonneesBase(strReq, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)

                    If objDomiciliation Is Nothing Then
                        Rapport = Nothing
                        Exit Sub
                    End If
                    If objDomiciliation.Rows.Count = 0 Then
                        Rapport = Nothing
                        Exit Sub
                    End If

                    ' DOS_CODE must be present on the remittance, since CInt cannot convert
                    ' DBNull.
                    lngCodeDossier = CInt(objDomiciliation.Rows(0).Item("DOS_CODE"))

                    'Récupération des informations de la société (NET 9510) _
                    'Ici on demande une précision supplémentaire par rapport à l'impression de SEDD version PC 
                    strReq = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " &
                             " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & 1 & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " &
                             " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " &
                             " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " &
                             " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                             " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & lngCodeDossier.ToString &
                             " AND SOCIETE.SOC_NOM = '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AND NO_EMETTEUR.APPL_CODE = 'B2B' ;"

                    objTableDonnees2 = New DataTable
                    ' Company data comes from the Société module database: the folder's bank
                    ' details, the sender number registered for the B2B application and the
                    ' company contact. It is restricted to the selected company name, whose single
                    ' quotes are doubled for the SQL literal. DOS_AGENCE falls back to
                    ' DOS_INTITULE when null or empty, and DOS_TYPE2 defaults to 1.
                    objTableDonnees2 = BaseDeDonnees.RecupererDonneesBase(strReq, AccesModules.ListeModule.ModuleSociete.BDD)

                    ' Without a matching company, folder and B2B sender number the slip cannot be
                    ' filled, so no report is built.
                    If objTableDonnees2 Is Nothing OrElse (Not objTableDonnees2 Is Nothing AndAlso objTableDonnees2.Rows.Count = 0) Then
                        Rapport = Nothing
                        Exit Sub
                    End If

                    ' gstrTriBordereaux is read as four characters. Positions 0 and 2 pick the
                    ' first and second sort fields: 1 gives DD_RS, 2 gives DD_EXECUTION and
                    ' anything else DD_MONTANT. Positions 1 and 3 give their directions: 0 is
                    ' ascending, anything else descending. For example 1021 sorts by DD_RS
                    ' ascending, then DD_EXECUTION descending. The string needs at least four
                    ' characters or Substring throws.
                    StrTriDetail1 = "DD_MONTANT"
                    If gstrTriBordereaux.Substring(0, 1) = "1" Then
                        StrTriDetail1 = "DD_RS"

                    ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                        StrTriDetail1 = "DD_EXECUTION"
                    End If

                    StrTriDetail2 = "DD_MONTANT"
                    If gstrTriBordereaux.Substring(2, 1) = "1" Then
                        StrTriDetail2 = "DD_RS"

                    ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                        StrTriDetail2 = "DD_EXECUTION"
                    End If

                    TableOrdreDetail = {StrTriDetail1, StrTriDetail2}

                    ' The slip receives two parallel arrays, field names and directions, indexed
                    ' the same way.
                    Dim triDetailStr(1) As String
                    Dim triDetailSens(1) As XRColumnSortOrder

                    triDetailStr(0) = StrTriDetail1
                    triDetailStr(1) = StrTriDetail2

                    triDetailSens(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)
                    triDetailSens(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)

                    ' Each database value becomes an empty string when DBNull, so the slip's text
                    ' fields receive no null.
                    With objTableDonnees2.Rows(0)

                        StrSocieteNom = IIf(.Item("SOC_NOM") Is DBNull.Value, "", .Item("SOC_NOM"))
                        StrDevise = IIf(.Item("DOS_DEVISE") Is DBNull.Value, "", .Item("DOS_DEVISE"))
                        StrSiret = IIf(.Item("SOC_SIRET") Is DBNull.Value, "", .Item("SOC_SIRET"))
                        strAgence = IIf(.Item("DOS_AGENCE") Is DBNull.Value, "", .Item("DOS_AGENCE"))
                        ' The folder IBAN is formatted with its own type and country code, unlike
                        ' the debit rows, which are always formatted with type 1.
                        StrIban = IIf(.Item("DOS_IBAN") Is DBNull.Value, "", General.GeneralFormaterIbanBban(.Item("DOS_IBAN"), .Item("DOS_TYPE2"), .Item("DOS_CODEPAYS")))
                        ' StrEmetteur takes the folder's DOS_NUMFAX value while swNumEmetteur
                        ' carries the B2B sender number from NO_EMETTEUR; both go to the slip in
                        ' that order.
                        StrEmetteur = IIf(.Item("DOS_NUMFAX") Is DBNull.Value, "", .Item("DOS_NUMFAX"))
                        swNumEmetteur = IIf(.Item("DOS_EMETTEUR") Is DBNull.Value, "", .Item("DOS_EMETTEUR"))
                        strContact = IIf(.Item("CONTACT") Is DBNull.Value, "", .Item("CONTACT"))
                        strTelContact = IIf(.Item("CTC_TEL") Is DBNull.Value, "", .Item("CTC_TEL"))
                        strFaxContact = IIf(.Item("CTC_FAX") Is DBNull.Value, "", .Item("CTC_FAX"))

                        strBanque = IIf(.Item("DOS_BANQUE") Is DBNull.Value, "", .Item("DOS_BANQUE"))
                        ' The remittance reference comes from the same first row of
                        ' objTableDonnees that supplied REDD_NUM.
                        strIdRemise = IIf(objTableDonnees.Rows(0).Item("REDD_REF_ID") Is DBNull.Value, "", objTableDonnees.Rows(0).Item("REDD_REF_ID"))

                        ' The emission media setting is a global number converted to text for the
                        ' slip.
                        StrMediaEmission = gintMediaUtilise

                        ' The ultimate creditor fields come from the REMISE_DD row read earlier,
                        ' not from the company query.
                        strUltimateCreditor = IIf(objDomiciliation.Rows(0).Item("ULTCDT_RS") Is DBNull.Value, "", objDomiciliation.Rows(0).Item("ULTCDT_RS"))
                        strUltimateCreditorAdress1 = IIf(objDomiciliation.Rows(0).Item("ULTCDT_AD1") Is DBNull.Value, "", objDomiciliation.Rows(0).Item("ULTCDT_AD1"))
                        StrUltimateCreditorAdress2 = IIf(objDomiciliation.Rows(0).Item("ULTCDT_AD2") Is DBNull.Value, "", objDomiciliation.Rows(0).Item("ULTCDT_AD2"))

                        '--- Creation du report
                        Rapport = New XR_SDD_RemisePrelevements(objTableDonnees, StrSocieteNom,
                                                                   StrDevise, StrSiret, strAgence, StrIban, StrEmetteur, swNumEmetteur,
                                                                   strContact, strTelContact, strFaxContact, strBanque, strIdRemise, StrMediaEmission,
                                                                   strUltimateCreditor, strUltimateCreditorAdress1, StrUltimateCreditorAdress2,
                                                                   triDetailStr, triDetailSens)
                        ' The slip is built from objTableDonnees, the rows of the remittance, with
                        ' the header values gathered above and the two-level detail sort.
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

                    End With

            End Select

        End If

    End Sub

#End Region


End Module
