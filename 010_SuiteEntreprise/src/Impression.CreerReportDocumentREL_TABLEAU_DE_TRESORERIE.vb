' Builds the DevExpress report assigned to Rapport for the treasury-table print, picking the
' report by strEtatSpecial. With no special state it prints the rows already shown in DataGrid1,
' with an optional exchange-rate footnote; "Quotas" and "EvolutionSoldes" pass search criteria
' straight to their report classes. The two situation states instead rebuild a per-account table
' of seven period balances from TRESO_GENERALE queries, the dated balances supplied by Recherche
' and the domiciliation list, then convert non-EUR rows with DEVISE rates. Every branch reads its
' filters by position from Recherche.RechercheRecupererElementRecherche.
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting
Imports System.Globalization

Partial Module Impression

    ''' <summary>
    ''' The result of this method is whatever object ends up in Rapport. Each handled branch assigns
    ''' a new report. A strEtatSpecial value that matches none of the four Case labels leaves
    ''' Rapport as it was before the call.
    ''' </summary>
    Private Sub CreerReportDocumentREL_TABLEAU_DE_TRESORERIE()
        Dim dtReleve As DataTable
        ' Footnote text listing exchange rates. It stays empty unless the multi-currency case
        ' below finds at least one non-EUR rate.
        Dim strNoteBasPage As String
        Dim strDateReleve As String
        ' Row count handed to the simple report. It is reduced below by the number of grouping
        ' rows when position 12 of the criteria is true.
        Dim intNBLignesSelect As Integer

        ' With no special state the report mirrors the table already loaded in the grid, rather
        ' than querying the treasury tables again.
        If strEtatSpecial Is Nothing Then
            'Releve de gestion SIMPLE
            dtReleve = DataGrid1.DataGridRecupererTable
            ' Criteria are read by position. Positions 0, 2, 4, 5, 6 and 7 go straight to the
            ' report, 7 and 8 supply the statement date, and 9 to 12 are boolean flags converted
            ' with CBool.
            Dim RechercheCriteres As Object() = Recherche.RechercheRecupererElementRecherche
            Dim intNbDevises As Integer
            Dim drTaux() As DataRow
            strNoteBasPage = ""
            ' The footnote is built only when flag 12 is true and the currency criterion is the
            ' literal "Multi Devise"; any single-currency choice leaves strNoteBasPage empty.
            If CBool(RechercheCriteres(12)) = True Then
                If RechercheCriteres(5).ToString = "Multi Devise" Then
                    Dim dlbCoursDevise As Double = 1
                    Dim dtDevises As New DataTable
                    ' Rates come from the PAYSDEVISE database, not the treasury one. As the
                    ' footnote text shows, each DEV_TAUX is printed as the EUR value of one unit
                    ' of the currency.
                    Dim strRequete As String = "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE;"
                    dtDevises = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)
                    ' Sorting the grid rows by DEVISE puts equal codes next to each other, so
                    ' comparing with the last code seen (strDevise) emits each currency once.
                    ' Example: rows USD, EUR, USD, GBP are visited as EUR, GBP, USD, USD, giving
                    ' entries for GBP then USD. The loop bound uses the table count, which matches
                    ' the view because no RowFilter is set.
                    Dim dvDevises As New DataView(dtReleve)
                    dvDevises.Sort = "DEVISE"
                    Dim strDevise As String = ""
                    For intdev As Integer = 0 To dvDevises.Table.Rows.Count - 1
                        ' EUR is never listed. Because strDevise is only updated for non-EUR
                        ' codes, the comparison still works across the EUR block.
                        If dvDevises(intdev)("DEVISE").ToString <> "EUR" AndAlso dvDevises(intdev)("DEVISE").ToString <> strDevise Then
                            strDevise = dvDevises(intdev)("DEVISE")
                            dlbCoursDevise = 0
                            drTaux = Nothing
                            ' A currency absent from the DEVISE table adds nothing, so the
                            ' footnote can list fewer currencies than the grid holds.
                            drTaux = dtDevises.Select("DEV_ISO_DEVISE = '" & strDevise & "'", "DEV_ISO_DEVISE")
                            If drTaux.Length <> 0 Then
                                ' The first entry carries the "* Cours devises : " prefix and
                                ' later ones follow " - ", giving text such as "* Cours devises :
                                ' 1 GBP = … EUR - 1 USD = … EUR", with each rate formatted by
                                ' General.TransformerMontant.
                                If strNoteBasPage = "" Then
                                    strNoteBasPage = "* Cours devises : 1 " & strDevise & " = " & General.TransformerMontant(drTaux(0)("DEV_TAUX").ToString, True, 5) & " EUR"
                                Else
                                    strNoteBasPage = strNoteBasPage & " - 1 " & strDevise & " = " & General.TransformerMontant(drTaux(0)("DEV_TAUX").ToString, True, 5) & " EUR"
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            ' Starts from every row in the grid table, grouping rows included.
            intNBLignesSelect = dtReleve.Rows.Count
            If CBool(RechercheCriteres(12)) = True Then
                'get nb regroupés
                intNbDevises = 0
                ' Example for the count below: with 20 grid rows, flags 9 and 11 true and flag 10
                ' false, 1 + 1 = 2 grouping rows are counted and 18 is passed on. With 9, 10 and
                ' 11 all true the count is 4.
                If CBool(RechercheCriteres(9)) = True Then
                    intNbDevises = intNbDevises + 1
                End If
                If CBool(RechercheCriteres(10)) = True Then
                    intNbDevises = intNbDevises + 1
                End If
                ' Flag 11 adds one extra row for each of flags 9 and 10 that is set, and adds
                ' nothing when neither is. Both sides of And are evaluated, which only costs two
                ' CBool conversions here.
                If CBool(RechercheCriteres(11)) = True And CBool(RechercheCriteres(9)) = True Then
                    intNbDevises = intNbDevises + 1
                End If
                If CBool(RechercheCriteres(11)) = True And CBool(RechercheCriteres(10)) = True Then
                    intNbDevises = intNbDevises + 1
                End If
                intNBLignesSelect = intNBLignesSelect - intNbDevises
            End If
            strDateReleve = ""

            ' The statement date prefers criterion 8 and falls back to criterion 7. When both
            ' convert to empty text, the report gets an empty date string. Criterion 7 is also
            ' passed to the constructor on its own.
            If TurboDLL.General.TransformeCStr(RechercheCriteres(8), False) <> "" Then
                strDateReleve = TurboDLL.General.TransformeCStr(RechercheCriteres(8), False)
            ElseIf TurboDLL.General.TransformeCStr(RechercheCriteres(7), False) <> "" Then
                strDateReleve = TurboDLL.General.TransformeCStr(RechercheCriteres(7), False)
            Else
                strDateReleve = ""
            End If
            ' The constructor receives criteria 0, 4, 2, 5, 6 and 7, then the chosen date and
            ' flags 9 to 12. These are followed by the global gblnAfficherEquivalent, the
            ' footnote, the adjusted row count and the account-group text currently shown in the
            ' search form.
            Rapport = New XR_REL_TableauTresoSimple(dtReleve, RechercheCriteres(0), RechercheCriteres(4), RechercheCriteres(2), RechercheCriteres(5), RechercheCriteres(6), RechercheCriteres(7), strDateReleve, RechercheCriteres(9), RechercheCriteres(10), RechercheCriteres(11), RechercheCriteres(12), gblnAfficherEquivalent, strNoteBasPage, intNBLignesSelect, Recherche.lueselectionReleveTabTresoGroupeCompte.Text)
            ' With the options dialog turned off, the preview's export button goes straight to the
            ' file dialog chosen on the next line.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            ' Changement mode lorsue l'on clique sur l'icon d'export
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else
            Select Case strEtatSpecial
                ' Quota report: only the currency, quota code, date range and flag 11 from the
                ' criteria reach the constructor; the other arguments are fixed here.
                Case "Quotas"
                    Dim rechercheElement As Object()
                    Dim strCotaCode As String = ""
                    Dim strCotaPeriode As String = "0"
                    Dim strDevise = ""
                    Dim blnFactureNonValorise As Boolean = False
                    Dim blnregEditerSelonDocument As Boolean = True
                    Dim blnAfficherCurseurPeriode As Boolean = False
                    Dim dstDateDebut As Date
                    Dim dstDateFin As Date
                    rechercheElement = Recherche.RechercheRecupererElementRecherche()
                    ' An empty start criterion leaves dstDateDebut at Date's default value. Its
                    ' short-date text is still passed, because the constructor receives strings
                    ' rather than dates.
                    If rechercheElement(7).ToString <> "" Then
                        dstDateDebut = CDate(rechercheElement(7))
                    Else : dstDateDebut = Nothing
                    End If
                    If rechercheElement(8).ToString <> "" Then
                        ' The end date is parsed with the current culture first. If that throws,
                        ' CDate is tried, and an exception from CDate is not caught here.
                        Try
                            dstDateFin = Date.Parse(rechercheElement(8), System.Globalization.CultureInfo.CurrentCulture)
                        Catch
                            dstDateFin = CDate(rechercheElement(8))
                        End Try
                    Else : dstDateFin = Nothing
                    End If
                    strCotaPeriode = rechercheElement(1)
                    ' IIf evaluates both branches, so position 14 of the criteria array must exist
                    ' even when a single currency is selected. With "Multi Devise", that position
                    ' replaces the currency name.
                    strDevise = IIf(rechercheElement(5).ToString = "Multi Devise", rechercheElement(14), rechercheElement(5))
                    strCotaCode = rechercheElement(0)
                    ' Flag 11 is the only criterion that can turn blnFactureNonValorise on.
                    ' blnregEditerSelonDocument and blnAfficherCurseurPeriode keep their fixed
                    ' True and False values.
                    If CBool(rechercheElement(11)) = True Then
                        blnFactureNonValorise = True
                    End If

                    ' The first three arguments are Nothing, 0 and 0, so this method hands the
                    ' quota report no data table.
                    Rapport = New XR_REL_Quota(Nothing, 0, 0, strCotaCode, strDevise, dstDateDebut.ToShortDateString, dstDateFin.ToShortDateString, blnFactureNonValorise, blnregEditerSelonDocument, blnAfficherCurseurPeriode)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    ' Changement mode lorsue l'on clique sur l'icon d'export
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                ' Balance-evolution report: dates are converted with CDate only. The export
                ' options set in the other branches are left at the report's own settings.
                Case "EvolutionSoldes"
                    Dim intCompteCodeTab() As Integer
                    Dim rechercheElement As Object()
                    Dim dteDateDebut As Date
                    Dim dteDateFin As Date
                    intCompteCodeTab = DataGrid1.DataGridRecupererCompteSelectionneTabTresoGene

                    rechercheElement = Recherche.RechercheRecupererElementRecherche()
                    ' As in the quota case, an empty criterion leaves the date at Date's default
                    ' value, but here the Date itself is passed rather than its text.
                    If rechercheElement(7).ToString <> "" Then
                        dteDateDebut = CDate(rechercheElement(7))
                    Else : dteDateDebut = Nothing
                    End If
                    If rechercheElement(8).ToString <> "" Then
                        dteDateFin = CDate(rechercheElement(8))
                    Else : dteDateFin = Nothing
                    End If

                    ' Flags are passed in the order 11, 10, 9, the reverse of the simple
                    ' statement, together with criteria 0, 5 and 4 and the two dates.
                    Rapport = New XR_REL_EvolutionSoldes(rechercheElement(0), rechercheElement(5), rechercheElement(4), rechercheElement(11), rechercheElement(10), rechercheElement(9), dteDateDebut, dteDateFin)
                ' Bank situation: builds one output row per account (DOS_CODE). SOLDE_VALEUR
                ' figures (or their forecast) go in DATE1 to DATE7 and SOLDE_COMPTABLE figures in
                ' DATE1_COMPL to DATE7_COMPL. Non-EUR rows are then converted and the table is
                ' printed with the third constructor argument False.
                Case "SITUATION BANQUE"
                    Dim dr1 As DataRow = Nothing
                    Dim dr2 As DataRow = Nothing
                    Dim intNBDevisesRegroupement As Integer = 0
                    ' Holds the position of the current account in dvSoc, or -1 when the account
                    ' has no company row.
                    Dim intCompteCode As Integer = -1
                    Dim intDosCode As Integer = -1
                    Dim intNbDecimale As Integer
                    Dim intNbLigneAjoute As Integer = 0

                    Dim intSocCode As Integer = -1
                    Dim intDossCode As Integer = -1
                    Dim dtDateDebut As Date
                    Dim strRequeteSociete As String = ""
                    Dim ElementRecherche As Object() = Nothing
                    Dim strRequeteTreso As String = ""
                    Dim strCritere As String = ""
                    Dim blnRegroupementEuro As Boolean = False
                    Dim dvSoc As DataView = Nothing
                    Dim dtSocGene As DataTable = Nothing
                    Dim dtMinTreso As DataTable = Nothing
                    Dim dvMinTreso As DataView = Nothing
                    Dim dtTreso As DataTable = Nothing
                    Dim dvTreso As DataView = Nothing
                    Dim dvCompteGene As DataView = Nothing

                    ' The returned array is overwritten to select every company, account and
                    ' currency with only flag 9 set. Of its positions, only 6 (period unit) and 7
                    ' (start date) are read again in this branch.
                    ElementRecherche = Recherche.RechercheRecupererElementRecherche()

                    ElementRecherche(0) = "-- TOUTES --"
                    ElementRecherche(1) = -1
                    ElementRecherche(2) = "-- TOUS --"
                    ElementRecherche(3) = -1
                    ElementRecherche(4) = "-- TOUTES --"
                    ElementRecherche(5) = "Multi Devise"
                    ElementRecherche(9) = True
                    ElementRecherche(10) = False
                    ElementRecherche(11) = False
                    ElementRecherche(12) = False
                    ' Position 7 is converted implicitly to Date, and a value that cannot be
                    ' converted throws here. Every column date below is computed from this start
                    ' date.
                    dtDateDebut = ElementRecherche(7)
                    Dim dtTable As DataTable = Nothing
                    ' The grid is created on demand because its DataSource, cast to a DataView,
                    ' supplies the column layout. Clone copies the columns written below
                    ' (SOC_CODE, DOS_CODE, SOC_NOM, DATEn, DATEn_COMPL) without any rows. If the
                    ' DataSource were not a DataView, TryCast would give Nothing and the Table
                    ' access would throw.
                    If DataGrid1.gcFrame2ReleveTableauTreso.DataSource Is Nothing Then DataGrid1.CreerGrilleREL_TABLEAU_DE_TRESORERIE()
                    dtTable = TryCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Clone
                    ' Dated balance rows come from the query text that Recherche builds for the
                    ' general situation. They must carry DOS_CODE, DATE_COMPTABLE and the four
                    ' SOLDE_ columns, because the view is searched first by DOS_CODE and later by
                    ' (DATE_COMPTABLE, DOS_CODE).
                    dvCompteGene = New DataView(BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE__SITUATION_GENERALE, AccesModules.ListeModule.ModuleReleve.BDD, True))
                    'recupere solde Val Treso Générale
                    strRequeteSociete = "SELECT Societe.SOC_NOM, Domiciliation_Societe.DOS_INTITULE, Societe.SOC_CODE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE, (Domiciliation_Societe.DOS_CB+' '+Domiciliation_Societe.DOS_CG+' '+Domiciliation_Societe.DOS_COMPTE+' '+Domiciliation_Societe.DOS_CLERIB) AS RIB, Domiciliation_Societe.DOS_DEVISE As DOS_DEVISE, Domiciliation_Societe.DOS_NBDECIMALE As DOS_NBDECIMALE FROM Societe, Domiciliation_Societe WHERE Domiciliation_Societe.SOC_CODE=Societe.SOC_CODE ORDER BY Domiciliation_Societe.DOS_INTITULE;"
                    ' Company and domiciliation pairs, sorted on DOS_CODE so Find can locate an
                    ' account. An account missing here gets no output row.
                    dtSocGene = BaseDeDonnees.RecupererDonneesBase(strRequeteSociete, AccesModules.ListeModule.ModuleSociete.BDD, True)
                    dvSoc = New DataView(dtSocGene)
                    dvSoc.Sort = "DOS_CODE"

                    ' Earliest booking date per account, used to decide whether a column falls
                    ' before any known balance.
                    strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE, MIN(TRESO_GENERALE.DATE_COMPTABLE) AS DATE_MIN FROM TRESO_GENERALE WHERE DOS_CODE >= 0 GROUP BY TRESO_GENERALE.DOS_CODE;"
                    dtMinTreso = BaseDeDonnees.RecupererDonneesBase(strRequeteTreso, AccesModules.ListeModule.ModuleReleve.BDD, True)
                    ' Latest balances per account in the default dialect. Each SOLDE_ column is
                    ' the maximum over strings made of a date-derived number, "::" and the
                    ' balance, and later code keeps only the text after "::". First supplies one
                    ' currency per account.
                    strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, First(TRESO_GENERALE.DOS_DEVISE) As DOS_DEVISE, max(date_comptable) AS DATE_MAX, max(date_comptable*100000000& '::' & TRESO_GENERALE.SOLDE_VALEUR) AS SOLDE_VALEUR ,max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE) AS SOLDE_COMPTABLE, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_VALEUR_PREV ) AS SOLDE_VALEUR_PREV, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE_PREV) AS SOLDE_COMPTABLE_PREV from treso_generale "
                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        ' On SQL Server the balances are not aggregated: grouping by account,
                        ' currency and the four balances can return several rows per account. Each
                        ' row carries the latest date of its balance combination and the balance
                        ' text from Str(…,55,2) behind a seconds-since-1970 prefix and "::".
                        strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, TRESO_GENERALE.DOS_DEVISE As DOS_DEVISE, max(date_comptable) AS DATE_MAX,CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'00000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR,55,2))) AS SOLDE_VALEUR , CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE,55,2))) AS SOLDE_COMPTABLE,  CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR_PREV,55,2)) ) AS SOLDE_VALEUR_PREV,  CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE_PREV,55,2))) AS SOLDE_COMPTABLE_PREV   from treso_generale "
                    End If
                    ' strCritere starts empty in this branch, so nothing is appended here and the
                    ' restriction below always opens with WHERE.
                    If strCritere IsNot Nothing Then
                        strRequeteTreso = strRequeteTreso & strCritere
                    End If

                    'REstreindre les sociétés autorisées
                    If gblnRestreindreSociete Then
                        ' gstrListeComptes is inserted as is between the parentheses, so it must
                        ' already be a comma-separated list of DOS_CODE values.
                        If strCritere Is Nothing OrElse strCritere.Trim.Length <= 0 Then
                            strRequeteTreso += " WHERE TRESO_GENERALE.DOS_CODE IN (" + gstrListeComptes + ") "
                        Else
                            strRequeteTreso += " AND TRESO_GENERALE.DOS_CODE IN (" + gstrListeComptes + ") "

                        End If
                    End If

                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        ' Ordering by DOS_CODE, then DOS_DEVISE, then DATE_MAX descending puts the
                        ' newest row of each account's first currency first, which the filtering
                        ' below relies on.
                        strRequeteTreso = strRequeteTreso & " GROUP BY TRESO_GENERALE.DOS_CODE, TRESO_GENERALE.DOS_DEVISE, TRESO_GENERALE.SOLDE_VALEUR,TRESO_GENERALE.SOLDE_COMPTABLE,TRESO_GENERALE.SOLDE_VALEUR_PREV,TRESO_GENERALE.SOLDE_COMPTABLE_PREV "
                        strRequeteTreso = strRequeteTreso & " ORDER BY TRESO_GENERALE.DOS_CODE ASC, TRESO_GENERALE.DOS_DEVISE ASC, DATE_MAX DESC"
                    Else
                        ' In this dialect the query already returns a single row per account.
                        strRequeteTreso = strRequeteTreso & " GROUP BY TRESO_GENERALE.DOS_CODE;"
                    End If
                    dtTreso = BaseDeDonnees.RecupererDonneesBase(strRequeteTreso, AccesModules.ListeModule.ModuleReleve.BDD, True)

                    ' Correction des soldes en doublon résultant du filtre sur les devises 
                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        ' Keeps the first row met for each DOS_CODE and drops later ones,
                        ' rebuilding dtTreso from an empty clone. With the ORDER BY above, the
                        ' kept row is the newest one for the account's first currency in sort
                        ' order.
                        Dim lstDosCode As New List(Of Integer)
                        Dim dttTRESO_notdoubled As DataTable = dtTreso.Clone

                        For Each rowSolde As DataRow In dtTreso.Rows
                            Dim intDossCode1 As Integer
                            intDossCode1 = TurboDLL.General.TransformeCInt(rowSolde("DOS_CODE"))
                            If Not lstDosCode.Contains(intDossCode1) Then
                                lstDosCode.Add(intDossCode1)
                                dttTRESO_notdoubled.Rows.Add(rowSolde.ItemArray)
                            End If
                        Next
                        dtTreso = dttTRESO_notdoubled
                    End If

                    ' Both lookup views are sorted on DOS_CODE so Find can search them by account;
                    ' Find returns -1 when the account is missing.
                    dvMinTreso = New DataView(dtMinTreso)
                    dvTreso = New DataView(dtTreso)
                    dvMinTreso.Sort = "DOS_CODE"
                    dvTreso.Sort = "DOS_CODE"
                    ' The loop walks the underlying table in query order, not the sorted view.
                    ' Only rows whose converted DOS_CODE is above zero are handled.
                    For Each dr1 In dvTreso.Table.Rows
                        If TurboDLL.General.TransformeCInt(dr1("DOS_CODE"), 0) > 0 Then
                            ' The sort is reset on every pass because the branch with dated rows
                            ' switches it to (DATE_COMPTABLE, DOS_CODE), and a one-key Find needs
                            ' a one-column sort.
                            dvCompteGene.Sort = "DOS_CODE"
                            ' intDossCode is only compared with -1; it tells whether the account
                            ' has any dated balance row at all.
                            intDossCode = dvCompteGene.Find(dr1("DOS_CODE"))

                            Dim intPosDomic As Integer = -1
                            ' Decimal count of the account, defaulting to 2 when the account is
                            ' not in dvSoc.
                            intPosDomic = dvSoc.Find(dr1("DOS_CODE"))
                            If intPosDomic <> -1 Then
                                intNbDecimale = dvSoc(intPosDomic)("DOS_NBDECIMALE")
                            Else
                                intNbDecimale = 2
                            End If
                            ' No dated rows. The account is shown only if its first booking is on
                            ' or before the start date, a latest balance exists and the account is
                            ' in dvSoc; all seven columns then repeat that balance. Example: a
                            ' first booking 3 days before the start gives DateDiff = 3 ≥ 0 and a
                            ' row, while 2 days after gives -2 and no row.
                            If intDossCode = -1 Then
                                intCompteCode = dvSoc.Find(dr1("DOS_CODE"))
                                Dim intDateMinIndex As Integer = -1
                                Dim intDateSoldeIndex As Integer = -1
                                intDateMinIndex = dvMinTreso.Find(dr1("DOS_CODE"))
                                intDateSoldeIndex = dvTreso.Find(dr1("DOS_CODE"))
                                Dim strSoldeValeurPrev As String = "Non disponible."
                                Dim strSoldeComptablePrev As String = "Non disponible."
                                Dim dtDateDernSolde As Date
                                Dim blnlignemenu As Boolean = False
                                Dim dtDateMin As Date
                                If intDateMinIndex <> -1 Then
                                    dtDateMin = dvMinTreso(intDateMinIndex)("DATE_MIN")
                                    If DateDiff(DateInterval.Day, dtDateMin, dtDateDebut) >= 0 Then
                                        If intDateSoldeIndex <> -1 Then
                                            ' The forecast checkbox on the search form decides
                                            ' whether the _PREV or the actual balances are shown.
                                            ' The same choice is made again for each dated row
                                            ' below.
                                            If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                                strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR_PREV")
                                                strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE_PREV")
                                            Else
                                                strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR")
                                                strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE")
                                            End If
                                            ' Keeps only the text after "::", i.e. the balance
                                            ' without its date prefix. A value with no "::" would
                                            ' put index 1 out of range.
                                            strSoldeValeurPrev = Split(strSoldeValeurPrev, "::")(1)
                                            strSoldeComptablePrev = Split(strSoldeComptablePrev, "::")(1)
                                            dtDateDernSolde = dvTreso(intDateSoldeIndex)("DATE_MAX")
                                            If intCompteCode <> -1 Then
                                                intNbLigneAjoute = intNbLigneAjoute + 1
                                                dr2 = dtTable.NewRow
                                                dr2.Item("SOC_CODE") = dvSoc(intCompteCode)("SOC_CODE")
                                                dr2.Item("DOS_CODE") = dvSoc(intCompteCode)("DOS_CODE")
                                                ' blnlignemenu is declared afresh for each account,
                                                ' so it is always False here and SOC_NOM is set on
                                                ' every row.
                                                If blnlignemenu = False Then
                                                    dr2.Item("SOC_NOM") = dvSoc(intCompteCode)("SOC_NOM")
                                                    blnlignemenu = True
                                                End If

                                                ' The same figure fills all seven columns, formatted
                                                ' with 2 decimals by FormaterMontant.
                                                For intI As Integer = 1 To 7
                                                    dr2.Item("DATE" & intI) = TurboDLL.General.FormaterMontant(strSoldeValeurPrev, 2)
                                                    dr2.Item("DATE" & intI & "_COMPL") = TurboDLL.General.FormaterMontant(strSoldeComptablePrev, 2)
                                                Next
                                                dtTable.Rows.Add(dr2)
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                ' Dated rows exist, so each column looks up the balance booked
                                ' exactly on its target date. No start-date check is made on this
                                ' path. dtDateMin and dtDateDernSolde keep Date's default value
                                ' when the account is absent from dvMinTreso or dvTreso.
                                intCompteCode = dvSoc.Find(dr1("DOS_CODE"))
                                Dim intDateMinIndex As Integer = -1
                                Dim intDateSoldeIndex As Integer = -1
                                intDateMinIndex = dvMinTreso.Find(dr1("DOS_CODE"))
                                intDateSoldeIndex = dvTreso.Find(dr1("DOS_CODE"))
                                Dim strSoldeValeurPrev As String = "Non disponible."
                                Dim strSoldeComptablePrev As String = "Non disponible."
                                Dim dtDateDernSolde As Date
                                Dim blnlignemenu As Boolean = False
                                Dim dtDateMin As Date
                                If intDateMinIndex <> -1 Then
                                    dtDateMin = dvMinTreso(intDateMinIndex)("DATE_MIN")
                                End If
                                If intDateSoldeIndex <> -1 Then
                                    If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                        strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR_PREV")
                                        strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE_PREV")
                                    Else
                                        strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR")
                                        strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE")
                                    End If
                                    strSoldeValeurPrev = Split(strSoldeValeurPrev, "::")(1)
                                    strSoldeComptablePrev = Split(strSoldeComptablePrev, "::")(1)
                                    dtDateDernSolde = dvTreso(intDateSoldeIndex)("DATE_MAX")
                                End If
                                If intCompteCode <> -1 Then
                                    intNbLigneAjoute = intNbLigneAjoute + 1
                                    dr2 = dtTable.NewRow
                                    dr2.Item("SOC_CODE") = dvSoc(intCompteCode)("SOC_CODE")
                                    dr2.Item("DOS_CODE") = dvSoc(intCompteCode)("DOS_CODE")
                                    If blnlignemenu = False Then
                                        dr2.Item("SOC_NOM") = dvSoc(intCompteCode)("SOC_NOM")
                                        blnlignemenu = True
                                    End If
                                Else
                                    ' Accounts with no company row are skipped before any column
                                    ' is computed.
                                    Continue For
                                End If
                                ' The two-key sort lets Find match a (date, account) pair.
                                dvCompteGene.Sort = "DATE_COMPTABLE, DOS_CODE"
                                ' This is the day after the start date at midnight, from which the
                                ' week, fortnight, month and quarter columns step.
                                Dim indDateDeb As Date = New DateTime(dtDateDebut.AddDays(1).Year, dtDateDebut.AddDays(1).Month, dtDateDebut.AddDays(1).Day)
                                For intJo As Integer = 1 To 7
                                    Dim intIndex As Integer = -1
                                    Dim objCle(1) As Object

                                    ' Period unit at position 6, accepted in French, English or
                                    ' German. Keys are rebuilt with New DateTime(year, month, day)
                                    ' so any time part is dropped. For start D: days give
                                    ' D+1..D+7; weeks D+1, D+8 … D+43; fortnights D+1, D+15 …
                                    ' D+85; months and quarters step 1 or 3 months from D+1. An
                                    ' unlisted unit leaves intIndex at -1.
                                    Select Case CStr(ElementRecherche(6))
                                        Case "Jour", "Day", "Tag"
                                            objCle(0) = New DateTime(dtDateDebut.AddDays(intJo).Year, dtDateDebut.AddDays(intJo).Month, dtDateDebut.AddDays(intJo).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Semaine", "Week", "Woche"
                                            objCle(0) = New DateTime(indDateDeb.AddDays((intJo - 1) * 7).Year, indDateDeb.AddDays((intJo - 1) * 7).Month, indDateDeb.AddDays((intJo - 1) * 7).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "2 semaines", "2 Weeks", "2 Wochen"
                                            objCle(0) = New DateTime(indDateDeb.AddDays((intJo - 1) * 14).Year, indDateDeb.AddDays((intJo - 1) * 14).Month, indDateDeb.AddDays((intJo - 1) * 14).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Mois", "Month", "Monat"
                                            ' AddMonths clamps to the end of the month, so when
                                            ' D+1 is a 31st, the columns that fall in shorter
                                            ' months land on those months' last day.
                                            objCle(0) = New DateTime(indDateDeb.AddMonths(intJo - 1).Year, indDateDeb.AddMonths(intJo - 1).Month, indDateDeb.AddMonths(intJo - 1).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Trimestre", "Quarter", "Vierteljahr"
                                            objCle(0) = New DateTime(indDateDeb.AddMonths((intJo - 1) * 3).Year, indDateDeb.AddMonths((intJo - 1) * 3).Month, indDateDeb.AddMonths((intJo - 1) * 3).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                    End Select

                                    ' No balance on the exact date. A date after the latest
                                    ' balance repeats it; a date before the first booking shows
                                    ' "Non disponible."; a date in between stays empty and is
                                    ' skipped by the conversion. Example: latest balance on D+3
                                    ' with no rows for D+4..D+7 gives the latest balance in those
                                    ' four day columns.
                                    If intIndex = -1 Then
                                        'le montant du dernier solde est accocié à ceux manquants
                                        If DateDiff(DateInterval.Day, dtDateDernSolde, objCle(0)) > 0 Then
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(strSoldeValeurPrev, 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(strSoldeComptablePrev, 0), 2)
                                        ElseIf DateDiff(DateInterval.Day, dtDateMin, objCle(0)) < 0 Then
                                            dr2.Item("DATE" & intJo) = "Non disponible."
                                            dr2.Item("DATE" & intJo & "_COMPL") = "Non disponible."
                                        End If
                                    Else
                                        ' A dated row exists, so its forecast or actual balance,
                                        ' per the checkbox, goes into the column after
                                        ' TransformeCDec and 2-decimal formatting.
                                        If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_VALEUR_PREV"), 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_COMPTABLE_PREV"), 0), 2)
                                        Else
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_VALEUR"), 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_COMPTABLE"), 0), 2)
                                        End If
                                    End If
                                Next
                                ' The row is added only once all seven columns are filled.
                                dtTable.Rows.Add(dr2)
                            End If
                        End If
                    Next
                    ' Conversion to EUR happens after all lines are built and works on the
                    ' formatted text. Cells showing 'Non disponible.' or left empty are skipped, and the
                    ' others are read back with CDbl in the current culture.
                    Dim dtCompte As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, DOS_BANQUE, DOS_DEVISE FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD, True)
                    ' These columns are added after the rows are built, so every row starts with
                    ' them empty until the loop below fills them.
                    dtTable.Columns.Add("DOS_BANQUE")
                    dtTable.Columns.Add("DOS_DEVISE")
                    Dim strRequeteCoursDevises As String = "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE;"
                    Dim dtDevises As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteCoursDevises, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)
                    ' dbl is set again for every non-EUR row: to the DEVISE rate when one exists,
                    ' and to 1 otherwise, so an unknown currency leaves its figures unchanged.
                    Dim dbl As Double = 1
                    For Each dr As DataRow In dtTable.Rows
                        Dim drs() As DataRow = dtCompte.Select("DOS_CODE = " & dr("DOS_CODE").ToString)
                        If drs.Length > 0 Then
                            dr("DOS_BANQUE") = drs(0).Item("DOS_BANQUE")
                            dr("DOS_DEVISE") = drs(0).Item("DOS_DEVISE")
                            ' EUR rows keep their formatted text. Rows whose DOS_CODE is absent
                            ' from dtCompte get no bank, no currency and no conversion.
                            If dr("DOS_DEVISE").ToString <> "EUR" Then
                                Dim drsDevise() As DataRow = dtDevises.Select("DEV_ISO_DEVISE = '" & dr("DOS_DEVISE").ToString & "'", "DEV_ISO_DEVISE")
                                If drsDevise.Length <> 0 Then
                                    dbl = CDbl(drsDevise(0)("DEV_TAUX"))
                                Else
                                    dbl = 1
                                End If
                                For intC As Integer = 0 To 6
                                    ' Example: a USD row whose DATE3 reads 1000, with a DEV_TAUX
                                    ' of 0.9, becomes 900. The Double product is written back into
                                    ' the cell, while EUR rows keep their formatted text.
                                    If dr("DATE" & (intC + 1).ToString).ToString <> "Non disponible." AndAlso dr("DATE" & (intC + 1).ToString).ToString <> "" Then
                                        dr("DATE" & (intC + 1).ToString) = CDbl(dr("DATE" & (intC + 1).ToString)) * dbl
                                    End If
                                    If dr("DATE" & (intC + 1).ToString & "_COMPL").ToString <> "Non disponible." AndAlso dr("DATE" & (intC + 1).ToString & "_COMPL").ToString <> "" Then
                                        dr("DATE" & (intC + 1).ToString & "_COMPL") = CDbl(dr("DATE" & (intC + 1).ToString & "_COMPL")) * dbl
                                    End If
                                Next
                            End If
                        End If
                    Next
                    ' The start date at position 7 is passed along with False; the company
                    ' situation below passes True instead.
                    Rapport = New XR_REL_SituationFinanciere(dtTable, ElementRecherche(7), False)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    ' Changement mode lorsue l'on clique sur l'icon d'export
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                ' Company situation: builds the same seven-column table as the bank situation,
                ' with the same queries, lookups and fill rules. It differs in the final pass,
                ' which also copies DOS_CODE and DOS_INTITULE, and in passing True to the report.
                Case "SITUATION SOCIETE"
                    Dim dr1 As DataRow = Nothing
                    Dim dr2 As DataRow = Nothing
                    Dim intNBDevisesRegroupement As Integer = 0
                    Dim intCompteCode As Integer = -1
                    Dim intDosCode As Integer = -1
                    Dim intNbDecimale As Integer
                    Dim intNbLigneAjoute As Integer = 0

                    Dim intSocCode As Integer = -1
                    Dim intDossCode As Integer = -1
                    Dim dtDateDebut As Date
                    Dim strRequeteSociete As String = ""
                    Dim ElementRecherche As Object() = Nothing
                    Dim strRequeteTreso As String = ""
                    Dim strCritere As String = ""
                    Dim blnRegroupementEuro As Boolean = False
                    Dim dvSoc As DataView = Nothing
                    Dim dtSocGene As DataTable = Nothing
                    Dim dtMinTreso As DataTable = Nothing
                    Dim dvMinTreso As DataView = Nothing
                    Dim dtTreso As DataTable = Nothing
                    Dim dvTreso As DataView = Nothing
                    Dim dvCompteGene As DataView = Nothing

                    ElementRecherche = Recherche.RechercheRecupererElementRecherche()

                    ' As for the bank case, the criteria array is forced to all companies,
                    ' accounts and currencies. Only positions 6 and 7 are read back afterwards.
                    ElementRecherche(0) = "-- TOUTES --"
                    ElementRecherche(1) = -1
                    ElementRecherche(2) = "-- TOUS --"
                    ElementRecherche(3) = -1
                    ElementRecherche(4) = "-- TOUTES --"
                    ElementRecherche(5) = "Multi Devise"
                    ElementRecherche(9) = True
                    ElementRecherche(10) = False
                    ElementRecherche(11) = False
                    ElementRecherche(12) = False
                    dtDateDebut = ElementRecherche(7)
                    Dim dtTable As DataTable = Nothing
                    If DataGrid1.gcFrame2ReleveTableauTreso.DataSource Is Nothing Then DataGrid1.CreerGrilleREL_TABLEAU_DE_TRESORERIE()
                    ' The cloned grid table must already contain DOS_INTITULE, because only
                    ' DOS_BANQUE and DOS_DEVISE are added to it further down.
                    dtTable = TryCast(DataGrid1.gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Clone
                    dvCompteGene = New DataView(BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE__SITUATION_GENERALE, AccesModules.ListeModule.ModuleReleve.BDD, True))
                    'recupere solde Val Treso Générale
                    strRequeteSociete = "SELECT Societe.SOC_NOM, Domiciliation_Societe.DOS_INTITULE, Societe.SOC_CODE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE, (Domiciliation_Societe.DOS_CB+' '+Domiciliation_Societe.DOS_CG+' '+Domiciliation_Societe.DOS_COMPTE+' '+Domiciliation_Societe.DOS_CLERIB) AS RIB, Domiciliation_Societe.DOS_DEVISE As DOS_DEVISE, Domiciliation_Societe.DOS_NBDECIMALE As DOS_NBDECIMALE FROM Societe, Domiciliation_Societe WHERE Domiciliation_Societe.SOC_CODE=Societe.SOC_CODE ORDER BY Domiciliation_Societe.DOS_INTITULE;"
                    dtSocGene = BaseDeDonnees.RecupererDonneesBase(strRequeteSociete, AccesModules.ListeModule.ModuleSociete.BDD, True)
                    dvSoc = New DataView(dtSocGene)
                    dvSoc.Sort = "DOS_CODE"

                    strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE, MIN(TRESO_GENERALE.DATE_COMPTABLE) AS DATE_MIN FROM TRESO_GENERALE WHERE DOS_CODE >= 0 GROUP BY TRESO_GENERALE.DOS_CODE;"
                    dtMinTreso = BaseDeDonnees.RecupererDonneesBase(strRequeteTreso, AccesModules.ListeModule.ModuleReleve.BDD, True)
                    strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, First(TRESO_GENERALE.DOS_DEVISE) As DOS_DEVISE, max(date_comptable) AS DATE_MAX, max(date_comptable*100000000& '::' & TRESO_GENERALE.SOLDE_VALEUR) AS SOLDE_VALEUR ,max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE) AS SOLDE_COMPTABLE, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_VALEUR_PREV ) AS SOLDE_VALEUR_PREV, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE_PREV) AS SOLDE_COMPTABLE_PREV from treso_generale "
                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        ' The SQL Server form can return several rows per account, which the
                        ' filtering pass below reduces to one.
                        strRequeteTreso = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, TRESO_GENERALE.DOS_DEVISE As DOS_DEVISE, max(date_comptable) AS DATE_MAX,CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'00000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR,55,2))) AS SOLDE_VALEUR , CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE,55,2))) AS SOLDE_COMPTABLE,  CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR_PREV,55,2)) ) AS SOLDE_VALEUR_PREV,  CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE_PREV,55,2))) AS SOLDE_COMPTABLE_PREV   from treso_generale "
                    End If
                    If strCritere IsNot Nothing Then
                        strRequeteTreso = strRequeteTreso & strCritere
                    End If

                    'REstreindre les sociétés autorisées
                    If gblnRestreindreSociete Then
                        If strCritere Is Nothing OrElse strCritere.Trim.Length <= 0 Then
                            strRequeteTreso += " WHERE TRESO_GENERALE.DOS_CODE IN (" + gstrListeComptes + ") "
                        Else
                            strRequeteTreso += " AND TRESO_GENERALE.DOS_CODE IN (" + gstrListeComptes + ") "

                        End If
                    End If

                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        strRequeteTreso = strRequeteTreso & " GROUP BY TRESO_GENERALE.DOS_CODE, TRESO_GENERALE.DOS_DEVISE, TRESO_GENERALE.SOLDE_VALEUR,TRESO_GENERALE.SOLDE_COMPTABLE,TRESO_GENERALE.SOLDE_VALEUR_PREV,TRESO_GENERALE.SOLDE_COMPTABLE_PREV "
                        strRequeteTreso = strRequeteTreso & " ORDER BY TRESO_GENERALE.DOS_CODE ASC, TRESO_GENERALE.DOS_DEVISE ASC, DATE_MAX DESC"
                    Else
                        strRequeteTreso = strRequeteTreso & " GROUP BY TRESO_GENERALE.DOS_CODE;"
                    End If
                    dtTreso = BaseDeDonnees.RecupererDonneesBase(strRequeteTreso, AccesModules.ListeModule.ModuleReleve.BDD, True)

                    ' Correction des soldes en doublon résultant du filtre sur les devises 
                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
                        ' Keeps the first row per DOS_CODE in the ORDER BY order, so each account
                        ' keeps its newest row for its first currency.
                        Dim lstDosCode As New List(Of Integer)
                        Dim dttTRESO_notdoubled As DataTable = dtTreso.Clone

                        For Each rowSolde As DataRow In dtTreso.Rows
                            Dim intDossCode1 As Integer
                            intDossCode1 = TurboDLL.General.TransformeCInt(rowSolde("DOS_CODE"))
                            If Not lstDosCode.Contains(intDossCode1) Then
                                lstDosCode.Add(intDossCode1)
                                dttTRESO_notdoubled.Rows.Add(rowSolde.ItemArray)
                            End If
                        Next
                        dtTreso = dttTRESO_notdoubled
                    End If

                    dvMinTreso = New DataView(dtMinTreso)
                    dvTreso = New DataView(dtTreso)
                    dvMinTreso.Sort = "DOS_CODE"
                    dvTreso.Sort = "DOS_CODE"
                    ' Iterates dtTreso in query order; accounts whose DOS_CODE does not convert to
                    ' a positive number are ignored.
                    For Each dr1 In dvTreso.Table.Rows
                        If TurboDLL.General.TransformeCInt(dr1("DOS_CODE"), 0) > 0 Then
                            ' Resets the one-column sort before a single-key Find, since the
                            ' dated-row path leaves the view sorted on two columns.
                            dvCompteGene.Sort = "DOS_CODE"
                            intDossCode = dvCompteGene.Find(dr1("DOS_CODE"))

                            Dim intPosDomic As Integer = -1
                            intPosDomic = dvSoc.Find(dr1("DOS_CODE"))
                            If intPosDomic <> -1 Then
                                intNbDecimale = dvSoc(intPosDomic)("DOS_NBDECIMALE")
                            Else
                                intNbDecimale = 2
                            End If
                            ' With no dated rows, the account appears only when its first booking
                            ' is not after the start date and it has both a latest balance and a
                            ' company row.
                            If intDossCode = -1 Then
                                intCompteCode = dvSoc.Find(dr1("DOS_CODE"))
                                Dim intDateMinIndex As Integer = -1
                                Dim intDateSoldeIndex As Integer = -1
                                intDateMinIndex = dvMinTreso.Find(dr1("DOS_CODE"))
                                intDateSoldeIndex = dvTreso.Find(dr1("DOS_CODE"))
                                Dim strSoldeValeurPrev As String = "Non disponible."
                                Dim strSoldeComptablePrev As String = "Non disponible."
                                Dim dtDateDernSolde As Date
                                Dim blnlignemenu As Boolean = False
                                Dim dtDateMin As Date
                                If intDateMinIndex <> -1 Then
                                    dtDateMin = dvMinTreso(intDateMinIndex)("DATE_MIN")
                                    If DateDiff(DateInterval.Day, dtDateMin, dtDateDebut) >= 0 Then
                                        If intDateSoldeIndex <> -1 Then
                                            If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                                strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR_PREV")
                                                strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE_PREV")
                                            Else
                                                strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR")
                                                strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE")
                                            End If
                                            strSoldeValeurPrev = Split(strSoldeValeurPrev, "::")(1)
                                            strSoldeComptablePrev = Split(strSoldeComptablePrev, "::")(1)
                                            dtDateDernSolde = dvTreso(intDateSoldeIndex)("DATE_MAX")
                                            If intCompteCode <> -1 Then
                                                intNbLigneAjoute = intNbLigneAjoute + 1
                                                dr2 = dtTable.NewRow
                                                dr2.Item("SOC_CODE") = dvSoc(intCompteCode)("SOC_CODE")
                                                dr2.Item("DOS_CODE") = dvSoc(intCompteCode)("DOS_CODE")
                                                If blnlignemenu = False Then
                                                    dr2.Item("SOC_NOM") = dvSoc(intCompteCode)("SOC_NOM")
                                                    blnlignemenu = True
                                                End If

                                                ' All seven value and accounting columns get the
                                                ' same latest balance, formatted with 2 decimals.
                                                For intI As Integer = 1 To 7
                                                    dr2.Item("DATE" & intI) = TurboDLL.General.FormaterMontant(strSoldeValeurPrev, 2)
                                                    dr2.Item("DATE" & intI & "_COMPL") = TurboDLL.General.FormaterMontant(strSoldeComptablePrev, 2)
                                                Next
                                                dtTable.Rows.Add(dr2)
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                ' With dated rows there is no start-date check. Missing minimum or
                                ' latest dates stay at Date's default value.
                                intCompteCode = dvSoc.Find(dr1("DOS_CODE"))
                                Dim intDateMinIndex As Integer = -1
                                Dim intDateSoldeIndex As Integer = -1
                                intDateMinIndex = dvMinTreso.Find(dr1("DOS_CODE"))
                                intDateSoldeIndex = dvTreso.Find(dr1("DOS_CODE"))
                                Dim strSoldeValeurPrev As String = "Non disponible."
                                Dim strSoldeComptablePrev As String = "Non disponible."
                                Dim dtDateDernSolde As Date
                                Dim blnlignemenu As Boolean = False
                                Dim dtDateMin As Date
                                If intDateMinIndex <> -1 Then
                                    dtDateMin = dvMinTreso(intDateMinIndex)("DATE_MIN")
                                End If
                                If intDateSoldeIndex <> -1 Then
                                    If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                        strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR_PREV")
                                        strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE_PREV")
                                    Else
                                        strSoldeValeurPrev = dvTreso(intDateSoldeIndex)("SOLDE_VALEUR")
                                        strSoldeComptablePrev = dvTreso(intDateSoldeIndex)("SOLDE_COMPTABLE")
                                    End If
                                    strSoldeValeurPrev = Split(strSoldeValeurPrev, "::")(1)
                                    strSoldeComptablePrev = Split(strSoldeComptablePrev, "::")(1)
                                    dtDateDernSolde = dvTreso(intDateSoldeIndex)("DATE_MAX")
                                End If
                                If intCompteCode <> -1 Then
                                    intNbLigneAjoute = intNbLigneAjoute + 1
                                    dr2 = dtTable.NewRow
                                    dr2.Item("SOC_CODE") = dvSoc(intCompteCode)("SOC_CODE")
                                    dr2.Item("DOS_CODE") = dvSoc(intCompteCode)("DOS_CODE")
                                    If blnlignemenu = False Then
                                        dr2.Item("SOC_NOM") = dvSoc(intCompteCode)("SOC_NOM")
                                        blnlignemenu = True
                                    End If
                                Else
                                    Continue For
                                End If
                                ' The view is switched to the (DATE_COMPTABLE, DOS_CODE) key so
                                ' each column date can be looked up for this account.
                                dvCompteGene.Sort = "DATE_COMPTABLE, DOS_CODE"
                                Dim indDateDeb As Date = New DateTime(dtDateDebut.AddDays(1).Year, dtDateDebut.AddDays(1).Month, dtDateDebut.AddDays(1).Day)

                                For intJo As Integer = 1 To 7
                                    Dim intIndex As Integer = -1
                                    Dim objCle(1) As Object

                                    ' Same period steps as the bank case: days from the start
                                    ' date, and weeks, fortnights, months and quarters from the
                                    ' day after it.
                                    Select Case CStr(ElementRecherche(6))
                                        Case "Jour", "Day", "Tag"
                                            objCle(0) = New DateTime(dtDateDebut.AddDays(intJo).Year, dtDateDebut.AddDays(intJo).Month, dtDateDebut.AddDays(intJo).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Semaine", "Week", "Woche"
                                            objCle(0) = New DateTime(indDateDeb.AddDays((intJo - 1) * 7).Year, indDateDeb.AddDays((intJo - 1) * 7).Month, indDateDeb.AddDays((intJo - 1) * 7).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "2 semaines", "2 Weeks", "2 Wochen"
                                            objCle(0) = New DateTime(indDateDeb.AddDays((intJo - 1) * 14).Year, indDateDeb.AddDays((intJo - 1) * 14).Month, indDateDeb.AddDays((intJo - 1) * 14).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Mois", "Month", "Monat"
                                            objCle(0) = New DateTime(indDateDeb.AddMonths(intJo - 1).Year, indDateDeb.AddMonths(intJo - 1).Month, indDateDeb.AddMonths(intJo - 1).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                        Case "Trimestre", "Quarter", "Vierteljahr"
                                            objCle(0) = New DateTime(indDateDeb.AddMonths((intJo - 1) * 3).Year, indDateDeb.AddMonths((intJo - 1) * 3).Month, indDateDeb.AddMonths((intJo - 1) * 3).Day)
                                            objCle(1) = dr1("DOS_CODE")
                                            intIndex = dvCompteGene.Find(objCle)
                                    End Select

                                    ' Gaps after the latest balance repeat it, dates before the
                                    ' first booking show "Non disponible.", and gaps in between
                                    ' stay empty.
                                    If intIndex = -1 Then
                                        'le montant du dernier solde est accocié à ceux manquants
                                        If DateDiff(DateInterval.Day, dtDateDernSolde, objCle(0)) > 0 Then
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(strSoldeValeurPrev, 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(strSoldeComptablePrev, 0), 2)
                                        ElseIf DateDiff(DateInterval.Day, dtDateMin, objCle(0)) < 0 Then
                                            dr2.Item("DATE" & intJo) = "Non disponible."
                                            dr2.Item("DATE" & intJo & "_COMPL") = "Non disponible."
                                        End If
                                    Else
                                        If Recherche.ceselectionReleveTabTresoSoldePrevisionnel.Checked = True Then
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_VALEUR_PREV"), 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_COMPTABLE_PREV"), 0), 2)
                                        Else
                                            dr2.Item("DATE" & intJo) = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_VALEUR"), 0), 2)
                                            dr2.Item("DATE" & intJo & "_COMPL") = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(dvCompteGene(intIndex)("SOLDE_COMPTABLE"), 0), 2)
                                        End If
                                    End If
                                Next
                                dtTable.Rows.Add(dr2)
                            End If
                        End If
                    Next
                    ' Unlike the bank case, this query also returns DOS_INTITULE, which is copied
                    ' into each row below.
                    Dim dtCompte As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, DOS_BANQUE, DOS_DEVISE, DOS_INTITULE FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD, True)
                    dtTable.Columns.Add("DOS_BANQUE")
                    dtTable.Columns.Add("DOS_DEVISE")
                    Dim strRequeteCoursDevises As String = "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE;"
                    Dim dtDevises As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteCoursDevises, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)
                    Dim dbl As Double = 1
                    For Each dr As DataRow In dtTable.Rows
                        Dim drs() As DataRow = dtCompte.Select("DOS_CODE = " & dr("DOS_CODE").ToString)
                        If drs.Length > 0 Then
                            dr("DOS_BANQUE") = drs(0).Item("DOS_BANQUE")
                            dr("DOS_DEVISE") = drs(0).Item("DOS_DEVISE")
                            ' DOS_CODE is written back with the value it was matched on, and
                            ' DOS_INTITULE fills the column taken over from the grid layout.
                            dr("DOS_CODE") = drs(0).Item("DOS_CODE")
                            dr("DOS_INTITULE") = drs(0).Item("DOS_INTITULE")
                            If dr("DOS_DEVISE").ToString <> "EUR" Then
                                Dim drsDevise() As DataRow = dtDevises.Select("DEV_ISO_DEVISE = '" & dr("DOS_DEVISE").ToString & "'", "DEV_ISO_DEVISE")
                                If drsDevise.Length <> 0 Then
                                    dbl = CDbl(drsDevise(0)("DEV_TAUX"))
                                Else
                                    dbl = 1
                                End If
                                For intC As Integer = 0 To 6
                                    ' Empty and "Non disponible." cells are left as they are;
                                    ' other cells are read with CDbl and multiplied by the account
                                    ' currency's rate.
                                    If dr("DATE" & (intC + 1).ToString).ToString <> "Non disponible." AndAlso dr("DATE" & (intC + 1).ToString).ToString <> "" Then
                                        dr("DATE" & (intC + 1).ToString) = CDbl(dr("DATE" & (intC + 1).ToString)) * dbl
                                    End If
                                    If dr("DATE" & (intC + 1).ToString & "_COMPL").ToString <> "Non disponible." AndAlso dr("DATE" & (intC + 1).ToString & "_COMPL").ToString <> "" Then
                                        dr("DATE" & (intC + 1).ToString & "_COMPL") = CDbl(dr("DATE" & (intC + 1).ToString & "_COMPL")) * dbl
                                    End If
                                Next
                            End If
                        End If
                    Next
                    ' The start date and True are passed, which distinguishes this print from the
                    ' bank situation built with the same report class.
                    Rapport = New XR_REL_SituationFinanciere(dtTable, ElementRecherche(7), True)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    ' Changement mode lorsue l'on clique sur l'icon d'export
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            End Select

        End If


    End Sub


End Module
