' Builds the DevExpress report for several direct-debit screens and stores it in the module's
' shared Rapport. Each builder first checks strEtatSpecial. When it is Nothing, the builder
' gathers rows, either by querying the direct-debit database or by reading the table already shown
' in DataGrid1. It reads the search criteria, calls RecupererTriFrame2, and then turns strChampTri
' into three sort keys with their orders before constructing the report. Any other strEtatSpecial
' value sends control to the matching special-report builder instead. strChampTri, strSensTri,
' SensTriDevExpress and strEtatSpecial are module-level state shared by all these methods.
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports TurboDLL


Partial Module Impression

  ''' <summary>
  ''' Chooses one of three outcomes: a detail report for the grid row the user selected, a list
  ''' report filtered by the search criteria, or a special report when strEtatSpecial is set.
  ''' </summary>
  Private Sub CreerReportDocumentPREL_GROUPE_DEST()

    Dim strBaseDonnees As String = "SE_PreW.accdb"
    Dim RsData As DataTable
    Dim strRequete As String
    Dim RsJOB As DataTable

    If (strEtatSpecial Is Nothing) Then

      If blnElementSelectionne = True Then
        'Détails d'un groupe de destinataire
        Dim DrDonnee As DataRow
        ' The selected row must expose ID_DEST, DOD_CODE and PRE_REPERE. The query inserts ID_DEST
        ' and DOD_CODE unquoted, so they are compared as numbers, and quotes PRE_REPERE as text
        ' with its apostrophes doubled.
        Dim DvView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        DrDonnee = DataGrid1.DataGridRecupererLigneSelectionnee(DvView)

        ' DOD_RIB is joined with &, as in the list query below, so a Null bank-detail part
        ' leaves the other parts in DOD_RIB. The
        ' test on REPERE_DESTINATAIRE.DEST_REPERE drops rows with no matching REPERE_DESTINATAIRE,
        ' so the LEFT JOIN behaves as an inner one.
        strRequete = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
          " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, DESTINATAIRE.DEST_TEL, " & _
          " DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CG & ' ' & DOMICILIATION_DESTINATAIRE.DOD_COMPTE & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS DOD_RIB, " & _
          " DOMICILIATION_DESTINATAIRE.DOD_AGENCE ," & _
          " REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_LIBELLE, " & _
          " REPERE_DESTINATAIRE.DEST_REF, REPERE_DESTINATAIRE.DEST_PERIODICITE, REPERE_DESTINATAIRE.DEST_PREMIER_AVP, REPERE_DESTINATAIRE.DEST_NB_AVP, REPERE_DESTINATAIRE.DEST_FIN_AVP, REPERE_DESTINATAIRE.DEST_TOP_DATE " & _
          " FROM (DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
          " WHERE DOMICILIATION_DESTINATAIRE.ID_DEST = " & DrDonnee("ID_DEST").ToString & _
          " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = " & DrDonnee("DOD_CODE").ToString & _
          " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
          " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(DrDonnee("PRE_REPERE").ToString, "'", "''") & "' " & _
          " ORDER BY DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"

        ' The rows come from the direct-debit module's database.
        RsData = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A DBNull PRE_REPERE is passed to the report as an empty string, so the report's repère
        ' parameter is always text.
        Rapport = New XR_PREL_GroupeDestinatairesDetail(RsData, TurboDLL.General.gstrSocieteSelectionne, CStr(IIf(DrDonnee("PRE_REPERE") Is DBNull.Value, "", DrDonnee("PRE_REPERE"))))
        ' Exporting from the preview skips the export-options dialog and asks for the target file
        ' through a save-file dialog.
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
      Else
        'liste des groupes de destinataire

        Dim strRepere As String = CStr(Recherche.RechercheRecupererElementRecherche(0))
        ' The search elements are positional. Index 0 is the repère, 1 and 2 bound the destination
        ' code, 3 and 4 bound the company name, and 5 is the automatic flag. CBool raises an error
        ' if element 5 cannot be converted.
        Dim strDest_Code_Debut = CStr(Recherche.RechercheRecupererElementRecherche(1))
        Dim strDest_Code_Fin = CStr(Recherche.RechercheRecupererElementRecherche(2))
        Dim strDest_RS_Debut = CStr(Recherche.RechercheRecupererElementRecherche(3))
        Dim strDest_RS_Fin = CStr(Recherche.RechercheRecupererElementRecherche(4))
        Dim blnREPERE_AUTOMATIQUE = CBool(Recherche.RechercheRecupererElementRecherche(5))

        ' The query is restricted to the selected company and to the chosen repère. The equality
        ' on DEST_REPERE drops domiciliations that have no repère row.
        strRequete = "SELECT SOCIETE_DESTINATAIRE.SOC_CODE, " & _
        " DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
        " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, DESTINATAIRE.DEST_TEL, " & _
        " DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
        " DOMICILIATION_DESTINATAIRE.DOD_CB  & ' ' &  DOMICILIATION_DESTINATAIRE.DOD_CG & ' ' & DOMICILIATION_DESTINATAIRE.DOD_COMPTE & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS DOD_RIB, " & _
        " DOMICILIATION_DESTINATAIRE.DOD_AGENCE ," & _
        " REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_AUTO, " & _
        " REPERE_DESTINATAIRE.DEST_LIBELLE, REPERE_DESTINATAIRE.DEST_REF, REPERE_DESTINATAIRE.DEST_PERIODICITE, REPERE_DESTINATAIRE.DEST_PREMIER_AVP, REPERE_DESTINATAIRE.DEST_NB_AVP, REPERE_DESTINATAIRE.DEST_FIN_AVP, REPERE_DESTINATAIRE.DEST_TOP_DATE " & _
        " FROM ((DOMICILIATION_DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE) INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST) INNER JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST " & _
        " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & General.gintSocieteSelectionne.ToString & _
        " AND REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(strRepere, "'", "''") & "'"

        ' Each bound is appended only when it is non-empty, so a blank field leaves that side of
        ' the range open. For example, a start of "A" with an empty end adds only DEST_RS>='A'.
        ' The comparisons are on text, so "10" sorts before "9".
        If strDest_Code_Debut <> "" Then strRequete = strRequete & " AND DESTINATAIRE.DEST_CODE>='" & Replace(strDest_Code_Debut, "'", "''") & "'"
        If strDest_Code_Fin <> "" Then strRequete = strRequete & " AND DESTINATAIRE.DEST_CODE<='" & Replace(strDest_Code_Fin, "'", "''") & "'"
        If strDest_RS_Debut <> "" Then strRequete = strRequete & " AND DESTINATAIRE.DEST_RS>='" & Replace(strDest_RS_Debut, "'", "''") & "'"
        If strDest_RS_Fin <> "" Then strRequete = strRequete & " AND DESTINATAIRE.DEST_RS<='" & Replace(strDest_RS_Fin, "'", "''") & "'"
        ' With the automatic flag set, only repères that have a periodicity are kept.
        If blnREPERE_AUTOMATIQUE = True Then strRequete = strRequete & " AND REPERE_DESTINATAIRE.DEST_REPERE IS NOT NULL AND DEST_PERIODICITE IS NOT NULL "

        ' This ORDER BY only orders the fetched rows. The report's own grouping and sorting come
        ' from arrstrSort and arrSort below.
        strRequete = strRequete & " ORDER BY DESTINATAIRE.DEST_RS, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_REPERE ;"
        RsJOB = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' RecupererTriFrame2 runs before the Select, which reads strChampTri and
        ' SensTriDevExpress.
        RecupererTriFrame2()
        ' There are three sort levels. Level 0 uses the user's direction. Levels 1 and 2 use fixed
        ' XRColumnSortOrder values, where 0 is None, 1 is Ascending and 2 is Descending.
        Dim arrSort(2) As DevExpress.XtraReports.UI.XRColumnSortOrder, arrstrSort(2) As String

        ' The grid's PRE_* field names are translated to the DEST_* columns this query returns.
        ' The translated name overwrites the shared strChampTri. For example, PRE_MONTANT becomes
        ' DEST_MONTANT in the user's direction, then DEST_RS ascending, then DEST_CODE ascending.
        Select Case strChampTri
          Case "PRE_MONTANT"

            strChampTri = "DEST_MONTANT"
            Dim arrStSrt() As String = {strChampTri, "DEST_RS", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_RS" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 1 : arrSort(2) = 1

          Case "PRE_LIBELLE"
            strChampTri = "DEST_LIBELLE"
            Dim arrStSrt() As String = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = "DEST_MONTANT"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 1 : arrSort(2) = 2

          Case "PRE_REF"
            strChampTri = "DEST_REF"
            Dim arrStSrt() As String = {strChampTri, "DEST_CODE", "DEST_MONTANT"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = "DEST_MONTANT"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 1 : arrSort(2) = 2

          ' Periodicity uses only two keys. The third slot is left as a null string with order 0,
          ' meaning no sorting.
          Case "PRE_AUTO"
            strChampTri = "DEST_PERIODICITE"
            Dim arrStSrt() As String = {strChampTri, "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = vbNullString
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 1 : arrSort(2) = 0

          Case "PRE_RS"
            strChampTri = "DEST_RS"
            Dim arrStSrt() As String = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_MONTANT" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 2 : arrSort(2) = 1

          ' Any unrecognised field falls back to DEST_CODE. The third key repeats DEST_CODE.
          Case Else
            strChampTri = "DEST_CODE"
            Dim arrStSrt() As String = {strChampTri, "DEST_MONTANT", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_MONTANT" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 2 : arrSort(2) = 1
        End Select

        ' The Boolean flag reaches the report as the text "True" or "False".
        Rapport = New XR_PREL_GroupeDestinatairesListe(RsJOB, strDest_RS_Debut, strDest_RS_Fin, strDest_Code_Debut, strDest_Code_Fin, CStr(blnREPERE_AUTOMATIQUE), strRepere, TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, arrstrSort, arrSort)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
      End If
    Else

      ' With a special state set, the detail and list reports are not built. Any state other than
      ' the two named ones produces the destinations report.
      Select Case strEtatSpecial
        Case "PrelAExecution"
          CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()
        Case "PrelAutoEcheance"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
        Case Else
          CreerReportDocumentPREL_DESTINATAIRES()
      End Select

    End If

  End Sub

  ''' <summary>
  ''' Builds the automatic-generation report from the rows already loaded in the grid, without
  ''' querying the database.
  ''' </summary>
  Private Sub CreerReportDocumentPREL_GENERATION_AUTOMATIQUE()

    Dim strREQUETE As String = "SE_PreW.accdb"
    Dim RsData As DataTable
    Dim arrResultRech() As Object = {"", ""}

    If (strEtatSpecial Is Nothing) Then

      RsData = New DataTable

      RsData = DataGrid1.DataGridRecupererTable()

      ' Replaces the default {"", ""} with the search elements. At least two elements are needed,
      ' because both index 0 and index 1 go to the report.
      arrResultRech = Recherche.RechercheRecupererElementRecherche
      ' When the first element is not a date, it becomes the month after today, written as the
      ' month name and four-digit year in lowercase. The month name follows the current culture.
      If Not IsDate(arrResultRech(0)) Then arrResultRech(0) = Format(Today.AddMonths(1), "MMMM yyyy").ToLower
      RecupererTriFrame2()
      Dim arrSort(2) As DevExpress.XtraReports.UI.XRColumnSortOrder, arrstrSort(2) As String
      ' The grid table already uses PRE_* columns, so strChampTri keeps its value here. Only the
      ' fallback case rewrites it to DEST_CODE.
      Select Case strChampTri

        Case "PRE_MONTANT"
          Dim arrStSrt() As String = {strChampTri, "PRE_EXECUTION", "DEST_CODE"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_EXECUTION" : arrstrSort(2) = "DEST_CODE"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1

        Case "PRE_EXECUTION"
          Dim arrStSrt() As String = {strChampTri, "PRE_MONTANT", "DEST_CODE"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_MONTANT" : arrstrSort(2) = "DEST_CODE"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1

        ' Repère, label and reference sort the same way: the chosen field first, then DEST_CODE,
        ' then PRE_MONTANT, with both secondary keys ascending.
        Case "PRE_REPERE", "PRE_LIBELLE", "PRE_REF"
          Dim arrStSrt() As String = {strChampTri, "DEST_CODE", "PRE_MONTANT"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = "PRE_MONTANT"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1

        Case "PRE_RS"
          Dim arrStSrt() As String = {strChampTri, "PRE_EXECUTION", "PRE_MONTANT"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_EXECUTION" : arrstrSort(2) = "PRE_MONTANT"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1

        Case Else
          strChampTri = "DEST_CODE"
          Dim arrStSrt() As String = {strChampTri, "PRE_EXECUTION", "PRE_MONTANT"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_EXECUTION" : arrstrSort(2) = "PRE_MONTANT"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1
      End Select

      ' gblnAfficherEquivalent is passed as its text form, and the month text is passed as a
      ' string.
      Rapport = New XR_PREL_GenerationAuto(RsData, CStr(General.gblnAfficherEquivalent), strChampTri, CStr(arrResultRech(0)), CStr(arrResultRech(1)), strSensTri, arrstrSort, arrSort)

      Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
      Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
    Else

      Select Case strEtatSpecial
        Case "PrelAExecution"
          CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()
        Case "PrelAutoEcheance"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
        Case Else
          ' strEtatSpecial is set before the call so the pending-debits builder sees the
          ' "RemisePrelevement" state. The value is still set when this method returns.
          strEtatSpecial = "RemisePrelevement"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
      End Select

    End If

  End Sub

  ''' <summary>
  ''' Builds the grouped-debits report from the grid's current table, using a single search element.
  ''' </summary>
  Private Sub CreerReportDocumentPREL_PRELEVEMENTS_GROUPES()

    Dim strREQUETE As String = "SE_PreW.accdb"
    Dim RsData As DataTable
    Dim arrResultRech() As Object = {""}

    If (strEtatSpecial Is Nothing) Then
      RsData = New DataTable

      RsData = DataGrid1.DataGridRecupererTable()

      arrResultRech = Recherche.RechercheRecupererElementRecherche
      RecupererTriFrame2()
      Dim arrSort(2) As DevExpress.XtraReports.UI.XRColumnSortOrder, arrstrSort(2) As String
      Select Case strChampTri
        ' Sorting by amount uses only two keys, the amount and DEST_CODE ascending. The third key
        ' is disabled with order 0.
        Case "PRE_MONTANT"
          Dim arrStSrt() As String = {strChampTri, "DEST_CODE"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = vbNullString

          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 0
        ' Label and reference sort by the chosen field, then DEST_CODE ascending, then PRE_MONTANT
        ' descending.
        Case "PRE_LIBELLE", "PRE_REF"

          Dim arrStSrt() As String = {strChampTri, "DEST_CODE", "PRE_MONTANT"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "DEST_CODE" : arrstrSort(2) = "PRE_MONTANT"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 2

        Case "PRE_RS"
          Dim arrStSrt() As String = {strChampTri, "PRE_MONTANT", "DEST_CODE"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_MONTANT" : arrstrSort(2) = "DEST_CODE"
          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 1

        ' The default sort is DEST_CODE, then PRE_MONTANT ascending, with no third key.
        Case Else
          strChampTri = "DEST_CODE"
          Dim arrStSrt() As String = {strChampTri, "PRE_MONTANT"}
          arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_MONTANT" : arrstrSort(2) = vbNullString

          arrSort(0) = SensTriDevExpress
          arrSort(1) = 1 : arrSort(2) = 0
      End Select

      ' Only the first search element is passed to the report.
      Rapport = New XR_PREL_PrelevementsGroupes(RsData, TurboDLL.General.gstrSocieteSelectionne, CStr(General.gblnAfficherEquivalent), strChampTri, strSensTri, CStr(arrResultRech(0)), arrstrSort, arrSort)

      Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
      Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

    Else

      Select Case strEtatSpecial
        Case "PrelAExecution"
          CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()
        Case "PrelAutoEcheance"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
        Case Else
          strEtatSpecial = "RemisePrelevement"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
      End Select

    End If

  End Sub

  ''' <summary>
  ''' A selected row delegates to the pending-debits builder. Without a selection, the builder runs
  ''' the SQL that the search panel has already composed.
  ''' </summary>
  Private Sub CreerReportDocumentPREL_EN_COURS()

    Dim strREQUETE As String = "SE_PreW.accdb"
    Dim RsData As DataTable
    Dim arrResultRech() As Object

    If (strEtatSpecial Is Nothing) Then

      If blnElementSelectionne = True Then
        CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
      Else
        ' The query text comes from the search panel, so the rows match what that panel's filter
        ' selects.
        RsData = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        arrResultRech = Recherche.RechercheRecupererElementRecherche
        'arrResultRech(2) : Type d'affichage irrélevant ici
        RecupererTriFrame2()
        Dim arrSort(2) As DevExpress.XtraReports.UI.XRColumnSortOrder, arrstrSort(2) As String
        Select Case strChampTri
          ' Sorting by these fields orders by execution date ascending and then by DEST_CODE
          ' ascending.
          Case "PRE_MONTANT", "PRE_LIBELLE", "PRE_REF", "PRE_REPERE"

            Dim arrStSrt() As String = {strChampTri, "PRE_EXECUTION", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_EXECUTION" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 1 : arrSort(2) = 1
          ' DEST_CODE and PRE_RS are listed explicitly so that choosing them keeps strChampTri.
          ' They are followed by PRE_MONTANT descending and DEST_CODE ascending.
          Case "DEST_CODE", "PRE_RS"
            Dim arrStSrt() As String = {strChampTri, "PRE_MONTANT", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_MONTANT" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 2 : arrSort(2) = 1

          ' Any other field falls back to the execution date.
          Case Else
            strChampTri = "PRE_EXECUTION"
            Dim arrStSrt() As String = {strChampTri, "PRE_MONTANT", "DEST_CODE"}
            arrstrSort(0) = strChampTri : arrstrSort(1) = "PRE_MONTANT" : arrstrSort(2) = "DEST_CODE"
            arrSort(0) = SensTriDevExpress
            arrSort(1) = 2 : arrSort(2) = 1
        End Select

        ' The report receives the first two search elements. Element 2 is not used.
        Rapport = New XR_PREL_EnCours(RsData, TurboDLL.General.gstrSocieteSelectionne, CStr(arrResultRech(0)), CStr(arrResultRech(1)), strTri, strSensTri, arrstrSort, arrSort)

        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
      End If
    Else
      ' Only two special states are handled here. For any other value, this method builds nothing
      ' and leaves Rapport as it was.
      Select Case strEtatSpecial
        Case "PrelAExecution"
          CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()
        Case "PrelAutoEcheance"
          CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
      End Select
    End If

  End Sub

End Module
