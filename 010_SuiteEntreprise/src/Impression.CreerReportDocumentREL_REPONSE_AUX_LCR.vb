' Builds the report for one LCR statement and stores it in Rapport, or sets Rapport to Nothing
' when the statement is not found. It reads the statement and its bills, derives two sort keys
' from the gstrTriBordereaux code, and then reads the company and bank domiciliation linked to the
' statement's DOS_CODE. All of these values go to the XR_REL_ReponseRLCR constructor.
Imports System.Reflection
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Partial Module Impression

  '---------------------------------------------------------------------------------------------------------------------
  Private Sub CreerReportDocumentREL_REPONSE_AUX_LCR()
    Dim strF As String
    Dim dtFichier As DataTable
    Dim dtSociete As DataTable
    Dim objLigneSociete As DataRow
    Dim strSQL As String
    Dim talSortBy() As String
    Dim talColumnSortOrder() As XRColumnSortOrder
    Dim talColumn() As String

    strF = "SE_RELLCRW.accdb"
    ' Only element 4 of this array is used, as an argument to the report constructor.
    Dim tabParamRech() As Object = Recherche.RechercheRecupererElementRecherche()

    ' The LEFT JOIN keeps the statement row even when it has no bills, and the filter on
    ' gintIdElementSelectionne limits the result to that one statement.
    strSQL = "SELECT RELEVE_LCR.REL_LCR_DATE_REMISE, RELEVE_LCR.DOS_CODE, " & _
                    "RELEVE_LCR.ID_RELEVE_LCR, " & _
                    "RELEVE_LCR.REL_LCR_DATE_EXTRAIT, " & _
                    "RELEVE_LCR.REL_LCR_DEVISE, " & _
                    "RELEVE_LCR.REL_LCR_NUM_RELEVE, " & _
                    "RELEVE_LCR.REL_LCR_MONTANT_INITIAL, " & _
                    "RELEVE_LCR.REL_LCR_MONTANT_ACC, " & _
                    "RELEVE_LCR.REL_LCR_MONTANT_REFUS, " & _
                    "LCR_A_PAYER.ID_LCR_A_PAYER, " & _
                    "LCR_A_PAYER.LCR_NOM_TIREUR, " & _
                    "LCR_A_PAYER.LCR_DATE_ECHEANCE, " & _
                    "LCR_A_PAYER.LCR_REF_TIREUR, " & _
                    "LCR_A_PAYER.LCR_REF_TIRE, " & _
                    "LCR_A_PAYER.LCR_ACCEPTATION, " & _
                    "LCR_A_PAYER.LCR_MONTANT_ACC, " & _
                    "LCR_A_PAYER.LCR_MONTANT_REFUS, " & _
                    "LCR_A_PAYER.LCR_MOTIF_REFUS, " & _
                    "LCR_MONTANT_INITIAL " & _
                    "FROM RELEVE_LCR LEFT JOIN LCR_A_PAYER ON RELEVE_LCR.ID_RELEVE_LCR = LCR_A_PAYER.ID_RELEVE_LCR " & _
                    "WHERE RELEVE_LCR.ID_RELEVE_LCR = " & gintIdElementSelectionne & ";"

    dtFichier = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.RELEVELCR, True)
    ' With no row there is nothing to print, so Rapport is cleared and the company query is
    ' skipped.
    If dtFichier Is Nothing OrElse dtFichier.Rows.Count = 0 Then
      Rapport = Nothing
      Exit Sub
    End If

    Dim strTri1, strTri2 As String

    ' gstrTriBordereaux needs at least four characters or Substring throws. Characters 0 and 2
    ' pick the first and second key: 1 is tireur name, 2 is due date, anything else is initial
    ' amount. Characters 1 and 3 give their order: 0 is ascending, anything else descending. For
    ' example, "1021" sorts by LCR_NOM_TIREUR ascending, then LCR_DATE_ECHEANCE descending.
    strTri1 = "LCR_MONTANT_INITIAL"
    If gstrTriBordereaux.Substring(0, 1) = "1" Then
      strTri1 = "LCR_NOM_TIREUR"
    ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
      strTri1 = "LCR_DATE_ECHEANCE"
    End If

    strTri2 = "LCR_MONTANT_INITIAL"
    If gstrTriBordereaux.Substring(2, 1) = "1" Then
      strTri2 = "LCR_NOM_TIREUR"
    ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
      strTri2 = "LCR_DATE_ECHEANCE"
    End If
    talColumn = {strTri1, strTri2}
    ReDim talSortBy(1)
    ReDim talColumnSortOrder(1)
    talSortBy(0) = strTri1
    talSortBy(1) = strTri2
    talColumnSortOrder(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)
    talColumnSortOrder(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", XRColumnSortOrder.Ascending, XRColumnSortOrder.Descending)

    '----- Récupération des informations dans la Société
    strSQL = "SELECT IIF(DOMICILIATION_SOCIETE.DOS_AGENCE Is NULL OR DOMICILIATION_SOCIETE.DOS_AGENCE = '' , " & _
              "DOMICILIATION_SOCIETE.DOS_INTITULE,DOMICILIATION_SOCIETE.DOS_AGENCE) AS DOS_AGENCE, " & _
              "DOMICILIATION_SOCIETE.DOS_CB, " & _
              "DOMICILIATION_SOCIETE.DOS_CG, " & _
              "DOMICILIATION_SOCIETE.DOS_COMPTE, " & _
              "DOMICILIATION_SOCIETE.DOS_CLERIB, " & _
              "SOCIETE.SOC_NOM " & _
              " FROM SOCIETE, DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_CODE = " & DirectCast(dtFichier.Rows(0)("DOS_CODE"), Integer).ToString & " AND SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE;"

    dtSociete = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True)
    ' Assumes the domiciliation exists, because Rows(0) throws on an empty result.
    objLigneSociete = dtSociete.Rows(0)

    ' Null company name and agency become empty strings. The account line joins bank, branch,
    ' account and key with spaces. The row count is the number of bills, or 1 for a statement
    ' without bills because of the LEFT JOIN.
    Rapport = New XR_REL_ReponseRLCR(dtFichier, CStr(IIf(objLigneSociete("SOC_NOM") Is DBNull.Value,
                                                         "",
                                                         objLigneSociete("SOC_NOM"))),
                                             CStr(IIf(objLigneSociete("DOS_AGENCE") Is DBNull.Value,
                                                         "",
                                                         objLigneSociete("DOS_AGENCE"))),
                                             DirectCast(objLigneSociete("DOS_CB"), String) & " " & DirectCast(objLigneSociete("DOS_CG"), String) & " " & DirectCast(objLigneSociete("DOS_COMPTE"), String) & " " & objLigneSociete("DOS_CLERIB").ToString(),
                                             tabParamRech(4), dtFichier.Rows.Count,
                                             talSortBy,
                                             talColumnSortOrder)
    ' Export skips the options dialog and asks for the target file through a save dialog.
    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
  End Sub

End Module
