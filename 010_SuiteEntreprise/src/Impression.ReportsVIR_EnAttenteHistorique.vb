' Builds the DevExpress report for the pending-transfers screen and the transfer-history screen,
' and stores it in the module's shared Rapport field for the caller to preview or export. The
' module-level strEtatSpecial picks a special print mode; when it is Nothing, the screen's own
' selection picks a detail report or a list report. List reports take the grid's sort column and
' direction and turn them into a three-level sort. Remittance and history slips build their sort
' from the first four characters of gstrTriBordereaux, and they load the issuing company's bank
' and contact details through the remittance's DOS_CODE. When a lookup returns no table or no
' rows, Rapport is set to Nothing and the sub returns early, so callers must check Rapport for
' Nothing before using it.
Imports TurboDLL.General
Imports System.Data.OleDb
Imports TurboDLL
Imports SuiteEntreprise.SharedForms


Partial Module Impression


    ''' <summary>
    ''' Permet de créer le rapport correspondant à DevexPress à afficher
    ''' </summary>
    Private Sub CreerReportDocumentVIR_VIREMENT_EN_ATTENTE()

        Dim strFichierBase As String = "SE_VirW.accdb"

        ' When strEtatSpecial is set, only the values matched in the Select Case below produce a
        ' report; any other value leaves Rapport as it was.
        If strEtatSpecial Is Nothing Then  'si on est dans la liste des virements en attente on crée la liste des virements et les détails des virements en attente
            If blnElementSelectionne Then  'le rapport est sur le détail d'un virement
                ' The detail report is built without passing data here. As in every branch, the
                ' print preview then exports through a save-file dialog without first showing the
                ' export options page.
                Rapport = New XR_VIR_VirementsStockDetail()
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else  'le rapport de l'écran de liste des virements en attente
                Dim objTablVirementsList As DataTable
                ' Defaults to a one-element array holding an empty string, so
                ' CStr(parArrayElementRecherche(0)) below passes an empty search term when no
                ' search panel is shown.
                Dim parArrayElementRecherche() As Object = {""}
                ' With a search panel, the report reuses the on-screen search SQL and its search
                ' terms, so the printout matches the filtered list. Without one, it takes every
                ' transfer of the selected company that is not yet attached to a remittance
                ' (REV_NUM IS NULL).
                If RecherchePanelRecherchePresent() Then
                    objTablVirementsList = BaseDeDonnees.RecupererDonneesBase(RechercheRecupererRequeteSQL(), AccesModules.ListeModule.ModuleVirement.BDD, True)
                    parArrayElementRecherche = RechercheRecupererElementRecherche()
                Else
                    objTablVirementsList = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIREMENT WHERE VIREMENT.SOC_CODE = " & gintSocieteSelectionne & " AND VIREMENT.REV_NUM IS NULL", AccesModules.ListeModule.ModuleVirement.BDD, True)
                End If
                'on récupère le tri de DevExpress et on le passe à la class de report
                RecupererTriFrame2()
                ' The two arrays hold three sort levels. The first is the user's column with the
                ' grid direction (SensTriDevExpress), and the next two are fixed tiebreakers
                ' chosen by that column.
                Dim arrayColumn(2) As String
                Dim arrayOrder(2) As DevExpress.XtraReports.UI.XRColumnSortOrder
                ' Example: sorting by VIR_LIBELLE gives VIR_LIBELLE in the grid direction, then
                ' BENEF_CODE ascending, then VIR_MONTANT descending.
                Select Case strChampTri
                    Case "VIR_MONTANT" : Dim arraycolumnDV() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        arrayColumn(0) = strChampTri
                        arrayColumn(1) = "VIR_EXECUTION"
                        arrayColumn(2) = "BENEF_CODE"
                        arrayOrder(0) = SensTriDevExpress
                        arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case "VIR_LIBELLE", "VIR_REF" : Dim arraycolumnDV() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                        arrayColumn(0) = strChampTri
                        arrayColumn(1) = "BENEF_CODE"
                        arrayColumn(2) = "VIR_MONTANT"
                        arrayOrder(0) = SensTriDevExpress
                        arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    ' For BENEF_CODE the third level repeats the same column, so only VIR_MONTANT
                    ' descending breaks ties between rows with the same beneficiary.
                    Case "BENEF_CODE", "VIR_RS" : Dim arraycolumnDV() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        arrayColumn(0) = strChampTri
                        arrayColumn(1) = "VIR_MONTANT"
                        arrayColumn(2) = "BENEF_CODE"
                        arrayOrder(0) = SensTriDevExpress
                        arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Any other sort field, including an empty one, is replaced with
                    ' VIR_EXECUTION. Because strChampTri is module state, the replaced value is
                    ' also what the report constructor and later readers see.
                    Case Else : strChampTri = "VIR_EXECUTION"
                        Dim arraycolumnDV() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        arrayColumn(0) = strChampTri
                        arrayColumn(1) = "VIR_MONTANT"
                        arrayColumn(2) = "BENEF_CODE"
                        arrayOrder(0) = SensTriDevExpress
                        arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select
                ' The list report receives the textual sort (strChampTri, strSensTri) and the
                ' DevExpress sort arrays built above, along with the company, the
                ' equivalent-amount flag and the search term.
                Rapport = New XR_VIR_VirementsStockListe(objTablVirementsList, _
                                                                    gstrSocieteSelectionne, gblnAfficherEquivalent, _
                                                                    strChampTri, strSensTri, CStr(parArrayElementRecherche(0)), _
                                                                    arrayColumn, arrayOrder)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Special print modes: remittance preparation, transfers reaching execution, and the
            ' remittance slip.
            Select Case strEtatSpecial
                Case "PrepRemise"
                    Dim objTablVirementsList As DataTable
                    ' Remittance preparation prints the rows already loaded in the grid instead of
                    ' querying again, so the report shows exactly what the user is preparing; no
                    ' search term is passed.
                    objTablVirementsList = DataGrid1.DataGridRecupererTable
                    RecupererTriFrame2()
                    Dim arrayColumn(2) As String
                    Dim arrayOrder(2) As DevExpress.XtraReports.UI.XRColumnSortOrder
                    ' Same three-level sort rules as the pending-list branch above, including the
                    ' fallback to VIR_EXECUTION.
                    Select Case strChampTri
                        Case "VIR_MONTANT" : Dim arraycolumnDV() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                            arrayColumn(0) = strChampTri
                            arrayColumn(1) = "VIR_EXECUTION"
                            arrayColumn(2) = "BENEF_CODE"
                            arrayOrder(0) = SensTriDevExpress
                            arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case "VIR_LIBELLE", "VIR_REF" : Dim arraycolumnDV() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                            arrayColumn(0) = strChampTri
                            arrayColumn(1) = "BENEF_CODE"
                            arrayColumn(2) = "VIR_MONTANT"
                            arrayOrder(0) = SensTriDevExpress
                            arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        Case "BENEF_CODE", "VIR_RS" : Dim arraycolumnDV() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                            arrayColumn(0) = strChampTri
                            arrayColumn(1) = "VIR_MONTANT"
                            arrayColumn(2) = "BENEF_CODE"
                            arrayOrder(0) = SensTriDevExpress
                            arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        Case Else : strChampTri = "VIR_EXECUTION"
                            Dim arraycolumnDV() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                            arrayColumn(0) = strChampTri
                            arrayColumn(1) = "VIR_MONTANT"
                            arrayColumn(2) = "BENEF_CODE"
                            arrayOrder(0) = SensTriDevExpress
                            arrayOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrayOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    End Select
                    Rapport = New XR_VIR_VirementsStockListe(objTablVirementsList, _
                                                                    gstrSocieteSelectionne.ToString, gblnAfficherEquivalent, _
                                                                    strChampTri, strSensTri, "", _
                                                                    arrayColumn, arrayOrder)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Case "VirAExecution"
                    ' Hands the whole job to the execution report builder; nothing after this call
                    ' in this sub touches Rapport.
                    CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
                Case "RemiseVirement"
                    ' The remittance number comes from the first row of objTableDonnees, so that
                    ' table must hold at least one row with REV_NUM filled.
                    Dim lngNumRemise As Integer = objTableDonnees.Rows(0).Item("REV_NUM")
                    Dim strRequete As String = "SELECT REMISE_VIREMENT.DOS_CODE  FROM REMISE_VIREMENT  WHERE REMISE_VIREMENT.REV_NUM = " & lngNumRemise & ";"
                    ' Looks up the bank domiciliation of the remittance; a missing table or an
                    ' empty result ends with Rapport set to Nothing.
                    Dim objTablCodeDos As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVirement.BDD, True)
                    If objTablCodeDos Is Nothing Then
                        Rapport = Nothing
                        Return
                    Else
                        If objTablCodeDos.Rows.Count = 0 Then
                            Rapport = Nothing
                            Return
                        End If
                    End If

                    ' Only the first matching row's DOS_CODE is used.
                    Dim lngNumDos As Integer = objTablCodeDos.Rows(0).Item("DOS_CODE")

                    ' Joins the company, its bank domiciliation and the issuer number for
                    ' application code 'GTVW'. The LEFT JOIN on CONTACT keeps a company that has
                    ' no contact, with null contact fields. RIB joins four parts with '+'. In
                    ' Access SQL a Null operand makes the whole result Null, so a single missing
                    ' part turns RIB into DBNull, which becomes "" below.
                    Dim strRqSelect = " SELECT DISTINCTROW " _
                    & "SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+ DOMICILIATION_SOCIETE.DOS_COMPTE +' '+ DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB, " _
                    & "DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " _
                    & " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " _
                    & " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " _
                    & " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & lngNumDos & " AND NO_EMETTEUR.APPL_CODE = 'GTVW' ;"


                    Dim objTablDesSoc As New DataTable
                    ' Company data is read from the company module's database, while the
                    ' remittance lookup above used the transfer module's database.
                    objTablDesSoc = BaseDeDonnees.RecupererDonneesBase(strRqSelect, AccesModules.ListeModule.ModuleSociete.BDD, True)
                    ' No table or no company row means the slip cannot be headed, so no report is
                    ' built.
                    If objTablDesSoc Is Nothing OrElse (objTablDesSoc Is Nothing = False AndAlso objTablDesSoc.Rows.Count = 0) Then
                        Rapport = Nothing
                        Return
                    End If
                    Dim strColumn1 As String
                    Dim strColumn2 As String
                    ' VIR_MONTANT is the default for both configured sort columns and stays in
                    ' place for any code other than '1' or '2'.
                    strColumn1 = "VIR_MONTANT"
                    strColumn2 = "VIR_MONTANT"

                    ' gstrTriBordereaux is read by position. Character 0 picks the first column
                    ' ('1' VIR_RS, '2' VIR_EXECUTION, anything else VIR_MONTANT), and character 1
                    ' sets its direction ('0' ascending, anything else descending). Characters 2
                    ' and 3 do the same for the second column.
                    If gstrTriBordereaux.Substring(0, 1) = "1" Then
                        strColumn1 = "VIR_RS"
                    ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                        strColumn1 = "VIR_EXECUTION"
                    End If
                    If gstrTriBordereaux.Substring(2, 1) = "1" Then
                        strColumn2 = "VIR_RS"
                    ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                        strColumn2 = "VIR_EXECUTION"
                    End If
                    Dim arrayColumn() As String = {strColumn1, strColumn2}
                    ' The remittance slip always sorts first by VIR_EXECUTION ascending, then by
                    ' the two configured columns. Example "1021": VIR_EXECUTION ascending, VIR_RS
                    ' ascending, VIR_EXECUTION descending.
                    Dim arrayColumnDV() As String = {"VIR_EXECUTION", strColumn1, strColumn2}
                    ' IIf evaluates both branches and returns Object, which is converted back to
                    ' XRColumnSortOrder for each array element. Its three entries line up with the
                    ' three columns above.
                    Dim arrayOrder() As DevExpress.XtraReports.UI.XRColumnSortOrder = {DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending), IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)}

                    ' Each company header field is replaced with "" when it is DBNull, so the
                    ' report receives plain values; the transfer rows themselves come straight
                    ' from objTableDonnees.
                    Rapport = New XR_VIR_RemiseVirements(objTableDonnees,
                                                IIf(objTablDesSoc.Rows(0).Item("SOC_NOM") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("SOC_NOM")),
                                               IIf(objTablDesSoc.Rows(0).Item("DOS_AGENCE") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_AGENCE")),
                                                IIf(objTablDesSoc.Rows(0).Item("RIB") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("RIB")),
                                                IIf(objTablDesSoc.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_NUMFAX")),
                                                IIf(objTablDesSoc.Rows(0).Item("DOS_EMETTEUR") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_EMETTEUR")),
                                                IIf(objTablDesSoc.Rows(0).Item("CONTACT") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CONTACT")),
                                                IIf(objTablDesSoc.Rows(0).Item("CTC_TEL") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CTC_TEL")),
                                                IIf(objTablDesSoc.Rows(0).Item("CTC_FAX") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CTC_FAX")),
                                                arrayColumnDV,
                                                          arrayOrder)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Permet de créer le rapport correspondant à DevexPress à afficher
    ''' </summary>
    Private Sub CreerReportDocumentVIR_HISTORIQUE()

        Dim strFichierBase As String = "SE_VirW.accdb"

        ' With no special mode, prints the slip of the remittance selected in the history grid;
        ' gintIdElementSelectionne is used as its REV_NUM.
        If strEtatSpecial Is Nothing Then
            ' Loads every transfer belonging to the selected remittance. A missing or empty result
            ' leaves Rapport set to Nothing.
            Dim strRequete As String = "SELECT VIREMENT.* FROM VIREMENT WHERE REV_NUM = " & gintIdElementSelectionne & ";"
            Dim objTablVirement As New DataTable
            objTablVirement = Nothing
            objTablVirement = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleVirement.BDD, True)
            If objTablVirement Is Nothing OrElse (objTablVirement Is Nothing = False AndAlso objTablVirement.Rows.Count = 0) Then
                Rapport = Nothing
                Return
            End If

            ' The remittance totals, type, reference and date printed on the slip are read from
            ' the selected grid row, not from the transfer query.
            Dim dgview As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
            Dim drRemise As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(dgview)
            Dim strRqSel As String = "SELECT REMISE_VIREMENT.DOS_CODE  FROM REMISE_VIREMENT  WHERE REMISE_VIREMENT.REV_NUM = " & gintIdElementSelectionne & ";"
            ' Finds the remittance's bank domiciliation with the same REMISE_VIREMENT lookup as
            ' the remittance-slip branch, reading DOS_CODE from its first row.
            Dim lngCodeDos As Integer = BaseDeDonnees.RecupererDonneesBase(strRqSel, AccesModules.ListeModule.ModuleVirement.BDD, True).Rows(0).Item("DOS_CODE")
            ' Same company, bank and issuer query as the remittance slip, with the same LEFT JOIN
            ' on contact and Null-propagating RIB concatenation.
            Dim strRqSelect As String = " SELECT DISTINCTROW " _
                    & "SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+ DOMICILIATION_SOCIETE.DOS_COMPTE +' '+ DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB, " _
                    & "DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " _
                    & " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " _
                    & " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " _
                    & " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & lngCodeDos & " AND NO_EMETTEUR.APPL_CODE = 'GTVW' ;"

            Dim objTablDesSoc As New DataTable
            objTablDesSoc = BaseDeDonnees.RecupererDonneesBase(strRqSelect, AccesModules.ListeModule.ModuleSociete.BDD, True)
            If objTablDesSoc Is Nothing OrElse (objTablDesSoc Is Nothing = False AndAlso objTablDesSoc.Rows.Count = 0) Then
                Rapport = Nothing
                Return
            End If

            Dim strColumn1 As String
            Dim strColumn2 As String
            strColumn1 = "VIR_MONTANT"
            strColumn2 = "VIR_MONTANT"
            ' Same positional decoding of gstrTriBordereaux as the remittance slip: characters 0
            ' and 2 pick the columns, characters 1 and 3 their directions.
            If gstrTriBordereaux.Substring(0, 1) = "1" Then
                strColumn1 = "VIR_RS"
            ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                strColumn1 = "VIR_EXECUTION"
            End If
            If gstrTriBordereaux.Substring(2, 1) = "1" Then
                strColumn2 = "VIR_RS"
            ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                strColumn2 = "VIR_EXECUTION"
            End If

            ' Unlike the remittance slip, the history sort has only the two configured levels,
            ' with no leading VIR_EXECUTION. Example "2110": VIR_EXECUTION descending, then VIR_RS
            ' ascending.
            Dim arrayColumn() As String = {strColumn1, strColumn2}
            Dim arrayColumnDV(1) As String
            Dim arrayOrder(1) As DevExpress.XtraReports.UI.XRColumnSortOrder
            arrayColumnDV(0) = strColumn1
            arrayColumnDV(1) = strColumn2
            arrayOrder(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            arrayOrder(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)

            ' REV_DATE is formatted as a short date in the current culture; a null date prints as
            ' an empty string.
            Dim strTmp As String = ""
            If drRemise("REV_DATE") IsNot DBNull.Value Then strTmp = CDate(drRemise("REV_DATE")).ToShortDateString

            ' Besides the company header, the history report takes the simplified-slip flag, the
            ' media setting and the sort arrays. It also takes the grid row's totals: amount
            ' defaults to 0, while count, type and reference default to "".
            Rapport = New XR_VIR_Historique(objTablVirement,
                                                IIf(objTablDesSoc.Rows(0).Item("SOC_NOM") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("SOC_NOM")),
                                                IIf(objTablDesSoc.Rows(0).Item("DOS_AGENCE") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_AGENCE")),
                                                IIf(objTablDesSoc.Rows(0).Item("RIB") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("RIB")),
                                                IIf(objTablDesSoc.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_NUMFAX")),
                                                IIf(objTablDesSoc.Rows(0).Item("DOS_EMETTEUR") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("DOS_EMETTEUR")),
                                                IIf(objTablDesSoc.Rows(0).Item("CONTACT") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CONTACT")),
                                                IIf(objTablDesSoc.Rows(0).Item("CTC_TEL") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CTC_TEL")),
                                                IIf(objTablDesSoc.Rows(0).Item("CTC_FAX") Is DBNull.Value, "", objTablDesSoc.Rows(0).Item("CTC_FAX")),
                                                gblnEditerBordereauSimplifie,
                                                IIf(drRemise("VIR_MONTANT") Is DBNull.Value, 0, drRemise("VIR_MONTANT")),
                                                IIf(drRemise("NB_VIREMENTS") Is DBNull.Value, "", drRemise("NB_VIREMENTS")),
                                                IIf(drRemise("TYV_CODE") Is DBNull.Value, "", drRemise("TYV_CODE")),
                                                IIf(drRemise("REV_REFERENCE") Is DBNull.Value, "", drRemise("REV_REFERENCE")),
                                                gintMediaUtilise,
                                                strTmp,
                                               arrayColumnDV,
                                   arrayOrder)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        Else
            ' In history mode, only the execution report is handled; any other special value
            ' leaves Rapport unchanged.
            Select Case strEtatSpecial
                Case "VirAExecution" : CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
            End Select
        End If

    End Sub

End Module
