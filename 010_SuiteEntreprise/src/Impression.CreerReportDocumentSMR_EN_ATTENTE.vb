' Builds the DevExpress report for SMR payment requests (DEMANDE_REGLEMENT rows) and stores it in
' the module-level Rapport, which is left Nothing when there is nothing to print. With no
' strEtatSpecial set, it builds one of two reports: a detail report for the single element chosen
' by blnElementSelectionne and gintIdElementSelectionne, or a sorted list taken from the search
' panel or from a default query. Otherwise strEtatSpecial picks a special case: a list from the
' grid's current table, a hand-off to two other report builders, or a remise cover letter built
' from objTableDonnees. Both list paths call RecupererTriFrame2 before they read strChampTri,
' strSensTri and SensTriDevExpress to set up a three-key sort. Every path that creates a report
' sets the same preview export options.
Imports System.Data.SqlClient
Imports TurboDLL
Imports System.Convert
Imports Microsoft.Win32
Imports DevExpress.XtraReports.Parameters
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.BaseDeDonnees.ListeBDD
Imports System.Drawing.Printing
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Partial Module Impression
#Region "Déclaration des variables"

#End Region

#Region "Etats SMR"

#Region "SMR - DRE en attente"

    ''' <summary>
    ''' Gives its result only through Rapport. Each early Return leaves Rapport as Nothing, so
    ''' callers must check it for Nothing before they preview or print.
    ''' </summary>
    Private Sub CreerReportDocumentSMR_EN_ATTENTE()

        Dim strNomBase As String = "SE_SMR.accdb"

        Dim tblTEMP As DataTable

        Dim ChaineSQL As String

        Dim ViewDev As DataView
        Dim tblDev As DataTable
        Dim ChaineSQLDev As String
        Dim rowDev() As DataRow

        'Suivant le type de requete (sur selection ou sur critère de recherche)
        If strEtatSpecial = Nothing Then
            ' Single-element path: shows one payment request in the detail layout.
            If blnElementSelectionne = True Then
                'rechercher l'élément sélectionné et les éléments correspondants (Référence.)

                ' Cette variable contiendra l'ordre SQL
                ChaineSQL = "SELECT DEMANDE_REGLEMENT.* " & _
                            "FROM DEMANDE_REGLEMENT " & _
                            "WHERE DEMANDE_REGLEMENT.DRE_NUM = " & General.gintIdElementSelectionne & ";"
                ' Call de la fonction de lecture dans la bdd
                tblTEMP = New DataTable
                tblTEMP = Nothing

                ' The numeric id is joined straight into the WHERE clause, so the query returns at
                ' most the rows with that DRE_NUM, and only row 0 is used below.
                tblTEMP = TurboDLL.BaseDeDonnees.RecupererDonneesBase(ChaineSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)

                'si la requete retourne aucun enregistrement alors on vide le rapport
                If (tblTEMP Is Nothing) OrElse (tblTEMP Is Nothing = False AndAlso tblTEMP.Rows.Count = 0) Then
                    ' A missing table and an empty table are handled the same way: no report is
                    ' built.
                    Rapport = Nothing
                    Return
                End If

                ' These two columns are added so the detail report always has fields to bind to.
                ' They stay DBNull when no country name is found below.
                If Not tblTEMP.Columns.Contains("DRE_PAYS_DEST") Then
                    tblTEMP.Columns.Add(New DataColumn("DRE_PAYS_DEST"))
                End If
                If Not tblTEMP.Columns.Contains("DRE_PAYS_BANQUE") Then
                    tblTEMP.Columns.Add(New DataColumn("DRE_PAYS_BANQUE"))
                End If

                tblDev = New DataTable
                ChaineSQLDev = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS " &
                               "ORDER BY DEV_ISO_PAYS;"
                ' The country table comes from the PAYSDEVISE base, not from the SEPAmail base
                ' used for the payment request.
                tblDev = TurboDLL.BaseDeDonnees.RecupererDonneesBase(ChaineSQLDev, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

                ViewDev = New DataView(tblDev)
                ViewDev.Sort = "DEV_ISO_PAYS"

                'Recherche du pays de la devise de l'opération (Le devise de l'opération est stockée dans la base des Pays)

                If ViewDev.Table.Rows.Count > 0 Then
                    rowDev = Nothing
                    ' Looks up the destination country code of row 0. For example,
                    ' DRE_DEST_CODEPAYS "FR" gives the filter DEV_ISO_PAYS = 'FR', and the first
                    ' match's DEV_INTITULE_PAYS becomes DRE_PAYS_DEST.
                    rowDev = tblDev.Select("DEV_ISO_PAYS = '" & tblTEMP.Rows(0).Item("DRE_DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If rowDev.Length <> 0 Then
                        'Lire la ligne du table de la viewDev sélectionnée : 
                        tblTEMP.Rows(0).Item("DRE_PAYS_DEST") = rowDev(0).Item("DEV_INTITULE_PAYS")
                    End If
                    rowDev = Nothing
                    ' Same lookup for the bank's country code, which fills DRE_PAYS_BANQUE on its
                    ' own.
                    rowDev = tblDev.Select("DEV_ISO_PAYS = '" & tblTEMP.Rows(0).Item("DRE_BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If rowDev.Length <> 0 Then
                        'Lire la ligne du table de la viewDev sélectionnée : 
                        tblTEMP.Rows(0).Item("DRE_PAYS_BANQUE") = rowDev(0).Item("DEV_INTITULE_PAYS")
                    End If
                End If

                ' The detail report receives the enriched table, the selected company name and the
                ' equivalent-amount display flag.
                Rapport = New XR_SMR_DREStockDetail(tblTEMP, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent)

                ' Turns off the export options prompt in print preview, and saving goes through a
                ' file dialog. Every branch that builds a report repeats this.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                ' Starts with a one-element array so that strCriteresRecherche(0) can still be
                ' read at report creation when no search panel is present.
                Dim strCriteresRecherche() As Object = {""}
                Dim tbl As DataTable = Nothing
                If Recherche.RecherchePanelRecherchePresent() Then
                    ' When the search panel is shown, both the rows and the criteria text come
                    ' from it, so the list matches what the user searched for.
                    tbl = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL(), ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    strCriteresRecherche = Recherche.RechercheRecupererElementRecherche()
                Else
                    ' Default list: all requests of the selected company with no REDRE_NUM. The
                    ' left join matches the ultimate debtor on both ID_DEST and name, and the
                    ' aliases give the report fixed column names whether or not a debtor row
                    ' matched.
                    ChaineSQL = " SELECT DEMANDE_REGLEMENT.*, " & _
                    " ULTIMATE_DEBTOR.*, " & _
                    " DEMANDE_REGLEMENT.ID_DEST AS ID_DEST, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS, " & _
                    " DEMANDE_REGLEMENT.ULTDBT_RS AS ULTDBT_RS, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS " & _
                    " FROM DEMANDE_REGLEMENT LEFT JOIN ULTIMATE_DEBTOR ON " & _
                    " (ULTIMATE_DEBTOR.ID_DEST = DEMANDE_REGLEMENT.ID_DEST AND DEMANDE_REGLEMENT.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS) " & _
                    " WHERE DEMANDE_REGLEMENT.SOC_CODE = " & General.gintSocieteSelectionne & " AND DEMANDE_REGLEMENT.REDRE_NUM IS NULL; "

                    tbl = TurboDLL.BaseDeDonnees.RecupererDonneesBase(ChaineSQL, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                End If

                'ajout de la colonne DRE_IBAN2 utilisée pour l'item de tableau IBAN tronque sur les états
                If Not tbl.Columns.Contains("DRE_IBAN2") Then
                    ' DRE_IBAN2 holds the formatted IBAN shown in the report's IBAN cell. It is
                    ' added when the query did not return it.
                    tbl.Columns.Add(New DataColumn("DRE_IBAN2"))
                End If
                ' A row is formatted only when DRE_IBAN and DRE_BQE_CODEPAYS are both non-null and
                ' the IBAN text is not empty. Any other row keeps DRE_IBAN2 as DBNull.
                For Each item As DataRow In tbl.Rows
                    If Not item("DRE_IBAN") Is DBNull.Value Then
                        If Not item("DRE_BQE_CODEPAYS") Is DBNull.Value Then
                            If item("DRE_IBAN").ToString <> "" Then
                                item("DRE_IBAN2") = GeneralFormaterIbanBban(item("DRE_IBAN"), "1", item("DRE_BQE_CODEPAYS"))
                            End If
                        End If
                    End If
                Next

                ' Called before strChampTri is read, so the sort setup below uses the current sort
                ' choice.
                RecupererTriFrame2()

                'selon le mode de tri 
                Dim strChampsTri(2) As String
                ' Index i of strChampsTri and index i of SortOrder describe the same sort key.
                ' Only key 0 follows the user's direction; keys 1 and 2 are fixed tie-breakers.
                Dim SortOrder(2) As XRColumnSortOrder
                Select Case strChampTri
                    ' Example: sorting on amount gives DRE_MONTANT in the user's direction, then
                    ' DRE_EXECUTION descending, then DEST_CODE ascending.
                    Case "DRE_MONTANT"
                        '     rajoute tri sur DRE_EXECUT pour cas ou on a choisi de trier sur DRE_MONTANT
                        strChampsTri = {strChampTri, "DRE_EXECUTION", "DEST_CODE"}
                        SortOrder(0) = SensTriDevExpress
                        SortOrder(1) = XRColumnSortOrder.Descending
                        SortOrder(2) = XRColumnSortOrder.Ascending
                    Case "DRE_REF_ID", "DRE_BQE_NOM", "DRE_RI"
                        '     rajoute tri sur DEST CODE pour cas ou on a choisi de trier sur REF_ID
                        strChampsTri = {strChampTri, "DEST_CODE", "DRE_MONTANT"}
                        SortOrder(0) = SensTriDevExpress
                        SortOrder(1) = XRColumnSortOrder.Ascending
                        SortOrder(2) = XRColumnSortOrder.Descending

                    Case "DEST_CODE", "DRE_RS"
                        '     rajoute tri sur montant pour cas ou on a choisi de trier sur client ou code client
                        strChampsTri = {strChampTri, "DRE_MONTANT", "DEST_CODE"}
                        SortOrder(0) = SensTriDevExpress
                        SortOrder(1) = XRColumnSortOrder.Descending
                        SortOrder(2) = XRColumnSortOrder.Ascending

                    ' Any other value, including none, is replaced with DRE_EXECUTION. strChampTri
                    ' is overwritten here, so the report receives the field that is actually used.
                    Case Else
                        '      tri par date d'execution
                        strChampTri = "DRE_EXECUTION"
                        strChampsTri = {strChampTri, "DRE_MONTANT", "DEST_CODE"} 'tri sur montant ou client si execution identique
                        SortOrder(0) = SensTriDevExpress
                        SortOrder(1) = XRColumnSortOrder.Descending
                        SortOrder(2) = XRColumnSortOrder.Ascending
                End Select

                ' Only the first criteria element is passed, and the report receives both the
                ' selected field and direction and the full key arrays.
                Rapport = New XR_SMR_DREStockListe(tbl, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, strCriteresRecherche(0), strChampTri, strSensTri, strChampsTri, SortOrder)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            End If
        Else
            'traitement sur requete spécifique
            Select Case strEtatSpecial
                Case "PrepRemise"
                    ' PrepRemise takes its rows from the grid's current table instead of querying
                    ' again, so the report shows the same rows as the screen.
                    Dim dt = DataGrid1.DataGridRecupererTable()
                    'ajout de la colonne DRE_IBAN2 utilisée pour l'item de tableau IBAN tronque sur les états
                    If Not dt.Columns.Contains("DRE_IBAN2") Then
                        dt.Columns.Add(New DataColumn("DRE_IBAN2"))
                    End If
                    ' Same IBAN formatting rule as in the search list: formatted only when the
                    ' IBAN and bank country are both present.
                    For Each item As DataRow In dt.Rows
                        If Not item("DRE_IBAN") Is DBNull.Value Then
                            If Not item("DRE_BQE_CODEPAYS") Is DBNull.Value Then
                                If item("DRE_IBAN").ToString <> "" Then
                                    item("DRE_IBAN2") = GeneralFormaterIbanBban(item("DRE_IBAN"), "1", item("DRE_BQE_CODEPAYS"))
                                End If
                            End If
                        End If
                    Next


                    'Controle pour savoir le tri
                    RecupererTriFrame2()

                    'selon le mode de tri 
                    Dim strChampsTri(2) As String
                    Dim SortOrder(2) As XRColumnSortOrder
                    ' Same mapping as in the search list, except for the default case below.
                    Select Case strChampTri
                        Case "DRE_MONTANT"
                            '     rajoute tri sur DRE_EXECUT pour cas ou on a choisi de trier sur DRE_MONTANT
                            strChampsTri = {strChampTri, "DRE_EXECUTION", "DEST_CODE"}
                            SortOrder(0) = SensTriDevExpress
                            SortOrder(1) = XRColumnSortOrder.Descending
                            SortOrder(2) = XRColumnSortOrder.Ascending
                        Case "DRE_REF_ID", "DRE_BQE_NOM", "DRE_RI"
                            '     rajoute tri sur DEST CODE pour cas ou on a choisi de trier sur REF_ID
                            strChampsTri = {strChampTri, "DEST_CODE", "DRE_MONTANT"}
                            SortOrder(0) = SensTriDevExpress
                            SortOrder(1) = XRColumnSortOrder.Ascending
                            SortOrder(2) = XRColumnSortOrder.Descending

                        Case "DEST_CODE", "DRE_RS"
                            '     rajoute tri sur montant pour cas ou on a choisi de trier sur client ou code client
                            strChampsTri = {strChampTri, "DRE_MONTANT", "DEST_CODE"}
                            SortOrder(0) = SensTriDevExpress
                            SortOrder(1) = XRColumnSortOrder.Descending
                            SortOrder(2) = XRColumnSortOrder.Ascending

                        ' Here the default tie-breakers are DEST_CODE ascending, then DRE_MONTANT
                        ' descending, which is the reverse of the search list's default.
                        Case Else
                            '      tri par date d'execution
                            strChampTri = "DRE_EXECUTION"
                            strChampsTri = {strChampTri, "DEST_CODE", "DRE_MONTANT"}
                            SortOrder(0) = SensTriDevExpress
                            SortOrder(1) = XRColumnSortOrder.Ascending
                            SortOrder(2) = XRColumnSortOrder.Descending
                    End Select

                    ' No search criteria text applies to grid data, so an empty string is passed.
                    Rapport = New XR_SMR_DREStockListe(dt, TurboDLL.General.gstrSocieteSelectionne, gblnAfficherEquivalent, "", strChampTri, strSensTri, strChampsTri, SortOrder)

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

                Case "SMRAExecution"
                    ' The whole build is handed to the named routine; this routine does nothing
                    ' else for this state.
                    CreerReportDocumentSMR_ARRIVANT_A_EXECUTION()

                Case "SMRAutoEcheance"
                    CreerReportDocumentSMR_AUTO_ARRIVANT_A_EXECUTION()

                Case "RemiseDRE"
                    'Si ce champ n'existe pas dans le dataTable, on recherche a nouveau toutes les lignes affectées a une remise 
                    If Not objTableDonnees.Columns.Contains("REDRE_NUM") Then
                        'recherche redre a exporter
                        strEtatSpecial = Nothing
                        gintIdElementSelectionne = CType(objTableDonnees.Rows(0)("REDRE_NUM"), Integer)

                        CreerReportDocumentSMR_HISTORIQUE()
                        Return
                    End If
                    ' Only row 0's REDRE_NUM picks the remise whose header data is loaded.
                    Dim IDRemise As Integer = CType(objTableDonnees.Rows(0)("REDRE_NUM"), Integer)

                    VisuDataRow_DEBUG(objTableDonnees, False)
                    Dim strChaineSQLRemise As String
                    ' Loads the remise header: the domiciliation code, the ultimate debtor fields
                    ' and the category purpose.
                    strChaineSQLRemise = "SELECT REMISE_DRE.DOS_CODE, ULTDEB_RS, ULTDEB_AD1, ULTDEB_AD2, CATEGORY_PURPOSE FROM REMISE_DRE " _
                                            & " WHERE REMISE_DRE.REDRE_NUM = " & IDRemise & ";"
                    Dim tblRemise As DataTable
                    tblRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strChaineSQLRemise, ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
                    If tblRemise Is Nothing Then
                        Rapport = Nothing
                        Return
                    End If
                    ' A remise id with no header row produces no report, the same as a failed
                    ' query.
                    If tblRemise.Rows.Count = 0 Then
                        Rapport = Nothing
                        Return
                    End If
                    ' The domiciliation code is the key used to fetch the issuing company's bank
                    ' details from the company base.
                    Dim intCodeDomiciliation As Integer = tblRemise.Rows(0)("DOS_CODE") ' Domiciliation 

                    Dim strChaineSQL As String
                    ' The left join keeps the company when it has no contact, and the inner joins
                    ' require both a domiciliation and an SMR issuer number. DOS_TYPE2 falls back
                    ' to '1' when DOS_TYPE is null, and DOS_AGENCE falls back to DOS_INTITULE when
                    ' the agency is null or empty.
                    strChaineSQL = "SELECT DISTINCTROW SOCIETE.SOC_NOM, " & _
                                   "SOCIETE.SOC_SIRET, " & _
                                   "DOMICILIATION_SOCIETE.DOS_IBAN, " & _
                                   "DOMICILIATION_SOCIETE.DOS_QXBAN, " & _
                                    "DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                                    " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & 1 & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, " & _
                                    "DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                                    " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, " & _
                                    "DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
                                    "DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
                                    "NO_EMETTEUR.DOS_EMETTEUR, " & _
                                    " CONTACT.CTC_NOM AS CONTACT, " & _
                                    "CONTACT.CTC_TEL, " & _
                                    "CONTACT.CTC_FAX " & _
                                    " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                    " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intCodeDomiciliation.ToString & " AND NO_EMETTEUR.APPL_CODE = 'SMR' ;"

                    Dim tblDomiciliation As DataTable = New DataTable
                    ' This query runs against the company module's base, not the SEPAmail one.
                    tblDomiciliation = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strChaineSQL, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                    If (tblDomiciliation Is Nothing) OrElse (tblDomiciliation Is Nothing = False AndAlso tblDomiciliation.Rows.Count = 0) Then
                        Rapport = Nothing
                        Return
                    End If

                    ' gstrTriBordereaux is read by character position and must have at least four
                    ' characters, or Substring throws. Position 0 or 2 gives a field ("1" is
                    ' DRE_RS, "2" is DRE_EXECUTION, anything else is DRE_MONTANT), and position 1
                    ' or 3 gives its direction ("0" is ascending, anything else is descending).
                    Dim strperformerTri1 As String = "DRE_MONTANT"
                    Dim strperformerTri2 As String = "DRE_MONTANT"

                    If General.gstrTriBordereaux.Substring(0, 1) = "1" Then
                        strperformerTri1 = "DRE_RS"
                    ElseIf General.gstrTriBordereaux.Substring(0, 1) = "2" Then
                        strperformerTri1 = "DRE_EXECUTION"
                    End If

                    If General.gstrTriBordereaux.Substring(2, 1) = "1" Then
                        strperformerTri2 = "DRE_RS"
                    ElseIf General.gstrTriBordereaux.Substring(2, 1) = "2" Then
                        strperformerTri2 = "DRE_EXECUTION"
                    End If

                    Dim strChampsTri() As String = {strperformerTri1, strperformerTri2}
                    Dim strChampsTriBordereaux(2) As String
                    Dim SortOrder(2) As XRColumnSortOrder

                    ' The execution date is always the first key and always ascending; the setting
                    ' only controls keys 1 and 2. Example: "1021" gives DRE_EXECUTION ascending,
                    ' DRE_RS ascending, then DRE_EXECUTION descending.
                    strChampsTriBordereaux(0) = "DRE_EXECUTION"
                    strChampsTriBordereaux(1) = strperformerTri1
                    strChampsTriBordereaux(2) = strperformerTri2

                    SortOrder(0) = XRColumnSortOrder.Ascending
                    SortOrder(1) = IIf(General.gstrTriBordereaux.Substring(1, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)
                    SortOrder(2) = IIf(General.gstrTriBordereaux.Substring(3, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)


                    Dim CoordNO As DataRow = tblDomiciliation.Rows(0)

                    Dim ObjNomSocieteFISCALITEtarge As String = String.Empty
                    Dim CacheLesInfoPays As Boolean = False

                    ' The category purpose is read only when IsEmpty reports a value; otherwise
                    ' the empty default stays.
                    If Not TurboDLL.General.IsEmpty(tblRemise.Rows(0)("CATEGORY_PURPOSE"), True) Then
                        ObjNomSocieteFISCALITEtarge = tblRemise.Rows(0)("CATEGORY_PURPOSE")
                    End If
                    ' For "SALA" remises, CacheLesInfoPays becomes True when the current profile
                    ' is not allowed to view salary transfers. The flag is passed to the report as
                    ' its last argument.
                    If isProfilAutoriseVisuVirementsSalaire() = False AndAlso ObjNomSocieteFISCALITEtarge = "SALA" Then
                        CacheLesInfoPays = True
                    End If

                    ' Each nullable column is turned into an empty string. IIf evaluates both of
                    ' its branches, so the IBAN and QXBAN values use If, which short-circuits and
                    ' so never calls the formatters with DBNull. The remise reference comes from
                    ' row 0 of objTableDonnees.
                    Rapport = New XR_SMR_MissiveDRE(IIf(tblRemise.Rows(0)("CATEGORY_PURPOSE") Is DBNull.Value, "", tblRemise.Rows(0)("CATEGORY_PURPOSE")), objTableDonnees, IIf(CoordNO("SOC_NOM") Is DBNull.Value, "", CoordNO("SOC_NOM")), IIf(CoordNO("DOS_DEVISE") Is DBNull.Value, "", CoordNO("DOS_DEVISE")), IIf(CoordNO("SOC_SIRET") Is DBNull.Value, "", CoordNO("SOC_SIRET")), IIf(CoordNO("DOS_AGENCE") Is DBNull.Value, "", CoordNO("DOS_AGENCE")), If(CoordNO("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(CoordNO("DOS_IBAN"), CoordNO("DOS_TYPE2"), CoordNO("DOS_CODEPAYS"))), If(CoordNO("DOS_QXBAN") Is DBNull.Value, "", TurboDLL.General.GeneralFormaterQXBAN(CoordNO("DOS_QXBAN"), "")), IIf(CoordNO("DOS_NUMFAX") Is DBNull.Value, "", CoordNO("DOS_NUMFAX")), IIf(CoordNO("DOS_EMETTEUR") Is DBNull.Value, "", CoordNO("DOS_EMETTEUR")), IIf(CoordNO("CONTACT") Is DBNull.Value, "", CoordNO("CONTACT")), IIf(CoordNO("CTC_TEL") Is DBNull.Value, "", CoordNO("CTC_TEL")), IIf(CoordNO("CTC_FAX") Is DBNull.Value, "", CoordNO("CTC_FAX")), IIf(CoordNO("DOS_BANQUE") Is DBNull.Value, "", CoordNO("DOS_BANQUE")), IIf(objTableDonnees.Rows(0)("REDRE_REF_ID") Is DBNull.Value, "", objTableDonnees.Rows(0)("REDRE_REF_ID")), CType(gintMediaUtilise, String), IIf(tblRemise.Rows(0)("ULTDEB_RS") Is DBNull.Value, "", tblRemise.Rows(0)("ULTDEB_RS")), IIf(tblRemise.Rows(0)("ULTDEB_AD1") Is DBNull.Value, "", tblRemise.Rows(0)("ULTDEB_AD1")), IIf(tblRemise.Rows(0)("ULTDEB_AD2") Is DBNull.Value, "", tblRemise.Rows(0)("ULTDEB_AD2")), strChampsTriBordereaux, SortOrder, CacheLesInfoPays)

                    ' Same preview export behaviour as the other reports.
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End Select
        End If

    End Sub

#End Region

#End Region

End Module
