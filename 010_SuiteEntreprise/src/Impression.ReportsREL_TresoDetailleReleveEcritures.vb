' Builds the DevExpress reports for bank statements, entries, treasury tables, balancing
' transfers, completed reconciliations and SICAV purchases, and stores each one in the module's
' shared Rapport field. The public builders also return that report. The data comes from one of
' three places: the detailed treasury grid, SQL queries on the statement module's database, or the
' entries grid's current view. Search criteria are read by position from
' Recherche.RechercheRecupererElementRecherche. Every report built here turns off the export
' options prompt and saves from print preview through a file dialog; builders with nothing to
' print set Rapport to Nothing or return Nothing.
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL.AccesModules

Partial Module Impression

    ''' <summary>
    ''' When strEtatSpecial is empty, builds the detailed treasury table from the grid's table. When
    ''' it is "DETAIL_ECRITURES", builds the entries detail report instead. Any other value leaves
    ''' Rapport as it was.
    ''' </summary>
    Private Sub CreerReportDocumentREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        If strEtatSpecial = vbNullString Then

            Dim dtTableauTresoGris As DataTable
            dtTableauTresoGris = DataGrid1.DataGridRecupererTable()

            'Récupération des données de la recherche
            Dim lstRech() As Object = Recherche.RechercheRecupererElementRecherche

            ' The TYPE_LIGNE code that marks simple-operation total titles depends on search
            ' criteria 8 and 9. With 8 = False and 9 = True the code is 2, and otherwise it is 1.
            Dim TYPE_LIGNE_TITRE_TOTAL_OPERATIONS_SIMPLES As Integer = 1

            If CBool(lstRech.GetValue(8)) = False Then
                If CBool(lstRech.GetValue(9)) = True Then
                    TYPE_LIGNE_TITRE_TOTAL_OPERATIONS_SIMPLES = 2
                End If
            End If

            'Nombre de de titres de totaux d'opérations simples
            Dim nbTitreTotauxLignesSimples As Integer = 0

            ' Follows the same rule as above for all-accounts total titles: with criterion 8 =
            ' False and 9 = True the code is 4, and otherwise it is 3.
            Dim TYPE_LIGNE_TITRE_TOTAL_TOUS_COMPTES As Integer = 3

            If CBool(lstRech.GetValue(8)) = False Then
                If CBool(lstRech.GetValue(9)) = True Then
                    TYPE_LIGNE_TITRE_TOTAL_TOUS_COMPTES = 4
                End If
            End If

            'Nombre de de titres de totaux de compte
            Dim nbTitreTotauxTousCompte As Integer = 0

            Dim dtrEnr As DataRow
            ' Counts the title rows of each kind. Each row's TYPE_LIGNE must convert to Integer,
            ' so a DBNull in that column raises an exception here.
            For Each dtrEnr In dtTableauTresoGris.Rows
                Dim intTypeLigne As Integer = dtrEnr("TYPE_LIGNE")
                If intTypeLigne = TYPE_LIGNE_TITRE_TOTAL_OPERATIONS_SIMPLES Then
                    nbTitreTotauxLignesSimples = nbTitreTotauxLignesSimples + 1
                End If
                If intTypeLigne = TYPE_LIGNE_TITRE_TOTAL_TOUS_COMPTES Then
                    nbTitreTotauxTousCompte = nbTitreTotauxTousCompte + 1
                End If
            Next

            ' The two counts are passed as strings, together with criteria 0, 4, 2, 10, 5, 6, 7, 8
            ' and 9 in that order and the selected account group's text.
            Rapport = New XR_REL_TableauTresoDetaille2(dtTableauTresoGris, lstRech.GetValue(0), lstRech.GetValue(4), lstRech.GetValue(2), lstRech.GetValue(10), lstRech.GetValue(5), lstRech.GetValue(6), lstRech.GetValue(7), lstRech.GetValue(8), lstRech.GetValue(9), nbTitreTotauxLignesSimples.ToString, nbTitreTotauxTousCompte.ToString, Recherche.lueselectionReleveTabTresoDetailleGroupeDeCompte.Text)

            ' Saving from print preview opens a file dialog directly, with no export options
            ' prompt first.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

        Else

            ' Only this name is handled; the entries detail report takes no data from this method.
            If strEtatSpecial = "DETAIL_ECRITURES" Then
                Rapport = New XR_REL_DetailEcritures
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If

        End If

    End Sub

    ''' <summary>
    ''' Wraps the caller's table in the balancing transfer report, stores it in Rapport and also
    ''' returns it.
    ''' </summary>
    Public Function CreerReportDocumentREL_VIREMENT_EQUILIBRAGE(ByVal dtOperations As DataTable) As XtraReport

        Rapport = New XR_REL_VirementEquilibrage(dtOperations)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Return Rapport

    End Function

    ''' <summary>
    ''' Works the same way as the balancing transfer builder, but for completed reconciliations.
    ''' </summary>
    Public Function CreerReportDocumentREL_RapproEffectues(ByVal dtOperations As DataTable) As XtraReport

        Rapport = New XR_REL_RapproEffectues(dtOperations)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Return Rapport

    End Function

    ''' <summary>
    ''' Returns Nothing, and leaves Rapport unchanged, unless at least one row has a non-zero
    ''' NB_ACHAT. For example, values 0, 0, 3 stop the scan at the third row and the report is
    ''' built.
    ''' </summary>
    Public Function CreerReportDocumentREL_SICAV(ByVal dtOperations As DataTable, ByVal dtDate As Date) As XtraReport

        Dim blnExisteAchatSICAV As Boolean = False
        For Each row As DataRow In dtOperations.Rows
            ' The value goes through ToString before CDbl, so a DBNull becomes an empty string,
            ' which CDbl cannot convert.
            If CDbl(row("NB_ACHAT").ToString) <> 0 Then
                blnExisteAchatSICAV = True
                Exit For
            End If
        Next

        If blnExisteAchatSICAV = False Then
            Return Nothing
        End If

        Rapport = New XR_REL_SICAV(dtOperations, dtDate)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Return Rapport

    End Function

    ''' <summary>
    ''' Builds the statement list report. The LEFT JOIN keeps statements that have no entries as
    ''' rows whose entry columns are null. The filter always restricts to the folder in criterion 10
    ''' and to statement types 0 and 1.
    ''' </summary>
    Private Sub CreerReportDocumentREL_RELEVE()

        Dim strBDD As String = "SE_RelW.accdb"
        'Récupération des données de la recherche
        Dim lstRech() As Object = Recherche.RechercheRecupererElementRecherche

        Dim strRequete As String

        strRequete = "SELECT ECRITURE.ECR_NUM, RELEVE.REL_NUM, ECRITURE.ECR_05, " _
            + "ECRITURE.ECR_COMMENTAIRE, ECR_NUM_04, ECRITURE.ECR_COMPL, " _
            + " ECRITURE.ECR_DATEOPE,ECRITURE.ECR_CODEOPE, ECRITURE.ECR_DATEVAL, ECRITURE.ECR_LIBELLE, " _
            + " ECRITURE.ECR_NUMPIECE,  ECRITURE.ECR_REF, ECRITURE.ECR_MONTANT_TRANSMIS, ECRITURE.ECR_05_CODE, " _
            + " RELEVE.REL_DATE_DEBUT AS REL_DATE_DEBUT, RELEVE.REL_DATE_FIN AS REL_DATE_FIN, RELEVE.REL_DEVISE AS REL_DEVISE, " _
            + " RELEVE.REL_SOLDE_DEBUT AS REL_SOLDE_DEBUT, RELEVE.REL_SOLDE_FIN AS REL_SOLDE_FIN " _
            + "FROM RELEVE LEFT JOIN ECRITURE ON ECRITURE.REL_NUM = RELEVE.REL_NUM " _
            + " WHERE RELEVE.DOS_CODE = " & CDbl(lstRech.GetValue(10)).ToString _
            + " AND RELEVE.REL_TYPE_RELEVE IN (" & 0 & ", " & 1 & ")"

        ' A selected element overrides every date criterion and restricts the query to that one
        ' statement.
        If blnElementSelectionne = True Then
            strRequete = strRequete & " AND RELEVE.REL_NUM = " & General.gintIdElementSelectionne
        Else

            ' Criterion 7 is a month. If the INI key EditionExtraitRestreindreAuMois is "-1" (also
            ' its default when absent), statements that end or start in that month are kept; any
            ' other value keeps only those that end in it. For example, a date of 15 March 2023
            ' matches month 3 of year 2023.
            If lstRech.GetValue(7) IsNot System.DBNull.Value Then

                Dim dtRejet As Date = CDate(lstRech.GetValue(7))
                If General.GBPEuroIni.LireINI("GENERAL", "EditionExtraitRestreindreAuMois", "-1") = "-1" Then
                    strRequete = strRequete _
                        & " AND ((month(RELEVE.REL_DATE_FIN) = " & dtRejet.Month _
                        & " AND year(RELEVE.REL_DATE_FIN) = " & dtRejet.Year & ")" _
                        & " OR (month(RELEVE.REL_DATE_DEBUT) = " & dtRejet.Month _
                        & " AND year(RELEVE.REL_DATE_DEBUT) = " & dtRejet.Year & "))"
                Else
                    strRequete = strRequete _
                        & " AND month(RELEVE.REL_DATE_FIN) = " & dtRejet.Month _
                        & " AND year(RELEVE.REL_DATE_FIN) = " & dtRejet.Year
                End If

            ElseIf lstRech.GetValue(8) IsNot System.DBNull.Value And lstRech.GetValue(9) IsNot System.DBNull.Value Then

                ' With both dates set and the INI value "-1", a statement must start on or after
                ' criterion 8 and end on or before criterion 9, so it lies inside the range.
                ' Otherwise both comparisons are strict: a statement that starts exactly on
                ' criterion 8 gives DateDiff 0 and is excluded.
                If General.GBPEuroIni.LireINI("GENERAL", "EditionExtraitRestreindreAuMois", "-1") = "-1" Then
                    strRequete = strRequete _
                        & " AND DateDiff('d',RELEVE.REL_DATE_DEBUT, " & TurboDLL.General.FormaterDate(lstRech.GetValue(8), False) & ") <= 0" _
                        & " AND DateDiff('d',RELEVE.REL_DATE_FIN, " & TurboDLL.General.FormaterDate(lstRech.GetValue(9), False) & ") >= 0"

                Else
                    strRequete = strRequete _
                        & " AND DateDiff('d',RELEVE.REL_DATE_DEBUT, " & TurboDLL.General.FormaterDate(lstRech.GetValue(8), False) & ") < 0" _
                        & " AND DateDiff('d',RELEVE.REL_DATE_FIN, " & TurboDLL.General.FormaterDate(lstRech.GetValue(9), False) & ") > 0"

                End If

            ElseIf lstRech.GetValue(8) IsNot System.DBNull.Value And lstRech.GetValue(9) Is System.DBNull.Value Then
                'seule la date de début est renseignée

                Dim dtDebutRecherche As Date = CDate(lstRech.GetValue(8))
                ' Keeps statements that start on or after the given start date.
                strRequete = strRequete _
                    & " AND DateDiff('d',RELEVE.REL_DATE_DEBUT, " & TurboDLL.General.FormaterDate(lstRech.GetValue(8), False) & ") <= 0"

            ElseIf lstRech.GetValue(8) Is System.DBNull.Value And lstRech.GetValue(9) IsNot System.DBNull.Value Then
                'seule la date de fin est renseignée

                Dim dtFinRecherche As Date = CDate(lstRech.GetValue(9))
                ' Keeps statements that end on or before the given end date.
                strRequete = strRequete _
                    & " AND DateDiff('d',RELEVE.REL_DATE_FIN, " & TurboDLL.General.FormaterDate(lstRech.GetValue(9), False) & ") >= 0"

            End If
        End If

        ' Two ordered copies of the same filter. Start ascending puts the earliest statement
        ' first, which supplies the opening date and balance. End descending puts the latest
        ' first, which supplies the closing date and balance.
        Dim strRequeteDateDebutReleve As String = strRequete _
            & " ORDER BY RELEVE.REL_DATE_DEBUT ASC, RELEVE.REL_NUM ASC ;"

        'ECR-601
        Dim strRequeteDateFinReleve As String = strRequete _
            & " ORDER BY RELEVE.REL_DATE_FIN DESC, RELEVE.REL_NUM DESC ;"

        'ECR-601
        strRequete = strRequete & ";"
        ' The unordered query provides the report rows themselves.
        Dim dtOperations As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        ' No matching statement means no report. Because of the LEFT JOIN, a statement without
        ' entries still counts as a row.
        If dtOperations Is Nothing OrElse dtOperations.Rows.Count = 0 Then
            Rapport = Nothing
            Exit Sub
        End If

        'Mise en forme des libellés compl.
        Dim I As Integer
        ' Rewrites ECR_COMPL in place, formatting it according to the row's ECR_05_CODE.
        For I = 0 To dtOperations.Rows.Count - 1
            dtOperations.Rows(I)("ECR_COMPL") = Releves.RelevesMiseEnFormeLibelleComplementaire(dtOperations.Rows(I)("ECR_COMPL"), dtOperations.Rows(I)("ECR_05_CODE"))
        Next

        ' These queries repeat the filter that has just returned rows, which is what row 0 of each
        ' result is read on.
        Dim dtReleveDateDebut As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteDateDebutReleve, ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim dtReleveDateFin As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteDateFinReleve, ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The date and balance columns are converted directly, so a DBNull in them fails the
        ' conversion.
        Dim dtDebut As Date = dtReleveDateDebut.Rows(0)("REL_DATE_DEBUT")
        Dim dblSoldeDebut As Double = dtReleveDateDebut.Rows(0)("REL_SOLDE_DEBUT")
        Dim dtFin As Date = dtReleveDateFin.Rows(0)("REL_DATE_FIN")
        Dim dblSoldeFin As Double = dtReleveDateFin.Rows(0)("REL_SOLDE_FIN")

        ' Passes criteria 0 to 5 and 11, the display-equivalent flag, the period bounds and the
        ' opening and closing balances.
        Rapport = New XR_REL_RelevesListe(dtOperations, General.gblnAfficherEquivalent, lstRech.GetValue(0), lstRech.GetValue(1), lstRech.GetValue(2), lstRech.GetValue(3), lstRech.GetValue(4), lstRech.GetValue(5), lstRech.GetValue(11), dtDebut, dtFin, dblSoldeDebut, dblSoldeFin)
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

    End Sub

    ''' <summary>
    ''' Builds the entries report from the rows shown in the entries grid. It adds text describing
    ''' the search criteria, the chosen sort and the period covered by the operation dates.
    ''' </summary>
    Private Sub CreerReportDocumentREL_ECRITURES()

        Dim strBDD As String = "SE_RelW.accdb"
        'Récupération des données de la recherche
        Dim lstRech() As Object = Recherche.RechercheRecupererElementRecherche

        ' Runs the entries search step with True before asking for the resulting query.
        Recherche.RechercheTraitementRechercheREL_ECRITURES(True)

        ' The query is only tested for Nothing. A Nothing result ends the method and leaves
        ' Rapport unchanged.
        Dim strRequete As String = Recherche.RechercheRecupererRequeteSQL()

        If strRequete Is Nothing Then
            Exit Sub
        End If

        ' DataView.ToTable copies the view's rows with its current filter and sort, so the edits
        ' below do not reach the grid. The cast requires the grid's DataSource to be a DataView.
        Dim dtOperations As DataTable = CType(DataGrid1.gcFrame2ReleveEcritures.DataSource, DataView).ToTable

        'mise en forme libelle complémentaire
        Dim I As Integer
        For I = 0 To dtOperations.Rows.Count - 1
            dtOperations.Rows(I)("ECR_COMPL") = Releves.RelevesMiseEnFormeLibelleComplementaire(dtOperations.Rows(I)("ECR_COMPL"), dtOperations.Rows(I)("ECR_05_CODE"))
        Next

        'nouvelle façon d'afficher les critères de recherche saisis
        Dim strCritere(5) As Object
        ' Every one of the six criterion slots starts as an empty string, so the report always
        ' receives text for each.
        strCritere(0) = ""
        strCritere(1) = ""
        strCritere(2) = ""
        strCritere(3) = ""
        strCritere(4) = ""
        strCritere(5) = ""

        If Recherche.RecherchePanelRecherchePresent Then
            ' Criteria 8 and 9 are amounts, and zero means the amount is not set. For example, 100
            ' and 0 produce "supérieur à 100 EUR". A value that is not numeric fails CDbl.
            If CDbl(lstRech.GetValue(8)) <> 0 Or CDbl(lstRech.GetValue(9)) <> 0 Then
                If CDbl(lstRech.GetValue(8)) <> 0 And CDbl(lstRech.GetValue(9)) <> 0 Then
                    strCritere.SetValue("Recherche par montant entre " & CStr(lstRech.GetValue(8)) & " EUR et " & CStr(lstRech.GetValue(9)) & " EUR", 0)
                ElseIf CDbl(lstRech.GetValue(8)) <> 0 And CDbl(lstRech.GetValue(9)) = 0 Then
                    strCritere.SetValue("Recherche par montant supérieur à " & lstRech.GetValue(8).ToString & " EUR ", 0)
                ElseIf CDbl(lstRech.GetValue(8)) = 0 And CDbl(lstRech.GetValue(9)) <> 0 Then
                    strCritere.SetValue("Recherche par montant inférieur à " & lstRech.GetValue(9).ToString & " EUR ", 0)
                End If
            End If
            ' Criteria 10 and 11 bound the operation date; a DBNull means that bound is not set.
            If lstRech.GetValue(10) IsNot System.DBNull.Value Or lstRech.GetValue(11) IsNot System.DBNull.Value Then
                If lstRech.GetValue(10) IsNot System.DBNull.Value And lstRech.GetValue(11) IsNot System.DBNull.Value Then
                    ' Equal bounds are described as a single date ("au") rather than as a range.
                    If CDate(lstRech.GetValue(10)) = CDate(lstRech.GetValue(11)) Then
                        strCritere.SetValue("Recherche par date d'opération au " & CDate(lstRech.GetValue(10)).ToShortDateString, 1)
                    Else
                        strCritere.SetValue("Recherche par date d'opération entre le " & CDate(lstRech.GetValue(10)).ToShortDateString & " et le " & CDate(lstRech.GetValue(11)).ToShortDateString, 1)
                    End If
                ElseIf lstRech.GetValue(10) IsNot System.DBNull.Value And lstRech.GetValue(11) Is System.DBNull.Value Then
                    strCritere.SetValue("Recherche par date d'opération depuis le " & CDate(lstRech.GetValue(10)).ToShortDateString, 1)
                ElseIf lstRech.GetValue(10) Is System.DBNull.Value And lstRech.GetValue(11) IsNot System.DBNull.Value Then
                    strCritere.SetValue("Recherche par date d'opération jusqu'au " & CDate(lstRech.GetValue(11)).ToShortDateString, 1)
                End If
            End If

            ' Criteria 12 and 13 bound the value date with the same four cases as the operation
            ' date.
            If lstRech.GetValue(12) IsNot System.DBNull.Value Or lstRech.GetValue(13) IsNot System.DBNull.Value Then
                If lstRech.GetValue(12) IsNot System.DBNull.Value And lstRech.GetValue(13) IsNot System.DBNull.Value Then
                    If CDate(lstRech.GetValue(12)) = CDate(lstRech.GetValue(13)) Then
                        strCritere.SetValue("Recherche par date de valeur au " & CDate(lstRech.GetValue(12)).ToShortDateString, 2)
                    Else
                        strCritere.SetValue("Recherche par date de valeur entre le " & CDate(lstRech.GetValue(12)).ToShortDateString & " et le " & CDate(lstRech.GetValue(13)).ToShortDateString, 2)
                    End If
                ElseIf lstRech.GetValue(12) IsNot System.DBNull.Value And lstRech.GetValue(13) Is System.DBNull.Value Then
                    strCritere.SetValue("Recherche par date de valeur depuis le " & CDate(lstRech.GetValue(12)).ToShortDateString, 2)
                ElseIf lstRech.GetValue(12) Is System.DBNull.Value And lstRech.GetValue(13) IsNot System.DBNull.Value Then
                    strCritere.SetValue("Recherche par date de valeur jusqu'au " & CDate(lstRech.GetValue(13)).ToShortDateString, 2)
                End If
            End If
            ' Criteria 14 to 16 are added only when their text is not empty.
            If lstRech.GetValue(14).ToString <> "" Then strCritere.SetValue("Recherche par numéro de pièce : " & lstRech.GetValue(14).ToString, 3)
            If lstRech.GetValue(15).ToString <> "" Then strCritere.SetValue("Recherche par type d'opération détaillé : " & lstRech.GetValue(15).ToString, 4)
            If lstRech.GetValue(16).ToString <> "" Then strCritere.SetValue("Recherche par type d'opération groupé : " & lstRech.GetValue(16).ToString, 5)
        End If

        ' Called before strChampTri and SensTriDevExpress are read below.
        RecupererTriFrame2()

        Dim strSortTitle(3) As String
        Dim xrSortOrder(3) As DevExpress.XtraReports.UI.XRColumnSortOrder
        ' Maps the grid's sort field to report column names. Each case sets a primary key, a
        ' secondary tie-breaker and their directions in strSortTitle and xrSortOrder.
        Select Case strChampTri

            ' LIBREF becomes LIBELLE_LIAISON_ECR, and the other two names get a "_HIDE" suffix;
            ' for example, ECR_DATEVAL becomes ECR_DATEVAL_HIDE. Ties are broken by ECR_NUM_04
            ' ascending.
            Case "LIBREF", "ECR_NUMPIECE", "ECR_DATEVAL"
                If strChampTri = "LIBREF" Then
                    strChampTri = "LIBELLE_LIAISON_ECR"
                Else
                    strChampTri = strChampTri & "_HIDE"
                End If
                Dim strSort() As String = {strChampTri, "ECR_NUM_04"}
                strSortTitle(0) = strChampTri
                strSortTitle(1) = "ECR_NUM_04"
                strSortTitle(2) = Nothing
                strSortTitle(3) = Nothing
                xrSortOrder(0) = SensTriDevExpress
                xrSortOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

            ' A debit sort is done on ECR_MONTANT_TRANSMIS in the opposite direction. For example,
            ' an ascending debit request sorts transmitted amounts in descending order.
            Case "ECR_MONTANT_DEBIT"
                Dim strSortCredit() As String = {"ECR_MONTANT_TRANSMIS", "ECR_NUM_04"}
                strSortTitle(0) = "ECR_MONTANT_TRANSMIS"
                strSortTitle(1) = "ECR_NUM_04"
                strSortTitle(2) = Nothing
                strSortTitle(3) = Nothing
                Dim invSensTriDevExpress As DevExpress.XtraReports.UI.XRColumnSortOrder
                If SensTriDevExpress = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending Then
                    invSensTriDevExpress = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                Else
                    invSensTriDevExpress = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                End If
                xrSortOrder(0) = invSensTriDevExpress
                xrSortOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

            ' Credit and transmitted-amount sorts keep the requested direction on
            ' ECR_MONTANT_TRANSMIS, with ties broken by operation date descending.
            Case "ECR_MONTANT_CREDIT", "ECR_MONTANT_TRANSMIS"
                Dim strSortCredit() As String = {"ECR_MONTANT_TRANSMIS", "ECR_DATEOPE"}
                strSortTitle(0) = "ECR_MONTANT_TRANSMIS"
                strSortTitle(1) = "ECR_DATEOPE"
                strSortTitle(2) = Nothing
                strSortTitle(3) = Nothing
                xrSortOrder(0) = SensTriDevExpress
                xrSortOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

            Case Else
                ' Any other field falls back to ECR_DATEOPE_HIDE. This overwrites strChampTri,
                ' which is also passed to the report.
                strChampTri = "ECR_DATEOPE_HIDE"
                Dim strSortDate() As String = {strChampTri, "ECR_MONTANT_TRANSMIS"}
                strSortTitle(0) = strChampTri
                strSortTitle(1) = "ECR_MONTANT_TRANSMIS"
                strSortTitle(2) = Nothing
                strSortTitle(3) = Nothing
                xrSortOrder(0) = SensTriDevExpress
                xrSortOrder(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None
                xrSortOrder(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.None

        End Select

        ' The period is seeded from the first row with an operation date. With none (an empty
        ' view among them), as for an empty statement list, there is no report to build.
        Dim drDatees() As DataRow = dtOperations.Select("ECR_DATEOPE IS NOT NULL")
        If drDatees.Length = 0 Then
            Rapport = Nothing
            Exit Sub
        End If
        ' Both bounds start at the first dated row, whatever its ECR_05 value, so that row's date
        ' always lies inside the period.
        Dim dtmDateDebut As Date = drDatees(0)("ECR_DATEOPE")
        Dim dtmDateFin As Date = drDatees(0)("ECR_DATEOPE")

        Dim dtrEnr As DataRow
        For Each dtrEnr In dtOperations.Rows

            Dim blnIsLigneManuelle As Boolean
            ' ECR_05 flags a manual line, and a DBNull counts as not manual. Manual lines are
            ' skipped so they do not widen the period.
            If dtrEnr("ECR_05") IsNot System.DBNull.Value Then
                blnIsLigneManuelle = dtrEnr("ECR_05")
            Else
                'l'opération n'est pas une opération manuelle
                blnIsLigneManuelle = False
            End If

            If blnIsLigneManuelle = True Then
                Continue For
            End If

            If dtrEnr("ECR_DATEOPE") Is System.DBNull.Value Then
                Continue For
            End If

            Dim dtmDateOpe As Date = CDate(dtrEnr("ECR_DATEOPE"))

            ' Building each date again with DateSerial drops the time, so comparisons are by
            ' calendar day. For example, a start of 10 May at 12:00 and an operation on 10 May at
            ' 08:00 give 0, so the start stays; an operation on 9 May gives -1, so the start
            ' moves.
            If DateDiff(DateInterval.Day, DateSerial(dtmDateDebut.Year, dtmDateDebut.Month, dtmDateDebut.Day), DateSerial(dtmDateOpe.Year, dtmDateOpe.Month, dtmDateOpe.Day)) < 0 Then
                dtmDateDebut = dtmDateOpe
            End If

            ' The same day-level comparison is used here: a positive difference means the
            ' operation is later, and it becomes the end.
            If DateDiff(DateInterval.Day, DateSerial(dtmDateFin.Year, dtmDateFin.Month, dtmDateFin.Day), DateSerial(dtmDateOpe.Year, dtmDateOpe.Month, dtmDateOpe.Day)) > 0 Then
                dtmDateFin = dtmDateOpe
            End If

        Next

        ' Passes criteria 0 to 7, the sort field and direction text, the six criterion texts, the
        ' period and the sort arrays built above.
        Rapport = New XR_REL_Ecritures(dtOperations, General.gblnAfficherEquivalent, lstRech.GetValue(0), lstRech.GetValue(1), lstRech.GetValue(2), lstRech.GetValue(3), lstRech.GetValue(4), lstRech.GetValue(5), lstRech.GetValue(6), lstRech.GetValue(7), strChampTri, strSensTri, strCritere(0), strCritere(1), strCritere(2), strCritere(3), strCritere(4), strCritere(5), dtmDateDebut, dtmDateFin, strSortTitle, xrSortOrder)

        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

    End Sub

End Module
