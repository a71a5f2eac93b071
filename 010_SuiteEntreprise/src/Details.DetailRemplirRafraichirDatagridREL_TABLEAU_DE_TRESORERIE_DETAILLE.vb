' Fills the detailed cash-flow grid with the entries behind the cell focused in the summary grid.
' It reads the search criteria (dossiers, statement period type, start date) and the focused row's
' group label, line type and column index. From these it builds a date window and a realised or
' forecast status, then queries matching entries from the statement database. Operation codes get
' their labels, and dossier names and currency rates come from sorted views; when placement
' accounts are shown, placement and term-deposit closing rows are added too. Rows go into the
' table behind gcFrame3ReleveTableauTresoDetaille between BeginLoadData and EndLoadData, and the
' info or empty-result label is then set.
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL

Partial Module Details

    Public Sub DetailRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE_DETAILLE()
        Dim dtEcr_Mvt As New DataTable
        Dim creux As Integer = 0
        Dim drv As DataRowView
        Dim bPremiereEcriture As Boolean
        Dim row As DataRow
        Dim colonneSelectionnee As Integer
        Dim nouvelleRow As DataRow
        Dim dtOperation As DataTable
        Dim dtDevise As DataTable
        Dim dvDevise As DataView
        Dim dtDos As DataTable
        Dim dvDos As DataView
        Dim dtSelect As DataTable
        Dim strWhere As String
        Dim strFiltre As String
        Dim strSort As String
        Dim rowseSelect() As DataRow
        Dim strSqlSelect As String
        Dim strInfoCelluleSelectionnee, strCritere As String
        Dim critere(), strDossiers, strTypeDeReleve As String
        Dim infosRecherche() As Object
        Dim strListeCodeOpe As String
        Dim nStatutEcr As Integer
        Dim nType As Integer
        Dim bPlacements As Boolean
        Dim reGen As Boolean
        Dim dateFin, dateTmp As DateTime
        Dim dateDebut As DateTime
        Dim devaux As Double
        Dim ligneDevise As Integer
        bPremiereEcriture = True
        Dim strSqlDevise As String = ""
        strSqlSelect = ""

        dtDos = New DataTable
        dvDos = New DataView

        ' Element 3 is used both as an SQL IN list of dossier codes and, split on commas, to count
        ' the dossiers; element 5 names the period type in French, English or German; element 6 is
        ' the start of the whole report.
        infosRecherche = Recherche.RechercheRecupererElementRecherche()
        strDossiers = CStr(infosRecherche(3))
        strTypeDeReleve = CStr(infosRecherche(5))
        dateDebut = CDate(infosRecherche(6))
        ' More than one element here means several dossiers are selected, which later switches
        ' amounts to rate-converted, truncated values.
        critere = Split(CStr(infosRecherche(3)), ",")
        strCritere = ""
        nStatutEcr = 0
        Try
            ' A focused row with no line type or no group label (or any failure reading the focus)
            ' skips all querying and goes straight to the label update at AfficherResultat.
            If CType(DataGrid1.DatagridRecupererView(), ColumnView).GetFocusedRowCellValue("TYPE_LIGNE") Is DBNull.Value OrElse CType(DataGrid1.DatagridRecupererView(), ColumnView).GetFocusedRowCellValue("NATURE_OPE_IMP") Is DBNull.Value Then
                GoTo AfficherResultat
            End If
            strCritere = CType(DataGrid1.DatagridRecupererView(), ColumnView).GetFocusedRowCellValue("NATURE_OPE_IMP").ToString
            nType = CInt(CType(DataGrid1.DatagridRecupererView(), ColumnView).GetFocusedRowCellValue("TYPE_LIGNE").ToString)
            ' The absolute column index drives the date offset below, so column order in the
            ' summary grid must stay aligned with the period columns.
            colonneSelectionnee = CType(DataGrid1.DatagridRecupererView(), ColumnView).FocusedColumn.AbsoluteIndex
        Catch ex As Exception
            GoTo AfficherResultat
        End Try
        strInfoCelluleSelectionnee = strCritere
        ' Odd line types 1, 3, 5 and 7 are realised lines and select entries with ECR_PREV = 0;
        ' every other type selects forecast entries with ECR_PREV = -1.
        If nType = 1 Or nType = 3 Or nType = 5 Or nType = 7 Then
            nStatutEcr = 0
            strInfoCelluleSelectionnee = strInfoCelluleSelectionnee & " " & Traduire("(Réalisé)")
        Else
            nStatutEcr = -1
            strInfoCelluleSelectionnee = strInfoCelluleSelectionnee & " " & Traduire("(Prévisionnel)")
        End If

        'DateFin est la date de cloture de la cellule cliquée, à savoir une date comprise entre 
        'dateDebut et datefin
        If colonneSelectionnee = 10 Then
            ' Column 10 takes its end date from search element 7 and keeps the report start date
            ' unchanged.
            dateFin = CDate(infosRecherche(7))
        Else
            Select Case strTypeDeReleve
                Case "Jour", "Day", "Tag"
                    ' Each period type shifts the start by whole periods from the report start.
                    ' For example, on a weekly report column 5 gives (5 - 3) * 7 = 14 days later,
                    ' and the end is 6 days after that new start.
                    dateDebut = dateDebut.AddDays(colonneSelectionnee - 3)
                    dateFin = dateDebut.AddDays(0)
                Case "Semaine", "Week", "Woche"
                    '3 = nombre de colonnes qui précède la colonne dateDedepart
                    dateDebut = dateDebut.AddDays((colonneSelectionnee - 3) * 7)
                    dateFin = dateDebut.AddDays(6)
                Case "2 semaines", "2 Weeks", "2 Wochen"
                    '3 = nombre de colonnés qui précède la colonne dateDedepart
                    dateDebut = dateDebut.AddDays((colonneSelectionnee - 3) * 14)
                    dateFin = dateDebut.AddDays(13)
                Case "Mois", "Month", "Monat"
                    ' Months use AddMonths so month lengths vary correctly: column 4 moves the
                    ' start one month on, and the end is one month later minus one day, the last
                    ' day of that month span.
                    dateDebut = dateDebut.AddMonths(colonneSelectionnee - 3)
                    dateTmp = dateDebut.AddMonths(1)
                    dateFin = dateTmp.AddDays(-1)
                Case "Trimestre", "Quarter", "Vierteljahr"
                    dateDebut = dateDebut.AddMonths((colonneSelectionnee - 3) * 3)
                    dateTmp = dateDebut.AddMonths(3)
                    dateFin = dateTmp.AddDays(-1)
            End Select
        End If

        ' A one-day window (daily report) gets a single "au" date; longer windows show both
        ' bounds.
        If dateFin = dateDebut Then
            strInfoCelluleSelectionnee = strInfoCelluleSelectionnee & " " & Traduire("au") & " " & Format(dateDebut, "ddd dd/MM/yy")
        Else
            strInfoCelluleSelectionnee = strInfoCelluleSelectionnee & " " & Traduire("du") & " " & Format(dateDebut, "ddd dd/MM/yy") & " " & Traduire("au") & " " & Format(dateFin, "ddd dd/MM/yy")
        End If

        strWhere = ""
        ' The three totals need no group lookup. "Divers" rows collect the codes of every group
        ' with that debit/credit direction other than one labelled like the criterion, so those
        ' codes can be excluded later; any other label fetches the codes of the group with that
        ' exact name.
        Select Case strCritere
            Case "Total dépenses"
            Case "Total recettes"
            Case "Total mouvements"
            Case "Divers débit"
                strWhere = "SELECT * FROM GROUPE_OPERATION WHERE GROUPE_OPERATION.DEBIT_CREDIT = -1 AND GROUPE_OPERATION.LIB_GROUPE_OPE <> '" & Replace(strCritere, "'", "''") & "';"
            Case "Divers crédit"
                strWhere = "SELECT * FROM GROUPE_OPERATION WHERE GROUPE_OPERATION.DEBIT_CREDIT = 0 and GROUPE_OPERATION.LIB_GROUPE_OPE <> '" & Replace(strCritere, "'", "''") & "';"
            Case Else
                strWhere = "SELECT * FROM GROUPE_OPERATION WHERE GROUPE_OPERATION.LIB_GROUPE_OPE = '" & Replace(strCritere, "'", "''") & "';"
        End Select

        strListeCodeOpe = ""
        If strWhere <> "" Then
            dtSelect = BaseDeDonnees.RecupererDonneesBase(strWhere, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            ' Codes are joined into a comma list placed verbatim inside SQL IN / NOT IN clauses
            ' below; null codes after the first row are skipped.
            If dtSelect.Rows.Count >= 1 Then
                strListeCodeOpe = CStr(dtSelect.Rows(0)("ECR_CODEOPE"))
                For creux = 1 To dtSelect.Rows.Count - 1
                    If Not dtSelect.Rows(creux)("ECR_CODEOPE") Is DBNull.Value Then
                        strListeCodeOpe = strListeCodeOpe & "," & DirectCast(dtSelect.Rows(creux)("ECR_CODEOPE"), String)
                    End If
                Next
            End If
        End If

        strWhere = "SELECT Ecriture.ECR_DATEOPE, Ecriture.ECR_LIBELLE, Ecriture.ECR_REF, Ecriture.ECR_NUMPIECE, Ecriture.ECR_DATEVAL, Ecriture.ECR_MONTANT_TRANSMIS, " & _
"Ecriture.ECR_CODEOPE, Ecriture.ECR_05, Ecriture.ECR_COMPL , Ecriture.ECR_DEVISE_TRANSMISE, ECRITURE.DOS_CODE, ECRITURE.ECR_NUM, ECRITURE.ECR_PREV, Releve.REL_TYPE_RELEVE FROM Ecriture " & _
"LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM  WHERE ECRITURE.DOS_CODE in (" & strDossiers & ")"
        ' BETWEEN makes both bounds inclusive, so entries valued on the first or last day of the
        ' window are included.
        strWhere = strWhere & " AND ECRITURE.ECR_DATEVAL BETWEEN " & FormaterDate(dateDebut, False) & " AND " & FormaterDate(dateFin, False) & " "
        strWhere = strWhere & " AND ECRITURE.ECR_PREV = " & nStatutEcr & " "

        ' The excluded flag value depends on the backend: 1 for an SQL-based statement database,
        ' -1 otherwise, matching how each stores a true flag.
        If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
            'ECRITURE.ECR_COMMENTAIRE <> 1 : pour exclure les écritures n'ayant pas de date dans le dégiffré
            strWhere = strWhere & " AND ECRITURE.ECR_05 <> 1 AND ECRITURE.ECR_COMMENTAIRE <> 1 "
        Else
            strWhere = strWhere & " AND ECRITURE.ECR_05 <> -1 AND ECRITURE.ECR_COMMENTAIRE <> -1 "
        End If

        ' Debit groups are read as negative transmitted amounts and credit groups as positive.
        ' "Divers" rows keep every code outside the collected list. For a named group with no
        ' codes the clause becomes IN (NULL), which matches no rows.
        Select Case strCritere
            Case "Total dépenses"
                strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS < 0"
            Case "Total recettes"
                strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS > 0"
            Case "Total mouvements"
            Case "Divers débit"
                strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS < 0 " & If(strListeCodeOpe = "", "", " AND ECR_CODEOPE Not In (" & strListeCodeOpe & ") ")
            Case "Divers crédit"
                strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS > 0 " & If(strListeCodeOpe = "", "", " AND ECR_CODEOPE Not In (" & strListeCodeOpe & ") ")
            Case Else
                ' Only line types 1 to 4 get a group filter here; types 5 and above fall through
                ' with no sign or code restriction.
                If nType = 1 Or nType = 2 Then
                    strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS < 0 and ECR_CODEOPE In (" & If(strListeCodeOpe = "", "NULL", strListeCodeOpe) & ") "
                ElseIf nType = 3 Or nType = 4 Then
                    strWhere = strWhere & " AND ECRITURE.ECR_MONTANT_TRANSMIS > 0 and ECR_CODEOPE In (" & If(strListeCodeOpe = "", "NULL", strListeCodeOpe) & ") "
                End If
        End Select

        ' Newest operation dates come first; within a date, amounts sort ascending so debits
        ' precede credits.
        strWhere = strWhere & " ORDER BY ECRITURE.ECR_DATEOPE DESC, ECRITURE.ECR_MONTANT_TRANSMIS ;"
        dtEcr_Mvt = BaseDeDonnees.RecupererDonneesBase(strWhere, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        strWhere = "SELECT ECR_CODEOPE, ECR_LIBOPE FROM OPERATION ORDER BY ECR_CODEOPE;"
        dtOperation = New DataTable
        dtOperation = BaseDeDonnees.RecupererDonneesBase(strWhere, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' Each entry's code is rewritten in place as "code - label" when the operation table has
        ' it; unmatched or null codes are left as they are, so the grid shows this combined text.
        If Not dtEcr_Mvt Is Nothing Then
            For creux = 0 To dtEcr_Mvt.Rows.Count - 1
                If dtEcr_Mvt.Rows(creux)("ECR_CODEOPE") Is DBNull.Value Then Continue For
                strFiltre = "ECR_CODEOPE = '" & DirectCast(dtEcr_Mvt.Rows(creux)("ECR_CODEOPE"), String) & "'"
                strSort = "ECR_CODEOPE"
                rowseSelect = dtOperation.Select(strFiltre, strSort, DataViewRowState.CurrentRows)
                If rowseSelect.Length > 0 Then
                    dtEcr_Mvt.Rows(creux)("ECR_CODEOPE") = DirectCast(dtEcr_Mvt.Rows(creux)("ECR_CODEOPE"), String) & " - " & DirectCast(rowseSelect(0)("ECR_LIBOPE"), String)
                End If
            Next
        End If

        strSqlDevise = "SELECT * FROM DEVISE;"
        dtDevise = BaseDeDonnees.RecupererDonneesBase(strSqlDevise, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        dvDevise = New DataView(dtDevise)
        ' Sorting on the ISO code is required for the dvDevise.Find call below, which searches on
        ' the sort key.
        dvDevise.Sort = "DEV_ISO_DEVISE"

        'Build query for select
        strSqlSelect = "SELECT * FROM DOMICILIATION_SOCIETE;"
        dtDos = BaseDeDonnees.RecupererDonneesBase(strSqlSelect, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvDos = New DataView(dtDos)
        ' Same for dossiers: dvDos.Find relies on the DOS_CODE sort.
        dvDos.Sort = "DOS_CODE"

        'Boucle FOR NEXT pour parcourir et récupérer les lignes
        TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.BeginLoadData()
        If Not dtEcr_Mvt Is Nothing Then
            ' reGen records whether any placement row was added, so the empty-result label is not
            ' shown when only placement rows exist.
            reGen = False
            If General.gblnAfficherComptePlacement Then
                Dim bCompte As Boolean
                Select Case strCritere
                    ' Placement rows are only mixed into the totals and "Divers" lines, never into
                    ' a named group line.
                    Case "Total mouvements", "Divers crédit", "Divers débit", "Total dépenses", "Total recettes"
                        ' The placement history is loaded lazily on first use; both lookup views
                        ' are sorted on ID so FindRows can search by group and placement IDs.
                        If Trésorerie.DataViewHistoriquePlacementExcedent Is Nothing Then
                            Trésorerie.LoadHistoriquePlacementExcedent()
                        End If
                        Trésorerie.DataViewNomGroupe.Sort = "ID ASC"
                        Trésorerie.DataViewHistoriqueDAT.Sort = "ID ASC"

                        ' Positive placement amounts count as receipts and negative ones as
                        ' outflows; "Total mouvements" sets both flags and so takes every
                        ' placement in the window.
                        bPlacements = (strCritere = "Divers crédit" OrElse strCritere = "Total recettes" OrElse strCritere = "Total mouvements")

                        bCompte = (strCritere = "Divers débit" OrElse strCritere = "Total dépenses" OrElse strCritere = "Total mouvements")

                        For Each drv In Trésorerie.DataViewHistoriquePlacementExcedent
                            dateTmp = CDate(TransformeCDateTime(drv("DATE_PLACEMENT")))
                            ' A placement dated inside the window becomes one row: negative
                            ' amounts fill the debit column and others the credit column, and it
                            ' is marked as realised.
                            If dateTmp.Date >= dateDebut.Date Then
                                If TransformeCDateTime(drv("DATE_PLACEMENT")).Date <= dateFin.Date Then
                                    If (bCompte AndAlso TransformeCDec(drv("MONTANT"), 0D) < 0) OrElse (bPlacements AndAlso TransformeCDec(drv("MONTANT"), 0D) > 0) Then
                                        nouvelleRow = TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                                        nouvelleRow("ECR_DATEOPE") = (drv("DATE_PLACEMENT"))
                                        nouvelleRow("ECR_05") = 0
                                        ' The group name is looked up by GROUPE_ID, with "inconnu"
                                        ' when no group matches.
                                        nouvelleRow("DOS_INTITULE") = "Groupe " & If(Trésorerie.DataViewNomGroupe.FindRows(drv("GROUPE_ID")).Length > 0, _
                                                   TransformeCStr(Trésorerie.DataViewNomGroupe.FindRows(drv("GROUPE_ID"))(0)("GROUP_NAME"), False, True), "inconnu")
                                        nouvelleRow("LIBREF") = (drv("LIBELLE"))
                                        nouvelleRow("ECR_NUMPIECE") = ""
                                        nouvelleRow("ECR_CODEOPE") = "Opération de placement"
                                        nouvelleRow("ECR_DATEVAL") = (drv("DATE_PLACEMENT"))
                                        nouvelleRow("ECR_NUM") = 0
                                        nouvelleRow("ECR_PREV") = False
                                        ' The dossier code holds the negated group ID, e.g. group
                                        ' 4 gives -4, so these rows carry non-positive codes
                                        ' unlike real dossiers.
                                        nouvelleRow("DOS_CODE") = TransformeCDec(drv("GROUPE_ID"), 0D) * -1
                                        nouvelleRow("REL_TYPE_RELEVE") = 0
                                        If TransformeCDec(drv("MONTANT"), 0D) < 0 Then
                                            nouvelleRow("ECR_MONTANT_DEBIT") = (drv("MONTANT"))
                                        Else
                                            nouvelleRow("ECR_MONTANT_CREDIT") = (drv("MONTANT"))
                                        End If
                                        TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(nouvelleRow)
                                        reGen = True
                                        ' Continue For skips the term-deposit closing check. A
                                        ' closing row is only considered for placements made
                                        ' before the period.
                                        Continue For
                                    End If
                                End If
                            End If

                            'si on a une date de placement avant la date de debut on se base sur la date de cloture
                            If TransformeCDateTime(drv("DATE_PLACEMENT")).Date < dateDebut.Date Then
                                dateTmp = CDate(TransformeCDateTime(drv("DATE_PLACEMENT")))
                                If dateTmp.Date <= dateFin.Date Then
                                    ' Only term deposits placed before the window can add a
                                    ' closing row, and only for lines that take outflows.
                                    If TransformeCStr(drv("TYPE_PLACEMENT"), False, True) = "Dépôt à terme" Then

                                        If bCompte Then
                                            ' Takes the first deposit entry keyed by the placement
                                            ' ID; a matching entry is expected to exist.
                                            Dim drvDAT As DataRowView = Trésorerie.DataViewHistoriqueDAT.FindRows(drv("ID"))(0)
                                            If (TransformeCDateTime(drvDAT("DATE_CLOTURE")).Date >= dateDebut.Date) Then
                                                dateTmp = CDate(TransformeCDateTime(drvDAT("DATE_CLOTURE")))
                                                ' A closing date inside the window adds a forecast
                                                ' row whose debit is the negated capital, e.g. a
                                                ' capital of 5000 shows as -5000.
                                                If dateTmp.Date <= dateFin.Date Then
                                                    nouvelleRow = TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                                                    nouvelleRow("ECR_DATEOPE") = (drvDAT("DATE_CLOTURE"))
                                                    nouvelleRow("ECR_05") = 0
                                                    nouvelleRow("DOS_INTITULE") = "Groupe " & If(Trésorerie.DataViewNomGroupe.FindRows(drv("GROUPE_ID")).Length > 0, _
                                                               TransformeCStr(Trésorerie.DataViewNomGroupe.FindRows(drv("GROUPE_ID"))(0)("GROUP_NAME"), False, True), "inconnu")
                                                    nouvelleRow("LIBREF") = "Cloture d'un " & TransformeCStr(drvDAT("TYPE_DEPOT"), False, True)
                                                    nouvelleRow("ECR_NUMPIECE") = ""
                                                    nouvelleRow("ECR_CODEOPE") = "Opération de placement"
                                                    nouvelleRow("ECR_DATEVAL") = (drvDAT("DATE_CLOTURE"))
                                                    nouvelleRow("ECR_NUM") = 0
                                                    nouvelleRow("ECR_PREV") = True
                                                    nouvelleRow("DOS_CODE") = TransformeCDec(drv("GROUPE_ID"), 0D) * -1
                                                    nouvelleRow("REL_TYPE_RELEVE") = 0
                                                    nouvelleRow("ECR_MONTANT_DEBIT") = TransformeCDec(drvDAT("CAPITAl"), 0D) * -1
                                                    TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(nouvelleRow)
                                                    reGen = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                End Select
            End If

            If dtEcr_Mvt.Rows.Count <> 0 Then
                Dim ligneInsertion As Integer

                ' Each entry is copied into a new grid row; the description uses the complementary
                ' text when ECR_05 is set and a complement exists, otherwise "libellé /
                ' référence".
                For Each row In dtEcr_Mvt.Rows
                    If bPremiereEcriture Then
                        nouvelleRow = TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()

                        nouvelleRow("ECR_DATEOPE") = row("ECR_DATEOPE")
                        nouvelleRow("ECR_05") = (row("ECR_05"))
                        If DirectCast(row("ECR_05"), Boolean) And Not (row("ECR_COMPL") Is DBNull.Value) Then
                            nouvelleRow("LIBREF") = (row("ECR_COMPL"))
                        Else
                            nouvelleRow("LIBREF") = TransformeCStr(row("ECR_LIBELLE"), False, True) & " / " & TransformeCStr(row("ECR_REF"), False, True)
                        End If

                        nouvelleRow("ECR_NUMPIECE") = (row("ECR_NUMPIECE"))
                        nouvelleRow("ECR_CODEOPE") = (row("ECR_CODEOPE"))
                        nouvelleRow("ECR_DATEVAL") = (row("ECR_DATEVAL"))
                        nouvelleRow("ECR_NUM") = (row("ECR_NUM"))
                        nouvelleRow("ECR_PREV") = CBool(row("ECR_PREV"))
                        nouvelleRow("DOS_CODE") = (row("DOS_CODE"))
                        nouvelleRow("REL_TYPE_RELEVE") = (row("REL_TYPE_RELEVE"))


                        ligneInsertion = -1
                        devaux = 1.0
                        ' The rate defaults to 1 and stays 1 when the dossier, its currency or the
                        ' rate is missing; a found dossier also provides DOS_INTITULE.
                        ligneInsertion = dvDos.Find(row("DOS_CODE"))
                        If Not ligneInsertion = -1 Then
                            nouvelleRow("DOS_INTITULE") = dvDos.Item(ligneInsertion).Item("DOS_INTITULE")
                            ligneDevise = -1

                            devaux = 1.0 'vaut 1 par défaut
                            ligneDevise = dvDevise.Find(dvDos.Item(ligneInsertion)("DOS_DEVISE"))
                            If Not ligneDevise = -1 Then
                                If Not dvDevise.Item(ligneDevise)("DEV_TAUX") Is DBNull.Value Then
                                    devaux = CDbl(dvDevise.Item(ligneDevise)("DEV_TAUX"))
                                End If
                            End If

                        End If

                        ' Null amounts leave both amount columns empty. With one dossier the raw
                        ' amount is copied; with several it is multiplied by the dossier currency
                        ' rate and cut to cents toward zero.
                        If Not row("ECR_MONTANT_TRANSMIS") Is DBNull.Value Then
                            Const HUNDRED As Decimal = 100D
                            If DirectCast(row("ECR_MONTANT_TRANSMIS"), Double) < 0 Then
                                If critere.Length > 1 Then
                                    ' Ceiling on the negative debit truncates toward zero: -12.345
                                    ' at rate 1 gives -1234.5, ceiling -1234, so -12.34.
                                    nouvelleRow("ECR_MONTANT_DEBIT") = Decimal.Ceiling(CDec(Convert.ToDouble(TransformeCDec(row("ECR_MONTANT_TRANSMIS"), 0D)) * devaux * 100)) / HUNDRED
                                Else
                                    nouvelleRow("ECR_MONTANT_DEBIT") = row("ECR_MONTANT_TRANSMIS")
                                End If
                            Else
                                If critere.Length > 1 Then
                                    ' Floor on the positive credit truncates likewise: 12.345
                                    ' gives 1234.5, floor 1234, so 12.34.
                                    nouvelleRow("ECR_MONTANT_CREDIT") = Decimal.Floor(CDec(Convert.ToDouble(TransformeCDec(row("ECR_MONTANT_TRANSMIS"), 0D)) * devaux * 100)) / HUNDRED
                                Else
                                    nouvelleRow("ECR_MONTANT_CREDIT") = row("ECR_MONTANT_TRANSMIS")
                                End If
                            End If
                        End If
                        TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(nouvelleRow)
                    End If
                Next

                'On remet le label affichant l'intitulé de la cellule sélectionnée correctement
                lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Text = strInfoCelluleSelectionnee

            End If

AfficherResultat:
            ' With no entries and no placement rows, the "no entries" label is docked across the
            ' top of the grid frame, attached to it once only, and its text replaces the cell
            ' description.
            If dtEcr_Mvt.Rows.Count = 0 AndAlso Not reGen Then
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.BackColor = Color.White
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.TextAlign = ContentAlignment.MiddleCenter
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Location = New Point(0, 25)
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Size = New Size(gcFrame3ReleveTableauTresoDetaille.Width, 20)
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
                If lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Parent Is Nothing Then
                    gcFrame3ReleveTableauTresoDetaille.Controls.Add(lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE)
                End If
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Show()
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Text = Traduire("La cellule sélectionnée ne contient pas d'écritures")
                lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Text = Traduire("La cellule sélectionnée ne contient pas d'écritures")
            Else
                lblFrame3ReleveTableauTresoDetailleInfoCelluleSelectionnee.Text = strInfoCelluleSelectionnee
                lblAucunElementsREL_TABLEAU_DE_TRESORERIE_DETAILLE.Hide()
            End If
        End If

        TryCast(gcFrame3ReleveTableauTresoDetaille.DataSource, DataView).Table.EndLoadData()

        Dim infosRech() As Object
        infosRech = Recherche.RechercheRecupererElementRecherche()
        ' When the search data carries more than ten elements, element 10 is appended to the debit
        ' and credit column captions.
        If infosRech.Length > 10 Then
            gvFrame3ReleveTableauTresoDetaille.Columns("ECR_MONTANT_DEBIT").Caption = Traduire("Débit en") & " " & DirectCast(infosRech(10), String)
            gvFrame3ReleveTableauTresoDetaille.Columns("ECR_MONTANT_CREDIT").Caption = Traduire("Crédit en") & " " & DirectCast(infosRech(10), String)
        End If

    End Sub

End Module
