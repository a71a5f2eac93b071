' Builds the print report for the Prélèvement module and stores it in the shared Rapport field.
' With no special state set, it takes one of two paths. If an element is selected, it loads that
' recipient's domiciliations and references for a detail report. Otherwise it loads every
' recipient of the selected company, narrows the list with criteria from the search panel when one
' is present, and passes those criteria and the sort settings to a list report. Special states
' either hand off to other builders or wrap data already held in module fields.
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL

Partial Module Impression

    'Derniere modif de la doc:  19/02/09     
    'Résumé : Fonction de création du rapport standart associé au module

#Region "Prélèvement"
    Private Sub CreerReportDocumentPREL_DESTINATAIRES()
        'DEBUT: Rapport
        Dim strNomRapport As String = "SE_PreW.accdb"

        ' When strEtatSpecial is Nothing the standard report is built; any other value selects one
        ' of the special reports further down.
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                Dim strSQL As String
                Dim objDonnees As DataTable
                ' The LEFT JOIN keeps domiciliations that have no reference row, so their REPERE
                ' columns come back null. DOD_RIB joins the four bank fields with single spaces.
                ' The selected id filters both tables.
                strSQL = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " _
                & " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, DESTINATAIRE.DEST_TEL, " _
                & " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB + ' ' + DOMICILIATION_DESTINATAIRE.DOD_CG + ' ' + DOMICILIATION_DESTINATAIRE.DOD_COMPTE  " _
                & " + ' ' + DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS DOD_RIB, " _
                & " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_REPERE, " _
                & "REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_AUTO " _
                & " FROM (DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " _
                & " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = " & General.gintIdElementSelectionne.ToString _
                & " AND DESTINATAIRE.ID_DEST = " & General.gintIdElementSelectionne.ToString _
                & " ORDER BY DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"


                objDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

                Rapport = New XR_PREL_DestinatairesDetail(objDonnees, TurboDLL.General.gstrSocieteSelectionne)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            Else
                Dim strSQL As String
                Dim objDonnees As DataTable
                ' Nine empty defaults let the list constructor below read indexes 2 to 7 even
                ' without a search panel. Index 8 is then not "True", so blnRepere stays False.
                Dim ParamRech() As Object = {"", "", "", "", "", "", "", "", ""}
                Dim blnRepere As Boolean = False
                ' The company filter opens the WHERE clause so that each search criterion below
                ' can simply be appended with AND.
                strSQL = "SELECT SOCIETE_DESTINATAIRE.SOC_CODE, " _
                & " DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " _
                & " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, DESTINATAIRE.DEST_TEL, " _
                & " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB + ' ' + DOMICILIATION_DESTINATAIRE.DOD_CG + ' ' + DOMICILIATION_DESTINATAIRE.DOD_COMPTE  " _
                & " + ' ' + DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS DOD_RIB, " _
                & " DOMICILIATION_DESTINATAIRE.DOD_AGENCE , REPERE_DESTINATAIRE.DEST_REPERE, " _
                & "REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_AUTO, " _
                & " REPERE_DESTINATAIRE.DEST_PERIODICITE, REPERE_DESTINATAIRE.DEST_PREMIER_AVP, REPERE_DESTINATAIRE.DEST_NB_AVP, REPERE_DESTINATAIRE.DEST_FIN_AVP, REPERE_DESTINATAIRE.DEST_TOP_DATE " _
                & " FROM ((DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " _
                & " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & General.gintSocieteSelectionne.ToString
                Dim strCritereRech As String = ""

                ' Index layout: 0 is the flag for an exact reference filter whose value sits in 1.
                ' Indexes 2/3 bound the postal code, 4/5 the company name and 6/7 the code. Index
                ' 8 is "True" to keep only scheduled references. Bounds are inclusive text
                ' comparisons, and single quotes are doubled before insertion.
                If Recherche.RecherchePanelRecherchePresent() Then 'Si le module Recherche est présent on l'exécute sinon il n'y aura aucun filtre
                    ParamRech = Recherche.RechercheRecupererElementRecherche()
                    If ParamRech(8).ToString = "True" Then blnRepere = True
                    ' Index 0 must hold text that CBool can convert, such as "True" or "False".
                    If CBool(ParamRech(0).ToString) Then
                        ' A reference typed as AB'C is sent as 'AB''C'. The raw value is kept for
                        ' display on the report.
                        strSQL &= " AND REPERE_DESTINATAIRE.DEST_REPERE='" & ParamRech(1).ToString.Replace("'", "''") & "'"
                        strCritereRech = CStr(ParamRech(1))
                    End If
                    ' Each bound is added only when it is non-empty, so one side can be used
                    ' alone. For example, 6 = "C100" with 7 empty keeps codes from C100 upward.
                    If CStr(ParamRech(6)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_CODE>='" & ParamRech(6).ToString.Replace("'", "''") & "'"
                    End If
                    If CStr(ParamRech(7)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_CODE<='" & ParamRech(7).ToString.Replace("'", "''") & "'"
                    End If
                    If CStr(ParamRech(4)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_RS>='" & ParamRech(4).ToString.Replace("'", "''") & "'"
                    End If
                    If CStr(ParamRech(5)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_RS<='" & ParamRech(5).ToString.Replace("'", "''") & "'"
                    End If
                    If CStr(ParamRech(2)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_CP>='" & ParamRech(2).ToString.Replace("'", "''") & "'"
                    End If
                    If CStr(ParamRech(3)) <> "" Then
                        strSQL &= " AND DESTINATAIRE.DEST_CP<='" & ParamRech(3).ToString.Replace("'", "''") & "'"
                    End If
                    If blnRepere Then
                        ' This drops rows where the LEFT JOIN found no reference, and reference
                        ' rows with no periodicity.
                        strSQL &= " AND REPERE_DESTINATAIRE.DEST_REPERE IS NOT NULL AND DEST_PERIODICITE IS NOT NULL "
                    End If

                End If

                ' This SQL order only shapes the returned rows; the report receives its own
                ' two-level sort below.
                strSQL &= " ORDER BY DESTINATAIRE.DEST_RS, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"

                objDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

                Dim strNomChampTri() As String
                Dim SensTri() As DevExpress.XtraReports.UI.XRColumnSortOrder

                ' le tableau d'affichage doit être trié par rs ou code client selon ce dernier tri
                RecupererTriFrame2()
                ' Two sort levels are built from strChampTri and SensTriDevExpress, which are read
                ' after RecupererTriFrame2 runs. The second level is always ascending.
                ReDim strNomChampTri(1)
                ReDim SensTri(1)


                ' Only "DEST_RS" stays the primary sort. Any other value is rewritten to
                ' "DEST_CODE", with the name as tiebreaker. For example, "DEST_CP" becomes
                ' DEST_CODE then DEST_RS.
                Select Case strChampTri

                    Case "DEST_RS"
                        Dim Tri() As String = {strChampTri, "DEST_CODE"}
                        strNomChampTri(0) = strChampTri
                        strNomChampTri(1) = "DEST_CODE"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    Case Else
                        strChampTri = "DEST_CODE"
                        Dim Tri() As String = {strChampTri, "DEST_RS"}
                        strNomChampTri(0) = strChampTri
                        strNomChampTri(1) = "DEST_RS"
                        SensTri(0) = SensTriDevExpress
                        SensTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End Select

                ' The filter values are passed as text, even when empty. blnRepere becomes "True"
                ' or "False", and strCritereRech is empty unless an exact reference filter was
                ' applied.
                Rapport = New XR_PREL_DestinatairesListe(objDonnees, ParamRech(2).ToString, ParamRech(3).ToString, ParamRech(4).ToString, ParamRech(5).ToString, _
                                                         ParamRech(6).ToString, ParamRech(7).ToString, strCritereRech, CStr(blnRepere), TurboDLL.General.gstrSocieteSelectionne, strChampTri, _
                                                         strSensTri, strNomChampTri, SensTri)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            ' A value not listed here leaves Rapport as it was before the call.
            Select Case strEtatSpecial
                Case "PrelAExecution"
                    ' These two states are handed over entirely; no export settings are applied
                    ' here for them.
                    CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()

                Case "PrelAutoEcheance"
                    CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()

                Case "FormulaireDest"
                    ' strTabElements is read from module state and is not filled by this sub.
                    Rapport = New XR_PREL_FormulaireDestinataire(strTabElements)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                    ' strIndexAide is set only by the form and schedule states; the other branches
                    ' leave it unchanged.
                    strIndexAide = "#Formulaire"

                Case "EcheancierDest"
                    strIndexAide = "#Echeancier"
                    ' The flag is passed as its text form, "True" or "False".
                    Rapport = New XR_PREL_EcheancierDestinataire(objTableDonnees, CStr(General.gblnAfficherEquivalent))
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Case "HistoriqueClient"
                    Dim objLigne As DataRow
                    Dim TotMonnaie As Double = 0
                    ' Each row must hold a MONTANT that CDbl can convert, since every row is added
                    ' to the total.
                    For Each objLigne In objTableDonnees.Rows
                        TotMonnaie = TotMonnaie + CDbl(objLigne.Item("MONTANT"))
                    Next
                    ' The total is passed as text formatted by CStr. The client code comes from
                    ' the first row, so the table needs at least one row.
                    Rapport = New XR_PORT_HistoriqueClient(objTableDonnees, CStr(TotMonnaie), CStr(objTableDonnees.Rows(0).Item("CODE_CLIENT")), False)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End Select
        End If

    End Sub

#End Region
End Module
