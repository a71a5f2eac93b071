' Narrows the bank statement entries grid by turning the search panel's inputs into a DataView
' RowFilter expression, then restores the focused row and refreshes the empty-grid panel, detail,
' toolbar and status bar in that order. The status bar text is built from the rows left visible:
' it counts ordinary and forecast entries and gives the span of their operation dates. A helper
' turns a day-of-year number into a date. The account check looks up a company domiciliation by
' IBAN and type or by bank, branch, account and key, always with the currency, and hands the found
' or newly created ID back through ByRef parameters. If no match exists, it falls back to a
' currency-less domiciliation or offers to create one, and it returns a numeric status code.
Imports System.Data.SqlClient
Imports ADODB

Imports System.Collections

Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports System.Windows.Forms

Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports TurboDLL.ContenuFichier
Imports TurboDLL.EbicsConstantes

Partial Module Releves
#Region "Evènements sur le filtre"
    'Actualiser les éléments affichés en fonction du filtre
    Sub UpdateFiltreReleveEcriture(
     Optional ByVal blnRefreshStatusBarPP As Boolean = True)
        ' Filter expression built clause by clause; " AND " is added only when something is
        ' already there, so an empty result means no filtering at all.
        Dim strFiltreGlobal As String
        Dim lngMontantMax As Decimal
        Dim lngMontantMin As Decimal
        Dim strActiveFilter As String
        Dim intIDElementSelectionne As Integer
        Dim intNumCompteSelectionne As Integer
        Dim bIncludePrev As Boolean

        Dim sqlReq, strIDOperations As String
        Dim drR As DataRow
        Dim Rs As DataTable

        'Si le contrôle n'existe pas -> on ne fait pas la mise à jour
        If DataGrid1.gvFrame2ReleveEcritures Is Nothing Then
            ' Without the grid view there is nothing to filter, and the detail, toolbar and status
            ' bar are left untouched as well.
            Exit Sub
        End If

        ' A fresh table replaces the previous colour table on every refresh, including the early
        ' exit below when the panel is hidden.
        DataGrid1.ghshTableColor = New System.Collections.Hashtable

        ' With the search panel hidden, the search controls are not read at all: any filter is
        ' cleared and only the "no element" panel is toggled, without refreshing the detail,
        ' toolbar or status bar.
        If gfrmMainForm.PanelRecherche.Visible = False Then
            'supprimer le filtre si il y a un filtre
            DataGrid1.gvFrame2ReleveEcritures.ActiveFilterString = Nothing
            If DataGrid1.gvFrame2ReleveEcritures.RowCount > 0 Then
                DataGridAfficherPanelAucunElements(False, DataGrid1.gvFrame2ReleveEcritures.GridControl, "Aucun élément sélectionné.", True)
            Else
                DataGridAfficherPanelAucunElements(True, DataGrid1.gvFrame2ReleveEcritures.GridControl, "Aucun élément sélectionné.", True)
            End If
            Exit Sub
        End If

        'Affecter les filtres de colonnes
        intNumCompteSelectionne = CType(Recherche.cboselectionReleveEcrituresCompteBancaire.SelectedValue, Integer)

        bIncludePrev = Recherche.ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked

        ' An empty RowFilter on a DataView shows every row, so this also covers the case where no
        ' criterion is set.
        strFiltreGlobal = ""

        'Vérifier le filtre sur le montant
        If Recherche.tmsearchReleveEcrituresMontantMin.getMontant <> "0" Or Recherche.tmsearchReleveEcrituresMontantMax.getMontant <> "0" Then
            ' Taking Math.Min and Math.Max makes the bound order irrelevant: min 500 and max 100
            ' still give >= 100 AND <= 500. With only one amount filled, the other converts to 0,
            ' so a max of 200 alone gives 0..200 and a min of -50 alone gives -50..0.
            lngMontantMin = TransformeCDec(Recherche.tmsearchReleveEcrituresMontantMin.getMontant, 0)
            lngMontantMax = TransformeCDec(Recherche.tmsearchReleveEcrituresMontantMax.getMontant, 0)
            strFiltreGlobal = strFiltreGlobal & "(ECR_MONTANT_TRANSMIS" & " >= " & FormaterMontantSQL(Math.Min(lngMontantMin, lngMontantMax)) & " AND ECR_MONTANT_TRANSMIS" & " <= " & FormaterMontantSQL(Math.Max(lngMontantMin, lngMontantMax)) & ") "
        End If
        ' Operation date filter: both boxes checked gives a closed range, and a single checked box
        ' gives a one-sided bound on the hidden date column.
        If Recherche.cesearchReleveEcrituresDateOpeMin.Checked Or Recherche.cesearchReleveEcrituresDateOpeMax.Checked Then
            If Recherche.cesearchReleveEcrituresDateOpeMin.Checked And Recherche.cesearchReleveEcrituresDateOpeMax.Checked Then
                'On a donc deux dates saisies
                If strFiltreGlobal.Trim <> "" Then
                    strFiltreGlobal = strFiltreGlobal & " AND "
                End If
                strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEOPE_HIDE" & " >= " & FormaterDate(Recherche.desearchReleveEcrituresDateOpeMin.DateTime, False) & " AND " & "ECR_DATEOPE_HIDE" & " <= " & FormaterDate(Recherche.desearchReleveEcrituresDateOpeMax.DateTime, False) & ") "
            Else
                ' Only reached when exactly one box is checked, so exactly one of the two
                ' following blocks appends a clause.
                If Recherche.cesearchReleveEcrituresDateOpeMax.Checked = False Then
                    If strFiltreGlobal.Trim <> "" Then
                        strFiltreGlobal = strFiltreGlobal & " AND "
                    End If
                    strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEOPE_HIDE" & " >= " & FormaterDate(Recherche.desearchReleveEcrituresDateOpeMin.DateTime, False) & ") "
                End If
                If Recherche.cesearchReleveEcrituresDateOpeMin.Checked = False Then
                    If strFiltreGlobal.Trim <> "" Then
                        strFiltreGlobal = strFiltreGlobal & " AND "
                    End If
                    strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEOPE_HIDE" & " <= " & FormaterDate(Recherche.desearchReleveEcrituresDateOpeMax.DateTime, False) & ") "
                End If
            End If
        End If
        ' Same three cases as the operation date, applied to the value date column.
        If Recherche.cesearchReleveEcrituresDateValMin.Checked Or Recherche.cesearchReleveEcrituresDateValMax.Checked Then
            If Recherche.cesearchReleveEcrituresDateValMin.Checked And Recherche.cesearchReleveEcrituresDateValMax.Checked Then
                'On a donc deux dates saisies
                If strFiltreGlobal.Trim <> "" Then
                    strFiltreGlobal = strFiltreGlobal & " AND "
                End If
                strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEVAL_HIDE" & " >= " & FormaterDate(Recherche.desearchReleveEcrituresDateValMin.DateTime, False) & " AND " & "ECR_DATEVAL_HIDE" & " <= " & FormaterDate(Recherche.desearchReleveEcrituresDateValMax.DateTime, False) & ") "
            Else
                If Recherche.cesearchReleveEcrituresDateValMax.Checked = False Then
                    If strFiltreGlobal.Trim <> "" Then
                        strFiltreGlobal = strFiltreGlobal & " AND "
                    End If
                    strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEVAL_HIDE" & " >= " & FormaterDate(Recherche.desearchReleveEcrituresDateValMin.DateTime, False) & ") "
                End If
                If Recherche.cesearchReleveEcrituresDateValMin.Checked = False Then
                    If strFiltreGlobal.Trim <> "" Then
                        strFiltreGlobal = strFiltreGlobal & " AND "
                    End If
                    strFiltreGlobal = strFiltreGlobal & "(" & "ECR_DATEVAL_HIDE" & " <= " & FormaterDate(Recherche.desearchReleveEcrituresDateValMax.DateTime, False) & ") "
                End If
            End If
        End If

        If Recherche.tansearchReleveEcrituresNumPiece.Text <> "" Then
            If strFiltreGlobal.Trim <> "" Then
                strFiltreGlobal = strFiltreGlobal & " AND "
            End If
            ' Doubling the apostrophes keeps the text a valid literal, and the % on both sides
            ' matches anywhere in the value: 12'A becomes LIKE '%12''A%'.
            strFiltreGlobal = strFiltreGlobal & "(" & "ECR_NUMPIECE_HIDE" & " LIKE '%" & Replace(Recherche.tansearchReleveEcrituresNumPiece.Text, "'", "''") & "%')"
        End If
        If Recherche.tansearchReleveEcrituresLibRefCommentaire.Text <> "" Then
            If strFiltreGlobal.Trim <> "" Then
                strFiltreGlobal = strFiltreGlobal & " AND "
            End If
            ' One search text is tested against reference, label and complement with OR. The group
            ' is wrapped in parentheses so that a surrounding AND applies to the whole group.
            strFiltreGlobal = strFiltreGlobal & "(" & "ECR_REF_HIDE LIKE '%" & Replace(Recherche.tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%' OR " & "ECR_LIBELLE_HIDE LIKE '%" & Replace(Recherche.tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%' OR " & "ECR_COMPL_HIDE LIKE '%" & Replace(Recherche.tansearchReleveEcrituresLibRefCommentaire.Text, "'", "''") & "%') "
        End If

        ' Skipped when the selected value is "-1" or the combo text is empty; otherwise the code
        ' column must equal the selected value exactly.
        If Recherche.cbosearchReleveEcrituresTypeOpeDetaille.SelectedValue <> "-1" And Recherche.cbosearchReleveEcrituresTypeOpeDetaille.Text <> Nothing Then
            'Filtre sur le code opération
            If strFiltreGlobal.Trim <> "" Then
                strFiltreGlobal = strFiltreGlobal & " AND "
            End If
            strFiltreGlobal = strFiltreGlobal & "(" & "ECR_CODEOPE_HIDE" & "= '" & Recherche.cbosearchReleveEcrituresTypeOpeDetaille.SelectedValue & "') "
        End If

        If Recherche.cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue <> "-1" Then

            strIDOperations = ""
            ' Reads every operation code of GROUPE_OPERATION to build the exclusion list used by
            ' the two "Divers" cases.
            sqlReq = "SELECT " & "ECR_CODEOPE" & " FROM GROUPE_OPERATION;"

            ' The list is built only when the query returns exactly 14 rows. With any other count,
            ' strIDOperations stays empty and the "Divers" cases filter on the sign of the amount
            ' alone.
            Rs = RecupererDonneesBase(sqlReq, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            'On commence par une boucle sur les codeOpe qui ne peuvent pas être trouvés dans une autre rubrique
            If Rs.Rows.Count = 14 Then
                For Each drR In Rs.Rows

                    If Not IsEmpty(drR("ECR_CODEOPE"), True) Then
                        If Not (IsEmpty(strIDOperations, True)) Then
                            strIDOperations = strIDOperations & ","
                        End If
                        ' Blank codes are skipped and commas go only between kept codes, so codes
                        ' A, blank, B give "A,B" (each converted by TransformeCStr).
                        strIDOperations = strIDOperations & TransformeCStr(drR("ECR_CODEOPE"), False, True)
                    End If
                Next
            End If 'Else on ne fait pas de filtre, erreur dans la base

            ' The AND is added before the Select, and every branch appends a clause, so the
            ' expression never ends on a dangling AND.
            If Not IsEmpty(Recherche.cbosearchReleveEcrituresTypeOpeGroupe.Text, True) Then
                If Not IsEmpty(strFiltreGlobal, True) Then
                    strFiltreGlobal = strFiltreGlobal & " AND "
                End If
                ' Branches on the displayed text, not the value. Because of >= and <=, a zero
                ' amount matches both the credit and the debit variants.
                Select Case Recherche.cbosearchReleveEcrituresTypeOpeGroupe.Text

                    Case "Divers crédit"
                        ' With the list "A,B" this appends ECR_MONTANT_TRANSMIS>=0 AND
                        ' ECR_CODEOPE_HIDE NOT IN (A,B), which keeps credits whose code belongs to
                        ' no group.
                        strFiltreGlobal = strFiltreGlobal & "ECR_MONTANT_TRANSMIS>=0" & If(IsEmpty(strIDOperations, True), "", " AND ECR_CODEOPE_HIDE NOT IN (" & strIDOperations & ")")
                    Case "Divers débit"
                        strFiltreGlobal = strFiltreGlobal & "ECR_MONTANT_TRANSMIS<=0" & If(IsEmpty(strIDOperations, True), "", " AND ECR_CODEOPE_HIDE NOT IN (" & strIDOperations & ")")
                    Case "Cartes débit"
                        ' For card groups, the combo's selected value itself is used as the IN
                        ' list, combined with the sign of the amount.
                        strFiltreGlobal = strFiltreGlobal & "ECR_MONTANT_TRANSMIS<=0 AND ECR_CODEOPE_HIDE In (" & TransformeCStr(Recherche.cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue, False, True) & ")"
                    Case "Cartes crédit"
                        strFiltreGlobal = strFiltreGlobal & "ECR_MONTANT_TRANSMIS>=0 AND ECR_CODEOPE_HIDE In (" & TransformeCStr(Recherche.cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue, False, True) & ")"
                    Case Else
                        ' Any other group filters only on the codes held in the selected value,
                        ' whatever the sign.
                        strFiltreGlobal = strFiltreGlobal & "ECR_CODEOPE_HIDE In (" & TransformeCStr(Recherche.cbosearchReleveEcrituresTypeOpeGroupe.SelectedValue, False, True) & ")"
                End Select
            End If
        End If

        'Récupérer le filtre actif
        strActiveFilter = DataGrid1.gvFrame2ReleveEcritures.ActiveFilterString

        'Mémoriser la ligne sélectionnée
        intIDElementSelectionne = gintIdElementSelectionne

        'Ne pas lancer le changement de ligne dans la vue
        gfrmMainForm.blnMainEnchargement = True
        ' The filter goes to the DataView behind the grid. strActiveFilter, read from the view
        ' beforehand, is compared with this expression further down.
        DirectCast(DataGrid1.gcFrame2ReleveEcritures.DataSource, DataView).RowFilter = strFiltreGlobal
        Try
            ' The saved ID is used as a row handle. Any exception is swallowed, so a handle that
            ' no longer exists after filtering does not stop the refresh.
            If intIDElementSelectionne > 0 Then
                DataGrid1.gvFrame2ReleveEcritures.FocusedRowHandle = intIDElementSelectionne
                gintIdElementSelectionne = intIDElementSelectionne
            End If
        Catch
        End Try
        ' Reset after the Try block, so the flag is cleared even when restoring the focus failed.
        gfrmMainForm.blnMainEnchargement = False

        'MAJ des totaux 
        If DataGrid1.gvFrame2ReleveEcritures.RowCount > 0 Then
            'Sélectionner la premiere ligne
            If DataGrid1.gvFrame2ReleveEcritures.GetSelectedRows().Length = 0 Then
                ' The first row is forced only when nothing is selected and the new expression
                ' differs from the view's previous filter string.
                If strActiveFilter <> strFiltreGlobal Then
                    DataGrid1.gvFrame2ReleveEcritures.FocusedRowHandle = 0
                    DataGrid1.gvFrame2ReleveEcritures.SelectRow(0)
                End If
            End If
            ' The "no element" panel is hidden when rows remain and shown over the grid when the
            ' filter leaves none.
            DataGridAfficherPanelAucunElements(False, DataGrid1.gvFrame2ReleveEcritures.GridControl, "Aucun élément sélectionné.", True)
        Else
            DataGridAfficherPanelAucunElements(True, DataGrid1.gvFrame2ReleveEcritures.GridControl, "Aucun élément sélectionné.", True)
        End If

        'Rafraîchir le détail
        DetailMAJDetail()

        ' Runs after the detail refresh, so the toolbar buttons reflect the row that is now
        ' focused.
        DataGridGestionBoutonsToolbar()

        'Barre de status
        If blnRefreshStatusBarPP Then
            ' Callers pass False to leave the current status bar text in place.
            ReleveEcritureMajStatusBar()
        End If
    End Sub

    'Ecrire le texte su les opération affichés
    Private Sub ReleveEcritureMajStatusBar()
        Dim drV As DataRowView = Nothing
        Dim strValeurPeriode As String
        Dim intNBEcr As Integer = 0
        Dim intNBTotalEcritures As Integer = 0
        Dim intNBPrev As Integer = 0
        Dim dtDateVal, dtDateOpe As DateTime
        Dim intI As Integer

        ' Walks the rows left visible after filtering, by row handle from 0 to RowCount - 1. Both
        ' dates come from ECR_DATEOPE: dtDateVal ends as the latest date and dtDateOpe as the
        ' earliest.
        For intI = 0 To DataGrid1.gvFrame2ReleveEcritures.RowCount - 1
            drV = CType(DataGrid1.gvFrame2ReleveEcritures.GetRow(intI), DataRowView)
            ' Both still hold the default DateTime (Nothing), so the first row seeds both bounds.
            If dtDateVal = Nothing And dtDateOpe = Nothing Then
                dtDateVal = drV("ECR_DATEOPE")
                dtDateOpe = drV("ECR_DATEOPE")
            ElseIf drV("ECR_DATEOPE") IsNot DBNull.Value Then

                ' A negative day difference means the row is later than the current maximum: with
                ' maximum 10/03 and row 12/03, DateDiff gives -2 and the maximum moves. In the
                ' ElseIf, a positive difference means the row is earlier: with minimum 05/03 and
                ' row 01/03, DateDiff gives 4 and the minimum moves.
                If DateDiff(DateInterval.Day, CDate(drV("ECR_DATEOPE")), dtDateVal, FirstDayOfWeek.Sunday) < 0 Then
                    dtDateVal = drV("ECR_DATEOPE")
                ElseIf DateDiff(DateInterval.Day, CDate(drV("ECR_DATEOPE")), dtDateOpe, FirstDayOfWeek.Sunday) > 0 Then
                    dtDateOpe = drV("ECR_DATEOPE")
                End If
            End If
            ' -1 is how True is stored, so each forecast row adds one here.
            If DirectCast(drV("ECR_PREV"), Integer) = -1 Then
                intNBPrev += 1
            End If
            ' A row counts as ordinary only when ECR_PREV, ECR_05 and ECR_COMMENTAIRE are all
            ' false. A non-forecast row with ECR_05 or ECR_COMMENTAIRE set is therefore counted in
            ' neither total.
            If CBool(drV("ECR_PREV")) = False AndAlso CBool(drV("ECR_05")) = False AndAlso CBool(drV("ECR_COMMENTAIRE")) = False Then
                intNBEcr += 1
            End If
        Next

        ' With both counts at zero, none of the branches matches and the empty string clears the
        ' status bar.
        strValeurPeriode = ""
        If intNBEcr <> 0 AndAlso intNBPrev <> 0 Then
            ' The period runs from the earliest date (dtDateOpe) to the latest (dtDateVal),
            ' formatted dd/MM/yyyy, and each fixed fragment passes through Traduire.
            strValeurPeriode = intNBEcr & " " & Traduire("écriture(s),") & " " & intNBPrev & " " & Traduire("écriture(s)") & " " & Traduire("prévisionnelle(s) affichée(s) pour la période du") & " " & Format(dtDateOpe, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(dtDateVal, "dd/MM/yyyy")

        ElseIf intNBEcr <> 0 AndAlso intNBPrev = 0 Then
            strValeurPeriode = intNBEcr & " " & Traduire("écriture(s) affichée(s) pour la période du") & " " & Format(dtDateOpe, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(dtDateVal, "dd/MM/yyyy")

        ElseIf intNBEcr = 0 AndAlso intNBPrev > 0 Then
            strValeurPeriode = intNBPrev & " " & Traduire("écriture(s) prévisionnelle(s) affichée(s) pour la période du") & " " & Format(dtDateOpe, "dd/MM/yyyy") & " " & Traduire("au") & " " & Format(dtDateVal, "dd/MM/yyyy")
        End If
        'Barre de status
        StatusBar.StatusBarChangerTexte(strValeurPeriode, Brushes.Black, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Adds quantieme - 1 days to January 1st: 32 in 2024 gives 1 Feb 2024. A value of 0 gives 31
    ''' December of the previous year, and values past the year's end roll into the next year, so
    ''' 366 in 2023 gives 1 Jan 2024.
    ''' </summary>
    Function ConversionDateQuantieme(ByVal quantieme As Integer, ByVal dblAnnee As Integer) As DateTime
        Dim datePremierJour As New DateTime(dblAnnee, 1, 1)
        Dim dateConverti As New DateTime()
        Dim testDateTime As New TimeSpan()

        testDateTime = New TimeSpan(quantieme - 1, 0, 0, 0)

        dateConverti = datePremierJour.Add(testDateTime)

        ConversionDateQuantieme = dateConverti
    End Function

#End Region

    ''' <summary>
    ''' </summary>
    ''' <param name="strNomFichierConcerne">Nom du fichier concerné.</param>
    Function RelevesControleExistenceCompteRemise(ByRef intIDCompte As Integer,
                                                  ByVal intTypeReleve As Integer,
                                                  Optional ByRef strDeviseCompte As String = "EUR",
                                                  Optional ByRef intNBDeDecimal As Integer = 2,
                                                  Optional ByRef strCodeBanque As String = "",
                                                  Optional ByRef strCodeGuichet As String = "",
                                                  Optional ByRef strCompte As String = "",
                                                  Optional ByRef strCleRIB As String = "",
                                                  Optional ByRef strIBAN As String = "",
                                                  Optional ByRef strType As String = "",
                                                  Optional ByRef strIntitule As String = Nothing,
                                                  Optional ByVal strNomFichierConcerne As String = Nothing) As String
        ' Returns the text of a number. 0 means the account was found, updated or created. 1 means
        ' a lookup returned Nothing. 2 means an update failed or the user declined. 3 means a
        ' non-French IBAN had to be split. On success, the account ID is written back through
        ' intIDCompte.
        Dim blnOK As Boolean = False
        Dim sqlReq As String
        Dim Rs As DataTable
        Dim RsSoc As DataTable
        Dim ReqSoc As String

        'Les messages d'erreurs
        Dim rep As Microsoft.VisualBasic.MsgBoxResult
        Dim frmPopup As FormReleveCreerCompte
        Dim strTableau() As String
        ' Filled from the creation form's Tag using the layout in this comment.
        Dim strTableauRetour() As String '0='' 1=DerniereBalance 2=NomSoc 3=LibPays 4=BicIpi 5=DPays
        Dim rep2 As MsgBoxResult

        ' Both IBAN and type must be non-empty to search by IBAN; otherwise the RIB parts are
        ' used. The descending sort on DOS_DATE_DERN_RLV makes row 0 the match with the latest
        ' statement date.
        If (strIBAN <> "" And strType <> "") Then
            sqlReq = "SELECT *" &
                    " FROM Domiciliation_Societe, Societe" &
                    " WHERE Domiciliation_Societe.DOS_IBAN='" & Replace(strIBAN, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_TYPE='" & Replace(strType, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(strDeviseCompte, "'", "''") &
                    "' AND Domiciliation_societe.SOC_CODE=societe.SOC_CODE" &
                    " ORDER BY DOS_DATE_DERN_RLV DESC;"
        Else
            sqlReq = "SELECT *" &
                    " FROM Domiciliation_Societe, Societe" &
                    " WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") &
                    "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(strDeviseCompte, "'", "''") &
                    "' AND Domiciliation_societe.SOC_CODE=societe.SOC_CODE" &
                    " ORDER BY DOS_DATE_DERN_RLV DESC;"
        End If
        Rs = RecupererDonneesBase(sqlReq, AccesModules.ListeModule.ModuleSociete.BDD,
                             True, Nothing, -1, Nothing, Nothing)
        ' A Nothing result gives code 1 before any ByRef parameter is changed.
        If Rs Is Nothing Then
            RelevesControleExistenceCompteRemise = 1
            Exit Function
        End If

        If Rs.Rows.Count >= 1 Then 'Il existe un enregistrement
            ' Set before the update below, so the caller receives this ID even when the update
            ' then fails with code 2.
            intIDCompte = Rs.Rows(0)("DOS_CODE")

            ' The label is filled only when the caller passed a non-Nothing string; the default
            ' Nothing means it is not wanted.
            If Not strIntitule Is Nothing Then strIntitule = Rs.Rows(0)("DOS_INTITULE")

            ' Only statement types 4 to 7 trigger the update of the last statement date and
            ' balance; other types just return the found ID.
            If intTypeReleve = 4 Or intTypeReleve = 5 Or intTypeReleve = 6 Or intTypeReleve = 7 Then
                'MAJ de la date dernier relevé et de la dernière balance
                If Not ReleveMAJDomiciliationSocieteRemise(intIDCompte, strDeviseCompte, intNBDeDecimal, intTypeReleve) Then
                    RelevesControleExistenceCompteRemise = 2
                    Exit Function
                End If
            End If
        ElseIf Rs.Rows.Count = 0 Then 'On crée une domicilisation
            'On cherche si une domiciliation existe sans la devise:
            If (strIBAN <> "" And strType <> "") Then
                ' A French IBAN of the form FRkk BBBBB GGGGG CCCCCCCCCCC KK is cut into bank
                ' (characters 5-9), branch (10-14), account (15-25) and key (last 2). These ByRef
                ' parts reach the caller too.
                If UCase(Left(strIBAN, 2)) = "FR" Then
                    strCodeBanque = Mid(strIBAN, 5, 5)
                    strCodeGuichet = Mid(strIBAN, 10, 5)
                    strCompte = Mid(strIBAN, 15, 11)
                    strCleRIB = Right(strIBAN, 2)
                Else
                    RelevesControleExistenceCompteRemise = 3
                    Exit Function
                End If
            End If
            ' Second lookup on the RIB parts alone, for a domiciliation whose currency is NULL or
            ' empty.
            ReqSoc = "SELECT *" &
            " FROM Domiciliation_Societe, Societe" &
            " WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") &
            "' AND Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") &
            "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") &
            "' AND Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") &
            "' AND (Domiciliation_Societe.DOS_DEVISE IS NULL or Domiciliation_Societe.DOS_DEVISE='')" &
            " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

            RsSoc = RecupererDonneesBase(ReqSoc, AccesModules.ListeModule.ModuleSociete.BDD,
                           True, Nothing, -1, Nothing, Nothing)
            If RsSoc Is Nothing Then
                RelevesControleExistenceCompteRemise = 1
                Exit Function
            End If

            If RsSoc.Rows.Count = 0 Then
                ' No domiciliation at all: the message shows the RIB and the currency, and only a
                ' Yes answer opens the creation form.
                rep = AlerteAfficherMessage(MessagesAL.IDmessage.n6202,
                                        strCodeBanque & " " & strCodeGuichet & " " & strCompte & " (" & strDeviseCompte & ")", "", "")
                If rep = MsgBoxResult.Yes Then
                    frmPopup = New FormReleveCreerCompte(strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseCompte)

                    frmPopup.ShowDialog()
                    gfrmMainForm.Refresh() 'Appel du main pour refresh affichage dans comboBox de la création de compte. 
                    ' The file's content is reset only when the caller named a file, whether or
                    ' not an account is then created.
                    If strNomFichierConcerne IsNot Nothing Then
                        ResetContenuFichier(strNomFichierConcerne)
                    End If
                    ' A non-Nothing Tag means the form returned its result array; closing it
                    ' without one gives code 2.
                    If Not frmPopup.Tag Is Nothing Then 'Une sociéte a été créée

                        ' ReDim (10) gives eleven slots, 0 to 10, combining the RIB parts,
                        ' currency and decimal count with the form's results; the decimal count is
                        ' stored as text.
                        ReDim strTableau(10)
                        strTableauRetour = frmPopup.Tag

                        strTableau(0) = strTableauRetour(0)
                        strTableau(1) = strCodeBanque
                        strTableau(2) = strCodeGuichet
                        strTableau(3) = strCompte
                        strTableau(4) = strCleRIB
                        strTableau(5) = strDeviseCompte
                        strTableau(6) = intNBDeDecimal

                        strTableau(7) = strTableauRetour(2)  'Nom société
                        strTableau(8) = strTableauRetour(1)  'Code de la Société
                        strTableau(9) = strTableauRetour(3) 'Libellé Pays 
                        strTableau(10) = strTableauRetour(4) 'Bic du compte
                        'créer le compte dans la base:

                        If (strIBAN <> "" And strType <> "") Then
                            ' IBAN and type go to the creation only when the lookup was done by
                            ' IBAN.
                            intIDCompte = ReleveCreationDomiciliationSociete(strTableau, strIBAN, strType, Nothing)
                        Else
                            intIDCompte = ReleveCreationDomiciliationSociete(strTableau, Nothing, Nothing, Nothing)
                        End If
                        ' The label comes from slot 8, which holds element 1 of the form's return
                        ' array.
                        If Not strIntitule Is Nothing Then strIntitule = strTableau(8)
                        ' Called once the new domiciliation has been written to the company module
                        ' database.
                        PurgeBddMemoire(AccesModules.ListeModule.ModuleSociete.BDD)
                    Else
                        'on est sorti du form sans créer de compte...
                        RelevesControleExistenceCompteRemise = 2
                        Exit Function
                    End If

                Else
                    'Le compte n'a pas été créé
                    RelevesControleExistenceCompteRemise = 2
                    Exit Function
                End If
            Else
                ' ID and label are taken from the currency-less domiciliation before asking, so
                ' they remain set even if the user refuses and code 2 is returned.
                intIDCompte = RsSoc.Rows(0)("DOS_CODE")
                If Not strIntitule Is Nothing Then strIntitule = RsSoc.Rows(0)("DOS_INTITULE")
                rep2 = AlerteAfficherMessage(MessagesAL.IDmessage.n6200,
                                strCodeBanque & " " & strCodeGuichet & " " & strCompte, strDeviseCompte, "")
                If rep2 = MsgBoxResult.Yes Then
                    ' On Yes, the found domiciliation is updated with the statement's currency and
                    ' decimal count; if the update fails, code 2 is returned.
                    If Not ReleveMAJDomiciliationSocieteReleveLCR(intIDCompte, strDeviseCompte, intNBDeDecimal) Then
                        RelevesControleExistenceCompteRemise = 2
                        Exit Function
                    End If
                Else 'On ne modifie pas
                    'On sort en erreur
                    AlerteAfficherMessage(MessagesAL.IDmessage.n1104, "", "", "")

                    ' Refusing the update shows message n1104 first, then returns code 2.
                    RelevesControleExistenceCompteRemise = 2
                    Exit Function
                End If
            End If
        End If


        ' Reached only after a match was found and, for types 4 to 7, updated, or after a
        ' domiciliation was created or updated.
        RelevesControleExistenceCompteRemise = 0
    End Function

End Module
