' Builds the DevExpress report for SEPA direct debits and stores it in the module-level Rapport,
' which stays Nothing when the data it needs is missing. With no special state set, it prints
' either the detail of the one selected debit, or a list of debits drawn from the search panel's
' query or from all debits of the selected company that have no REDD_NUM yet. Special states print
' the rows shown in DataGrid1, pass the work to the two execution-date builders, or print a
' remittance slip from objTableDonnees with company and bank header data. Each list layout gets a
' field list and a matching sort-direction list of the same length, built just before the report.
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Printing

Partial Module Impression

#Region "Modules SEPA Debit Direct"

#Region "SDD Référentiel"
    '---------------------------------------------------------------------------------------
    ' Procedure : CreerReportDocumentSDD_EN_ATTENTE
    ' Date      : 01/04/2015
    ' Objet     : Création du bordereau de tous les prélèvements en attente
    '---------------------------------------------------------------------------------------
    '
    Private Sub CreerReportDocumentSDD_EN_ATTENTE()
        Dim strNomBase As String
        Dim objTable As DataTable
        Dim strRequete As String

        ' A Nothing strEtatSpecial selects ordinary printing, and blnElementSelectionne then picks
        ' between one debit's detail and the list. Any other value is dispatched by the Select
        ' Case further down.
        If IsNothing(strEtatSpecial) Then
            If blnElementSelectionne Then
                strNomBase = "SE_SEPA_DD.accdb"
                strRequete = "SELECT DEBIT_DIRECT.* FROM DEBIT_DIRECT "
                strRequete += "WHERE DEBIT_DIRECT.DD_NUM = " & General.gintIdElementSelectionne & ";"
                objTable = New DataTable
                objTable = Nothing
                ' The query filters on DD_NUM, so only row 0 of the result is used below.
                objTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD())
                ' If no debit is found, Rapport is set to Nothing and the method exits, so callers
                ' must expect Rapport to be Nothing.
                If objTable Is Nothing OrElse (Not objTable Is Nothing AndAlso objTable.Rows.Count = 0) Then
                    Rapport = Nothing
                    Exit Sub
                End If
                ' Both country-name columns are added only when the query did not return them.
                ' They stay DBNull when a country code has no match in PAYS, so the report can
                ' always bind to them.
                If Not objTable.Columns.Contains("DD_PAYS_DEST") Then
                    objTable.Columns.Add(New DataColumn("DD_PAYS_DEST"))
                End If
                If Not objTable.Columns.Contains("DD_PAYS_BANQUE") Then
                    objTable.Columns.Add(New DataColumn("DD_PAYS_BANQUE"))
                End If
                Dim Table As DataTable
                Dim strChaine As String
                Dim objDataView As DataView
                Table = New DataTable
                strChaine = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS ORDER BY DEV_ISO_PAYS;"
                ' The country list comes from a separate database (ListeBDD.PAYSDEVISE), not from
                ' the SEPA module database.
                Table = BaseDeDonnees.RecupererDonneesBase(strChaine, BaseDeDonnees.ListeBDD.PAYSDEVISE)
                objDataView = New DataView(Table)
                objDataView.Sort = "DEV_ISO_PAYS"
                ' The row count is read through the view's underlying table. When PAYS is empty,
                ' both country-name columns are left empty.
                If objDataView.Table.Rows.Count > 0 Then
                    Dim rowPays() As DataRow
                    rowPays = Nothing
                    ' Builds a filter from the ISO code stored on the debit. For example,
                    ' DD_DEST_CODEPAYS "FR" gives DEV_ISO_PAYS = 'FR', and the first match's
                    ' DEV_INTITULE_PAYS is copied into DD_PAYS_DEST. The bank country
                    ' (DD_BQE_CODEPAYS) is looked up the same way just after.
                    rowPays = Table.Select("DEV_ISO_PAYS = '" & objTable.Rows(0)("DD_DEST_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If rowPays.Length <> 0 Then
                        objTable.Rows(0)("DD_PAYS_DEST") = rowPays(0)("DEV_INTITULE_PAYS")
                    End If
                    rowPays = Nothing
                    rowPays = Table.Select("DEV_ISO_PAYS = '" & objTable.Rows(0)("DD_BQE_CODEPAYS").ToString & "'", "DEV_ISO_PAYS")
                    If rowPays.Length <> 0 Then
                        objTable.Rows(0)("DD_PAYS_BANQUE") = rowPays(0)("DEV_INTITULE_PAYS")
                    End If
                End If
                Rapport = New XR_Sdd_PrelevementsStockDetail(objTable, TurboDLL.General.gstrSocieteSelectionne, General.gblnAfficherEquivalent)
                ' No export-options dialog is shown, and saving from the preview goes through a
                ' file dialog. The same two settings are applied to every report this method
                ' builds.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else
                ' A one-element default, so DevIndexSelect(0) can be read further down even when
                ' no search panel supplies elements.
                Dim DevIndexSelect() As Object = {""}
                Dim TableSDD_EN_ATTENTE As DataTable = Nothing
                Dim drRequete As DataRow
                ' When the search panel is present, both the SQL and the element passed to the
                ' report come from the search. Otherwise a fixed query lists the selected
                ' company's debits whose REDD_NUM is null.
                If Recherche.RecherchePanelRecherchePresent Then
                    TableSDD_EN_ATTENTE = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
                    DevIndexSelect = Recherche.RechercheRecupererElementRecherche
                Else
                    Dim strRequeteTampon As String
                    ' The LEFT JOIN matches an ultimate debtor on both ID_DEST and ULTDBT_RS, so a
                    ' debit without one is still listed, with null *_OPERANT_BIS columns. ID_DEST
                    ' and ULTDBT_RS are aliased explicitly to pin those names to debit_direct's
                    ' values, since both tables carry columns with those names.
                    strRequeteTampon = " SELECT debit_direct.*, " & _
                                        " ULTIMATE_DEBTOR.*, " & _
                                        " debit_direct.ID_DEST AS ID_DEST, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_RS AS NOM_OPERANT_BIS, " & _
                                        " debit_direct.ULTDBT_RS AS ULTDBT_RS, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_AD1 AS ADRESSE1_OPERANT_BIS, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_AD2 AS ADRESSE2_OPERANT_BIS, " & _
                                        " ULTIMATE_DEBTOR.ULTDBT_IDENT AS IDENTIFIANT_OPERANT_BIS " & _
                                        " FROM debit_direct LEFT JOIN ULTIMATE_DEBTOR ON " & _
                                        " (ULTIMATE_DEBTOR.ID_DEST = debit_direct.ID_DEST AND debit_direct.ULTDBT_RS = ULTIMATE_DEBTOR.ULTDBT_RS) " & _
                                        " WHERE debit_direct.SOC_CODE = " & gintSocieteSelectionne & " AND debit_direct.REDD_NUM IS NULL; "

                    TableSDD_EN_ATTENTE = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteTampon, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
                End If
                ' DD_IBAN2 holds the formatted IBAN shown in the report. Rows whose IBAN is null
                ' or empty, or whose bank country is null, keep DBNull in this column.
                If Not TableSDD_EN_ATTENTE.Columns.Contains("DD_IBAN2") Then TableSDD_EN_ATTENTE.Columns.Add(New DataColumn("DD_IBAN2"))
                For Each drRequete In TableSDD_EN_ATTENTE.Rows
                    If drRequete("DD_IBAN") IsNot DBNull.Value AndAlso drRequete("DD_BQE_CODEPAYS") IsNot DBNull.Value AndAlso drRequete("DD_IBAN").ToString <> "" Then
                        drRequete("DD_IBAN2") = General.GeneralFormaterIbanBban(CType(drRequete("DD_IBAN"), String), CInt("1"), drRequete("DD_BQE_CODEPAYS"))
                    End If
                Next

                ' Called before strChampTri, strSensTri and SensTriDevExpress are read below.
                RecupererTriFrame2()
                ' Both arrays have three elements, since VB bounds are upper bounds: one field and
                ' one direction per sort level. lstChampTitre is then replaced whole by
                ' lstRegroupe.
                Dim lstChampTitre(2) As String
                Dim lstTriChamp(2) As DevExpress.XtraReports.UI.XRColumnSortOrder
                ' The chosen field is the first key and uses the user's direction; the two
                ' secondary keys have fixed directions. For example, DD_MONTANT sorts by amount in
                ' the chosen direction, then by DD_EXECUTION descending, then by DEST_CODE
                ' ascending.
                Select Case strChampTri
                    Case "DD_MONTANT"
                        Dim lstRegroupe() As String = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                        lstChampTitre = lstRegroupe
                        lstTriChamp(0) = SensTriDevExpress
                        lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case "DD_REF_ID", "DD_BQE_NOM"
                        Dim lstRegroupe() As String = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                        lstChampTitre = lstRegroupe
                        lstTriChamp(0) = SensTriDevExpress
                        lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    Case "DEST_CODE", "DD_RS"
                        Dim lstRegroupe() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        lstChampTitre = lstRegroupe
                        lstTriChamp(0) = SensTriDevExpress
                        lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case Else
                        ' Any unlisted field falls back to DD_EXECUTION. strChampTri itself is
                        ' overwritten so the report receives the field actually used.
                        strChampTri = "DD_EXECUTION"
                        Dim lstRegroupe() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        lstChampTitre = lstRegroupe
                        lstTriChamp(0) = SensTriDevExpress
                        lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select
                ' DevIndexSelect(0) is the first search element, or the default entry when no
                ' search panel is present.
                Rapport = New XR_SDD_PrelevementsStockListe(TableSDD_EN_ATTENTE, TurboDLL.General.gstrSocieteSelectionne, General.gblnAfficherEquivalent, DevIndexSelect(0), strChampTri, strSensTri, lstChampTitre, lstTriChamp)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else


            ' States not listed here leave Rapport unchanged, since there is no Case Else.
            Select Case strEtatSpecial
                Case "PrepRemise"
                    Dim TableSDD_EN_ATTENTE As DataTable
                    Dim drRequete As DataRow
                    ' Prints the rows currently held by DataGrid1 instead of running a query. The
                    ' IBAN formatting and sort setup then follow the same steps as the list
                    ' branch.
                    TableSDD_EN_ATTENTE = DataGrid1.DataGridRecupererTable
                    If Not TableSDD_EN_ATTENTE.Columns.Contains("DD_IBAN2") Then TableSDD_EN_ATTENTE.Columns.Add(New DataColumn("DD_IBAN2"))
                    For Each drRequete In TableSDD_EN_ATTENTE.Rows
                        If drRequete("DD_IBAN") IsNot DBNull.Value AndAlso drRequete("DD_BQE_CODEPAYS") IsNot DBNull.Value AndAlso drRequete("DD_IBAN").ToString <> "" Then
                            drRequete("DD_IBAN2") = General.GeneralFormaterIbanBban(CType(drRequete("DD_IBAN"), String), CInt("1"), drRequete("DD_BQE_CODEPAYS"))
                        End If
                    Next

                    RecupererTriFrame2()
                    Dim lstChampTitre(2) As String
                    Dim lstTriChamp(2) As DevExpress.XtraReports.UI.XRColumnSortOrder
                    Select Case strChampTri
                        Case "DD_MONTANT"
                            Dim lstRegroupe() As String = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                            lstChampTitre = lstRegroupe
                            lstTriChamp(0) = SensTriDevExpress
                            lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case "DD_REF_ID", "DD_BQE_NOM"
                            Dim lstRegroupe() As String = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                            lstChampTitre = lstRegroupe
                            lstTriChamp(0) = SensTriDevExpress
                            lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        Case "DEST_CODE", "DD_RS"
                            Dim lstRegroupe() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                            lstChampTitre = lstRegroupe
                            lstTriChamp(0) = SensTriDevExpress
                            lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' In this fallback the secondary keys are DEST_CODE ascending then
                        ' DD_MONTANT descending, whereas the list branch above uses DD_MONTANT
                        ' descending then DEST_CODE ascending.
                        Case Else
                            strChampTri = "DD_EXECUTION"
                            Dim lstRegroupe() As String = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                            lstChampTitre = lstRegroupe
                            lstTriChamp(0) = SensTriDevExpress
                            lstTriChamp(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            lstTriChamp(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    End Select
                    Rapport = New XR_SDD_PrelevementsStockListe(
                        TableSDD_EN_ATTENTE,
                        TurboDLL.General.gstrSocieteSelectionne,
                        General.gblnAfficherEquivalent,
                        "",
                        strChampTri,
                        strSensTri,
                        lstChampTitre,
                        lstTriChamp)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Case "SDDAExecution"
                    ' These two states hand the work to their own builders, which set Rapport
                    ' themselves or not.
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
                Case "RemiseSDD"
                    Dim REDD_NUM As Integer
                    ' objTableDonnees must hold at least one row. Its REDD_NUM identifies the
                    ' remittance, and the value is converted to Integer implicitly.
                    REDD_NUM = objTableDonnees.Rows(0)("REDD_NUM")

                    Dim strRequete2 As String
                    Dim lngDosCode As Integer

                    Dim TableTampon As DataTable
                    Dim TableSociete As DataTable
                    Dim drRequete As DataRow
                    ' Reuses strRequete to read the remittance's domiciliation code and its
                    ' ultimate creditor fields.
                    strRequete = "SELECT REMISE_DD.DOS_CODE, ULTCDT_RS, ULTCDT_AD1, ULTCDT_AD2 " & _
                                " FROM REMISE_DD " & _
                                " WHERE REMISE_DD.REDD_NUM = " & REDD_NUM & ";"
                    TableTampon = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)

                    If TableTampon Is Nothing Then
                        Rapport = Nothing
                        Exit Sub
                    End If
                    If TableTampon.Rows.Count = 0 Then
                        Rapport = Nothing
                        Exit Sub
                    End If
                    ' DOS_CODE is converted to Integer implicitly and used to pick the company's
                    ' bank domiciliation.
                    lngDosCode = TableTampon.Rows(0)("DOS_CODE")
                    '
                    strRequete2 = "SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
                                    " IIF(DOMICILIATION_SOCIETE.DOS_TYPE IS NULL, '" & 1 & "', DOMICILIATION_SOCIETE.DOS_TYPE) AS DOS_TYPE2, DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                                    " IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " & _
                                    " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                                    " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                                    " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & lngDosCode.ToString & " AND SOCIETE.SOC_NOM =  '" & Replace(TurboDLL.General.gstrSocieteSelectionne, "'", "''") & "' AND NO_EMETTEUR.APPL_CODE = 'SDD' ;"
                    TableSociete = New DataTable
                    TableSociete = BaseDeDonnees.RecupererDonneesBase(strRequete2, AccesModules.ListeModule.ModuleSociete.BDD)
                    If TableSociete Is Nothing OrElse (Not TableSociete Is Nothing AndAlso TableSociete.Rows.Count = 0) Then
                        Rapport = Nothing
                        Exit Sub
                    End If

                    ' gstrTriBordereaux must be at least four characters long, or Substring
                    ' throws. Characters 0 and 2 pick the two fields ("1" gives DD_RS, "2" gives
                    ' DD_EXECUTION, anything else DD_MONTANT), and characters 1 and 3 give their
                    ' directions ("0" ascending, anything else descending). For example, "2110"
                    ' sorts by DD_EXECUTION descending, then DD_RS ascending.
                    Dim strTriChamp1 As String = "DD_MONTANT"
                    If General.gstrTriBordereaux.Substring(0, 1) = "1" Then
                        strTriChamp1 = "DD_RS"
                    ElseIf General.gstrTriBordereaux.Substring(0, 1) = "2" Then
                        strTriChamp1 = "DD_EXECUTION"
                    End If
                    Dim strTriChamp2 As String = "DD_MONTANT"
                    If General.gstrTriBordereaux.Substring(2, 1) = "1" Then
                        strTriChamp2 = "DD_RS"
                    ElseIf General.gstrTriBordereaux.Substring(2, 1) = "2" Then
                        strTriChamp2 = "DD_EXECUTION"
                    End If
                    Dim lstChampTitre() As String = {strTriChamp1, strTriChamp2}
                    Dim lstTriChamp(1) As DevExpress.XtraReports.UI.XRColumnSortOrder
                    ' IIf returns Object, so the result is cast back to XRColumnSortOrder.
                    lstTriChamp(0) = CType(IIf(General.gstrTriBordereaux.Substring(1, 1) = "0", _
                    DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, _
                    DevExpress.XtraReports.UI.XRColumnSortOrder.Descending), _
                     DevExpress.XtraReports.UI.XRColumnSortOrder)
                    lstTriChamp(1) = CType(IIf(General.gstrTriBordereaux.Substring(3, 1) = "0", _
                        DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, _
                        DevExpress.XtraReports.UI.XRColumnSortOrder.Descending), _
                         DevExpress.XtraReports.UI.XRColumnSortOrder)

                    ' Only the first row is used, even if several issuer numbers match the
                    ' domiciliation.
                    drRequete = TableSociete.Rows(0)
                    ' IIf evaluates both branches, which is harmless here because reading a
                    ' DataRow field does not throw on DBNull.
                    Dim strNomSociete As String = IIf(drRequete("SOC_NOM") Is DBNull.Value, "", drRequete("SOC_NOM"))
                    Dim strDevise As String = IIf(drRequete("DOS_DEVISE") Is DBNull.Value, "", drRequete("DOS_DEVISE"))
                    Dim strSiret As String = IIf(drRequete("SOC_SIRET") Is DBNull.Value, "", drRequete("SOC_SIRET"))
                    Dim strAgence As String = IIf(drRequete("DOS_AGENCE") Is DBNull.Value, "", drRequete("DOS_AGENCE"))
                    ' If() evaluates only the chosen branch, so GeneralFormaterIbanBban is never
                    ' called with a null IBAN.
                    Dim strIban As String = If(drRequete("DOS_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(drRequete("DOS_IBAN"), drRequete("DOS_TYPE2"), drRequete("DOS_CODEPAYS")))
                    Dim strFax As String = IIf(drRequete("DOS_NUMFAX") Is DBNull.Value, "", drRequete("DOS_NUMFAX"))
                    Dim strEmetteur As String = IIf(drRequete("DOS_EMETTEUR") Is DBNull.Value, "", drRequete("DOS_EMETTEUR"))
                    Dim strContact As String = IIf(drRequete("CONTACT") Is DBNull.Value, "", drRequete("CONTACT"))
                    Dim strTel As String = IIf(drRequete("CTC_TEL") Is DBNull.Value, "", drRequete("CTC_TEL"))
                    Dim strFaxContact As String = IIf(drRequete("CTC_FAX") Is DBNull.Value, "", drRequete("CTC_FAX"))
                    Dim strBanque As String = IIf(drRequete("DOS_BANQUE") Is DBNull.Value, "", drRequete("DOS_BANQUE"))
                    Dim strRemiseRef As String = IIf(objTableDonnees.Rows(0)("REDD_REF_ID") Is DBNull.Value, "", objTableDonnees.Rows(0)("REDD_REF_ID"))
                    ' gintMediaUtilise is converted to String implicitly.
                    Dim strModeTrans As String = gintMediaUtilise
                    ' The ultimate creditor fields come from the REMISE_DD row read earlier, not
                    ' from the company query.
                    Dim strUltimateCreditorRS As String = IIf(TableTampon.Rows(0)("ULTCDT_RS") Is DBNull.Value, "", TableTampon.Rows(0)("ULTCDT_RS"))
                    Dim strUltimateCreditorAD1 As String = IIf(TableTampon.Rows(0)("ULTCDT_AD1") Is DBNull.Value, "", TableTampon.Rows(0)("ULTCDT_AD1"))
                    Dim strUltimateCreditorAD2 As String = IIf(TableTampon.Rows(0)("ULTCDT_AD2") Is DBNull.Value, "", TableTampon.Rows(0)("ULTCDT_AD2"))
                    ' The remittance rows in objTableDonnees form the report body, while the
                    ' header strings built above and the two-level sort lists configure its
                    ' layout.
                    Rapport = New XR_SDD_RemisePrelevements(objTableDonnees,
                        strNomSociete,
                        strDevise,
                        strSiret,
                        strAgence,
                        strIban,
                        strFax,
                        strEmetteur,
                        strContact,
                        strTel,
                        strFaxContact,
                        strBanque,
                        strRemiseRef,
                        strModeTrans,
                        strUltimateCreditorRS,
                        strUltimateCreditorAD1,
                        strUltimateCreditorAD2,
                        lstChampTitre,
                        lstTriChamp)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End Select
        End If
    End Sub

#End Region
#End Region

End Module
