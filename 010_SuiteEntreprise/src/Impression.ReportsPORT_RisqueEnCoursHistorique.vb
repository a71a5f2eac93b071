' Builds the DevExpress report that the module-level Rapport holds, for four portfolio printouts
' (client risk, outstanding items, remittance history) and one printout of debits coming due. Each
' builder reads the screen's shared state: strEtatSpecial, blnElementSelectionne, the grid's table
' or selected row, the search sub-totals and the sort chosen through RecupererTriFrame2 or
' RecupererTriFrame3. The four portfolio builders send the "EffetsAEcheance" special state to
' CreerReportDocumentPORT_PORTEFEUILLE. Otherwise a builder loads a DataTable, derives the sort
' fields and directions, and constructs the matching XR_ report class. Several paths leave Rapport
' as Nothing when required data is missing, so callers must test it before previewing or
' exporting.
Imports System.Data.SqlClient

Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules



Partial Module Impression


    ''' <summary>
    ''' Builds the client risk report from the rows already loaded in the grid, not from a new
    ''' query, so it prints exactly what the user has filtered.
    ''' </summary>
    Private Sub CreerReportDocumentPORT_RISQUE_CLIENT()
        Dim tableDonnees As DataTable
        Dim varSsTot() As Object


        Select Case strEtatSpecial
            Case "EffetsAEcheance"
                CreerReportDocumentPORT_PORTEFEUILLE()
            Case Else
                tableDonnees = DataGrid1.DataGridRecupererTable()
                ' Without a grid table there is nothing to print, so Rapport is cleared and the
                ' caller sees Nothing.
                If tableDonnees Is Nothing Then
                    Rapport = Nothing
                    Return
                End If

                ' The search sub-totals are read by position: element 0 is passed as is, elements
                ' 1 and 2 are formatted with two decimals, and element 2 is also passed raw.
                varSsTot = Recherche.RechercheRecupererElementRecherche()

                ' RecupererTriFrame2 sets strChampTri and strSensTri, which the lines below read.
                RecupererTriFrame2()

                ' A sort on CLI_RATING is redirected to CLI_RATING_INT, so the report orders on
                ' that column instead; strChampTri keeps the replacement for the constructor.
                If strChampTri = "CLI_RATING" Then strChampTri = "CLI_RATING_INT"

                Dim arrTri1() As String
                arrTri1 = New String() {strChampTri}
                Dim arrTriSens() As String
                Dim arrInstructions() As DevExpress.XtraReports.UI.XRColumnSortOrder
                ReDim arrTriSens(2)
                ReDim arrInstructions(2)

                arrTriSens(0) = strChampTri
                arrInstructions(0) = SensTriDevExpress


                Rapport = New XR_PORT_RisqueClient(tableDonnees, gstrSocieteSelectionne, varSsTot(0), FormaterMontant(varSsTot(1), 2), FormaterMontant(varSsTot(2), 2), varSsTot(2), strChampTri, strSensTri)

                ' Export then skips the DevExpress options dialog, and saving asks for the target
                ' path in a standard save-file dialog.
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        End Select
    End Sub


    ''' <summary>
    ''' With a selected element, or in the "EffetsAEcheance" state, this hands off to the portfolio
    ''' report. Otherwise it re-runs the search's SQL and builds a list report with a three-level
    ''' sort.
    ''' </summary>
    Private Function CreerReportDocumentPORT_EN_COURS_CC() As Boolean
        Dim strChaineBase As String = "SE_PtfW.accdb"
        Dim tableDonnees As DataTable
        Dim varSsTot() As Object


        Select Case strEtatSpecial
            Case "EffetsAEcheance"
                CreerReportDocumentPORT_PORTEFEUILLE()
            Case Else
                If blnElementSelectionne = True Then
                    CreerReportDocumentPORT_PORTEFEUILLE()
                Else

                    ' Only element 0 of the sub-totals is used by the list report.
                    varSsTot = Recherche.RechercheRecupererElementRecherche()

                    ' The data comes from the portfolio database through the search's own SQL, not
                    ' from the grid, so the report reflects the search criteria rather than the
                    ' grid's current view.
                    tableDonnees = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL(), ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

                    RecupererTriFrame2()

                    Dim arrTri1(2) As String
                    Dim tablRegroupement() As String
                    Dim arrInstructions() As DevExpress.XtraReports.UI.XRColumnSortOrder

                    ReDim arrInstructions(2)

                    ' The chosen field becomes the first sort level, followed by fixed fallbacks.
                    ' Example: strChampTri "CLI_CODE" gives arrTri1 = {CLI_CODE, EFF_ECHEANCE,
                    ' EFF_ACCEPT2} with orders {user's direction, Ascending, Ascending}.
                    Select Case strChampTri
                        Case "EFF_MONTANT", "CLI_CODE", "EFF_RS", "EFF_REFTIRE"

                            ReDim tablRegroupement(2)
                            tablRegroupement(0) = strChampTri
                            tablRegroupement(1) = "EFF_ECHEANCE"
                            tablRegroupement(2) = "EFF_ACCEPT2"
                            arrTri1(0) = strChampTri
                            arrTri1(1) = "EFF_ECHEANCE"
                            arrTri1(2) = "EFF_ACCEPT2"
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' EFF_ACCEPT is replaced by EFF_ACCEPT2 for both the sort and strChampTri.
                        ' Only two levels apply, so the third slot holds Nothing with order None.
                        ' This keeps arrTri1 and arrInstructions at three aligned entries.
                        Case "EFF_ACCEPT"
                            strChampTri = "EFF_ACCEPT2"
                            ReDim tablRegroupement(1)
                            tablRegroupement(0) = "EFF_ACCEPT2"
                            tablRegroupement(1) = "EFF_ECHEANCE"
                            arrTri1(0) = "EFF_ACCEPT2"
                            arrTri1(1) = "EFF_ECHEANCE"
                            arrTri1(2) = Nothing
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

                        ' Any other field, including an empty one, falls back to sorting by
                        ' EFF_ECHEANCE in the user's direction, then by amount descending, then by
                        ' EFF_ACCEPT2 ascending.
                        Case Else
                            strChampTri = "EFF_ECHEANCE"
                            ReDim tablRegroupement(2)
                            tablRegroupement(0) = strChampTri
                            tablRegroupement(1) = "EFF_MONTANT"
                            tablRegroupement(2) = "EFF_ACCEPT2"
                            arrTri1(0) = strChampTri
                            arrTri1(1) = "EFF_MONTANT"
                            arrTri1(2) = "EFF_ACCEPT2"
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    End Select

                    ' arrTri1 and arrInstructions are matched by index, so entry n of one must
                    ' describe the same sort level as entry n of the other.
                    Rapport = New XR_PORT_EncoursCCListe(tableDonnees, gstrSocieteSelectionne, strChampTri, strSensTri, gblnAfficherEquivalent, varSsTot(0), arrTri1, arrInstructions)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                End If
        End Select
    End Function


    ''' <summary>
    ''' With a selected row, builds a detail report from the Details query, sorted through
    ''' RecupererTriFrame3. With no selection, builds a list report straight from the grid table and
    ''' the search sub-totals.
    ''' </summary>
    Private Sub CreerReportDocumentPORT_EN_COURS_CB()
        Dim strChaineBase As String = "SE_PtfW.accdb"
        Dim tableDonnees As DataTable
        Dim drwLigne As DataRow
        Dim varSsTot() As Object

        Select Case strEtatSpecial
            Case "EffetsAEcheance"
                CreerReportDocumentPORT_PORTEFEUILLE()
            Case Else
                If blnElementSelectionne = True Then

                    tableDonnees = BaseDeDonnees.RecupererDonneesBase(Details.DetailRecupererRequeteSQL(), ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

                    RecupererTriFrame3()

                    Dim arrTri1(2) As String
                    Dim arrInstructions() As DevExpress.XtraReports.UI.XRColumnSortOrder
                    Dim tablRegroupement() As String

                    ReDim arrInstructions(2)


                    ' The default here is amount, not due date. Example: "EFF_RS" sorts by {EFF_RS
                    ' in the user's direction, EFF_MONTANT descending, EFF_ACCEPT2 ascending}.
                    Select Case strChampTri
                        Case "EFF_REFTIRE", "CLI_CODE", "EFF_RS"
                            ReDim tablRegroupement(2)
                            tablRegroupement(0) = strChampTri
                            tablRegroupement(1) = "EFF_MONTANT"
                            tablRegroupement(2) = "EFF_ACCEPT2"
                            arrTri1(0) = strChampTri
                            arrTri1(1) = "EFF_MONTANT"
                            arrTri1(2) = "EFF_ACCEPT2"
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' As in the list report, EFF_ACCEPT is swapped for EFF_ACCEPT2. Here a
                        ' third level on CLI_CODE is kept.
                        Case "EFF_ACCEPT"
                            strChampTri = "EFF_ACCEPT2"
                            ReDim tablRegroupement(2)
                            tablRegroupement(0) = "EFF_ACCEPT2"
                            tablRegroupement(1) = "EFF_MONTANT"
                            tablRegroupement(2) = "CLI_CODE"
                            arrTri1(0) = "EFF_ACCEPT2"
                            arrTri1(1) = "EFF_MONTANT"
                            arrTri1(2) = "CLI_CODE"
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ' Any unmatched field, including EFF_MONTANT itself, ends up as
                        ' EFF_MONTANT in the user's direction, then CLI_CODE and EFF_ACCEPT2
                        ' ascending.
                        Case Else
                            strChampTri = "EFF_MONTANT"
                            ReDim tablRegroupement(2)
                            tablRegroupement(0) = strChampTri
                            tablRegroupement(1) = "CLI_CODE"
                            tablRegroupement(2) = "EFF_ACCEPT2"
                            arrTri1(0) = strChampTri
                            arrTri1(1) = "CLI_CODE"
                            arrTri1(2) = "EFF_ACCEPT2"
                            arrInstructions(0) = SensTriDevExpress
                            arrInstructions(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            arrInstructions(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    End Select

                    ' The detail report needs the grid's selected row: its EFF_ECHEANCE is passed
                    ' as the report's due date, and a DBNull becomes an empty string.
                    drwLigne = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())
                    Rapport = New XR_PORT_EnCoursCBDetail(tableDonnees, gstrSocieteSelectionne, strChampTri, strSensTri, gblnAfficherEquivalent, IIf(drwLigne.Item("EFF_ECHEANCE") Is System.DBNull.Value, "", drwLigne.Item("EFF_ECHEANCE")), arrTri1, arrInstructions)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Else
                    tableDonnees = DataGrid1.DataGridRecupererTable()
                    varSsTot = Recherche.RechercheRecupererElementRecherche()
                    ' Sub-total elements 4, 3 and 1 are passed in that order; their positions must
                    ' match what the search fills.
                    Rapport = New XR_PORT_EnCoursCBListe(tableDonnees, gstrSocieteSelectionne, varSsTot(4), varSsTot(3), varSsTot(1))
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Prints the history slip for the selected remittance, gintIdElementSelectionne. It loads the
    ''' remittance's items, finds its DOS_CODE, and reads the company, bank domiciliation and
    ''' contact for that code. Header fields come from the grid's selected row, and the sort comes
    ''' from gstrTriBordereaux.
    ''' </summary>
    Private Sub CreerReportDocumentPORT_HISTORIQUE()
        Dim strChaineBase As String = "SE_PtfW.accdb"
        Dim tableDonnees As DataTable
        Dim strRequeteSQL As String
        Dim intCodeDossierCBDeReference As Integer
        Dim drwLibreDossierDeReference As DataRow
        Dim strRequeteSQLSocieteElementDeReference As String
        Dim tableSocieteDeReference As DataTable
        Dim strDernIdentifiantDeReference As String
        Dim arrNomHistoriqueTri() As String
        Dim arrTriInstruction() As DevExpress.XtraReports.UI.XRColumnSortOrder
        Dim arrTri() As String
        Dim dtmDateAcceptationHistorique As DateTime
        Dim strDateRemiseHistorique As String
        Dim strDateValeurHistorique As String

        Dim aRteNomHistoriqueTri1 As String
        Dim aRteNomHistoriqueTri2 As String

        Select Case strEtatSpecial
            Case "EffetsAEcheance"
                CreerReportDocumentPORT_PORTEFEUILLE()
            Case Else

                ' The id is an Integer concatenated into the SQL, so the WHERE clause compares
                ' numerically.
                strRequeteSQL = "SELECT EFFET.* FROM EFFET WHERE REE_NUM = " & gintIdElementSelectionne & ";"
                tableDonnees = New DataTable

                tableDonnees = Nothing

                tableDonnees = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' A remittance with no items yields no report.
                If ((tableDonnees Is Nothing) OrElse (tableDonnees IsNot Nothing) AndAlso (tableDonnees.Rows.Count = 0)) Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' This row supplies REE_DATE, REE_DATEVAL, TYR_CODE, REE_REFERENCE, EFF_MONTANT
                ' and NB_EFFETS for the header, so it must be the remittance identified by
                ' gintIdElementSelectionne.
                drwLibreDossierDeReference = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())

                strRequeteSQLSocieteElementDeReference = "SELECT REMISE_EFFET.DOS_CODE " & " FROM REMISE_EFFET " & " WHERE REMISE_EFFET.REE_NUM = " & gintIdElementSelectionne & ";"

                ' Rows(0) is read without a count check, so the remittance must exist in
                ' REMISE_EFFET.
                intCodeDossierCBDeReference = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLSocieteElementDeReference, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing).Rows(0).Item("DOS_CODE")

                ' CONTACT is left-joined, so a company without a contact still returns a row with
                ' null contact columns. In Access SQL, + propagates Null, so one null part makes
                ' RIB null, which the constructor call maps to "".
                strRequeteSQLSocieteElementDeReference = _
                " SELECT DISTINCTROW SOCIETE.SOC_NOM, SOCIETE.SOC_AD1, SOCIETE.SOC_AD2, SOCIETE.SOC_CP, SOCIETE.SOC_VILLE, " & _
                " DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+ DOMICILIATION_SOCIETE.DOS_COMPTE +' '+ DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB," & _
                " DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_SIEGE, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR," & _
                " DOMICILIATION_SOCIETE.DOS_ACC,DOMICILIATION_SOCIETE.DOS_ACC_DATE,  CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE)" & _
                " INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intCodeDossierCBDeReference & " AND NO_EMETTEUR.APPL_CODE = 'TPFW' ;"

                ' The company data lives in the company module's database, not the portfolio one.
                tableSocieteDeReference = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLSocieteElementDeReference, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                ' No domiciliation with a 'TPFW' emitter number means no report.
                If CBool(tableSocieteDeReference Is Nothing) OrElse CBool(tableSocieteDeReference IsNot Nothing) AndAlso CBool(tableSocieteDeReference.Rows.Count = 0) Then
                    Rapport = Nothing
                    Exit Sub
                End If

                ' Builds the address block: SOC_AD1 and then SOC_AD2 (only when not empty) on
                ' their own lines, then postcode and city on one line. Example: "1 rue X", "",
                ' "75001", "Paris" gives "1 rue X" & vbCr & "75001 Paris".
                strDernIdentifiantDeReference = ""
                If tableSocieteDeReference.Rows(0).Item("SOC_AD1") IsNot System.DBNull.Value Then
                    strDernIdentifiantDeReference = tableSocieteDeReference.Rows(0).Item("SOC_AD1").ToString & vbCr
                End If

                If Not (tableSocieteDeReference.Rows(0).Item("SOC_AD2") Is System.DBNull.Value) _
                    AndAlso tableSocieteDeReference.Rows(0).Item("SOC_AD2").ToString <> "" Then
                    strDernIdentifiantDeReference = strDernIdentifiantDeReference & tableSocieteDeReference.Rows(0).Item("SOC_AD2").ToString & vbCr
                End If

                If Not (tableSocieteDeReference.Rows(0).Item("SOC_CP") Is System.DBNull.Value) Then
                    strDernIdentifiantDeReference = strDernIdentifiantDeReference & tableSocieteDeReference.Rows(0).Item("SOC_CP").ToString & " "
                End If
                If Not (tableSocieteDeReference.Rows(0).Item("SOC_VILLE") Is System.DBNull.Value) Then
                    strDernIdentifiantDeReference = strDernIdentifiantDeReference & tableSocieteDeReference.Rows(0).Item("SOC_VILLE").ToString
                End If

                ' gstrTriBordereaux is read as four characters: field 1, direction 1, field 2,
                ' direction 2. For a field, "1" means EFF_RS, "2" means EFF_ECHEANCE and any other
                ' character means EFF_MONTANT. The string needs at least four characters, or
                ' Substring throws ArgumentOutOfRangeException.
                aRteNomHistoriqueTri1 = "EFF_MONTANT"

                If General.gstrTriBordereaux.Substring(0, 1) = "1" Then
                    aRteNomHistoriqueTri1 = "EFF_RS"
                ElseIf General.gstrTriBordereaux.Substring(0, 1) = "2" Then
                    aRteNomHistoriqueTri1 = "EFF_ECHEANCE"
                End If

                aRteNomHistoriqueTri2 = "EFF_MONTANT"

                If General.gstrTriBordereaux.Substring(2, 1) = "1" Then
                    aRteNomHistoriqueTri2 = "EFF_RS"
                ElseIf General.gstrTriBordereaux.Substring(2, 1) = "2" Then
                    aRteNomHistoriqueTri2 = "EFF_ECHEANCE"
                End If

                arrNomHistoriqueTri = New String() {aRteNomHistoriqueTri1, aRteNomHistoriqueTri2}
                ReDim arrTri(1)
                ReDim arrTriInstruction(1)

                arrTri(0) = aRteNomHistoriqueTri1
                arrTri(1) = aRteNomHistoriqueTri2

                ' For a direction, "0" means ascending and anything else descending. Example:
                ' "1020" sorts by EFF_RS ascending, then EFF_ECHEANCE ascending.
                arrTriInstruction(0) = IIf(General.gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
                arrTriInstruction(1) = IIf(General.gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)


                ' Nothing here is DateTime.MinValue, the marker that the constructor call tests to
                ' print the blank "____/____/______" when no acceptance date exists.
                dtmDateAcceptationHistorique = Nothing
                If tableSocieteDeReference.Rows(0).Item("DOS_ACC_DATE") IsNot System.DBNull.Value Then
                    dtmDateAcceptationHistorique = tableSocieteDeReference.Rows(0).Item("DOS_ACC_DATE")
                End If

                strDateRemiseHistorique = ""
                If drwLibreDossierDeReference.Item("REE_DATE") IsNot System.DBNull.Value Then
                    ' Dates are formatted with ToShortDateString, which follows the current
                    ' culture.
                    strDateRemiseHistorique = CDate(drwLibreDossierDeReference.Item("REE_DATE")).ToShortDateString
                End If

                strDateValeurHistorique = ""
                If drwLibreDossierDeReference.Item("REE_DATEVAL") IsNot System.DBNull.Value Then
                    strDateValeurHistorique = CDate(drwLibreDossierDeReference.Item("REE_DATEVAL")).ToShortDateString
                End If

                ' Every nullable field is mapped to a default before the call: "" for text, False
                ' for DOS_ACC and 0 for the amount. The flag for the simplified slip and the media
                ' code are passed as strings.
                Rapport = New XR_PORT_Historique(tableDonnees, strDernIdentifiantDeReference, CStr(gblnEditerBordereauSimplifie), IIf(tableSocieteDeReference.Rows(0).Item("SOC_NOM") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("SOC_NOM")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_NUMFAX") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("DOS_NUMFAX")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_AGENCE") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("DOS_AGENCE")), IIf(tableSocieteDeReference.Rows(0).Item("RIB") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("RIB")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_BANQUE") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("DOS_BANQUE")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_SIEGE") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("DOS_SIEGE")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_EMETTEUR") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("DOS_EMETTEUR")), IIf(tableSocieteDeReference.Rows(0).Item("CONTACT") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("CONTACT")), IIf(tableSocieteDeReference.Rows(0).Item("CTC_TEL") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("CTC_TEL")), IIf(tableSocieteDeReference.Rows(0).Item("CTC_FAX") Is System.DBNull.Value, "", tableSocieteDeReference.Rows(0).Item("CTC_FAX")), IIf(tableSocieteDeReference.Rows(0).Item("DOS_ACC") Is System.DBNull.Value, False, tableSocieteDeReference.Rows(0).Item("DOS_ACC")), IIf(drwLibreDossierDeReference.Item("TYR_CODE") Is System.DBNull.Value, "", drwLibreDossierDeReference.Item("TYR_CODE")), IIf(drwLibreDossierDeReference.Item("REE_REFERENCE") Is System.DBNull.Value, "", drwLibreDossierDeReference.Item("REE_REFERENCE")), CStr(General.gintMediaUtilise), IIf(drwLibreDossierDeReference.Item("EFF_MONTANT") Is System.DBNull.Value, 0, drwLibreDossierDeReference.Item("EFF_MONTANT")), IIf(drwLibreDossierDeReference.Item("NB_EFFETS") Is System.DBNull.Value, "", drwLibreDossierDeReference.Item("NB_EFFETS")), IIf(dtmDateAcceptationHistorique = Nothing, "____/____/______", dtmDateAcceptationHistorique.ToShortDateString()), strDateRemiseHistorique, strDateValeurHistorique, arrTri, arrTriInstruction)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        End Select
    End Sub

    ''' <summary>
    ''' Adds a SOC_NOM column to objTableDonnees, fills it for every row from the SOCIETE table, and
    ''' builds the report of debits coming due with gintDelaiRappel.
    ''' </summary>
    Private Sub CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()

        Dim drwLigne As DataRow
        Dim tableNomSociete As DataTable
        Dim strRequete As String

        strRequete = "SELECT DISTINCTROW SOC_CODE, SOC_NOM FROM SOCIETE "

        'Tenir compte de la sécurité par rapport aux sociétés
        If General.gblnRestreindreSociete Then
            strRequete = strRequete & " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        strRequete = strRequete & ";"

        tableNomSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The column must not already exist in objTableDonnees, otherwise Columns.Add throws a
        ' DuplicateNameException.
        objTableDonnees.Columns.Add(New DataColumn("SOC_NOM"))

        ' Integer Nothing is 0. A lookup happens only when SOC_CODE differs from the previous
        ' row's, so rows with codes 3, 3, 5 cause lookups for 3 and 5 only. Rows grouped by
        ' company therefore cost one lookup per group.
        Dim intCodeSocieteEnCours As Integer = Nothing
        Dim strNomSociete As String = ""
        For Each drwLigne In objTableDonnees.Rows
            ' DirectCast requires SOC_CODE to hold a boxed Integer; any other type throws an
            ' InvalidCastException.
            If CDbl(DirectCast(drwLigne("SOC_CODE"), Integer).ToString) <> intCodeSocieteEnCours Then
                Dim strFiltre As String = "SOC_CODE = " & DirectCast(drwLigne.Item("SOC_CODE"), Integer).ToString
                Dim strTriDonnees As String = "SOC_CODE"
                Dim arrDonnees() As DataRow
                arrDonnees = tableNomSociete.Select(strFiltre, strTriDonnees, DataViewRowState.CurrentRows)
                ' A code missing from the lookup table, for example one excluded by the company
                ' restriction, stops the whole report with Rapport set to Nothing. Rows already
                ' processed keep their filled SOC_NOM.
                If arrDonnees.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCodeSocieteEnCours = drwLigne.Item("SOC_CODE")
                    strNomSociete = arrDonnees(0).Item("SOC_NOM")
                End If
            End If
            ' Each row gets the name of the last company looked up, which is correct only because
            ' the lookup runs whenever the code changes.
            drwLigne.Item("SOC_NOM") = strNomSociete
        Next drwLigne

        Rapport = New XR_PREL_PrelevementsAExecution(objTableDonnees, gintDelaiRappel, CStr(gblnAfficherEquivalent))
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
    End Sub


End Module
