' Builds the detailed cash-flow table shown in gcFrame2ReleveTableauTresoDetaille. It adds one
' initial-balance row, then realised and/or forecast rows for each operation group across seven
' period columns plus a total column, then expense, receipt and net-movement total rows. Movements
' come from DataTableGrid, which is loaded from the optional query. They are converted by currency
' rate and summed per group and value date into a sorted view. Balances come from TRESO_GENERALE:
' either the balance recorded on each column's start date, or the dossier's latest known balance.
' Column totals build up in per-column arrays while the groups are walked and are written out only
' afterwards, so group rows always come before the summary rows. The grid table is filled between
' BeginLoadData and EndLoadData, with blnGrilleEnCoursDeChargement raised meanwhile, and the empty
' panel, status bar and details are refreshed at the end.
Imports TurboDLL
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout.Utils

Partial Module DataGrid1

    ''' <summary>
    ''' strRequeteSQL, when given, is the query that loads DataTableGrid with the movements.
    ''' Nothing, or an empty string (which compares equal to Nothing for a VB String), clears
    ''' DataTableGrid instead, so only balances are shown. The parameter is later reused to hold the
    ''' TRESO_GENERALE queries, so its original text is gone once the movements have been loaded.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE_DETAILLE(Optional ByVal strRequeteSQL As String = Nothing)

        '------------------------------------------------------------------------------------
        '------------------------------------ Traitement spécifique Release1 ----------------
        '------------------------------------------------------------------------------------
        Dim j As Integer = 0
        ' Rowi is the position of the current row's operation group in dv_grp_op, found by
        ' CODE_GROUPE_OPE. The group's label, code and DEBIT_CREDIT flag are all read through it
        ' while that group's rows are built.
        Dim Rowi As Integer = -1
        Dim Coli As Integer = -1
        ' Numbers the grid rows in creation order: it is incremented before each NewRow and stored
        ' in ID_LIGNE. The initial balance row gets 1, and every later row, whether group or
        ' total, takes the next value.
        Dim Compteur_del_periodes As Integer = 0
        ' Name of the TRESO_GENERALE column read for balances, SOLDE_VALEUR_PREV or SOLDE_VALEUR.
        ' It is chosen by reader(9) together with the initial row's label, so label and figures
        ' match.
        Dim current_solde As String
        ' Holds, as text, the CODE_OPE_GROUPE of the row after the current one in DataTableGrid,
        ' or "-1" when the current row is the last. Comparing it with the current row's code
        ' detects the end of a run of rows of the same group.
        Dim Clé As String = "-1"
        ' Receives the DEBIT_CREDIT flag of the next row's group, or False when there is no next
        ' row. It is compared with blnDebitNonMontré, the current group's flag, to detect a change
        ' of side between consecutive groups.
        Dim blnCreditNonMontré As Boolean
        Dim blnDebitNonMontré As Boolean = True
        Dim blnAjouterTotauxImpayesPrev As Boolean = False
        Dim blnAjouterTotauxImpayesRea As Boolean = False
        Dim blnAjouterTotauxDepensesRea As Boolean = False
        Dim blnExistePasDElement As Boolean = False
        Dim total_i As Double
        Dim total_i_prev As Double
        Dim total_x As Integer = 0
        ' While True during a group's pass, the expense total rows are filled from the running
        ' expense arrays and appended right after that group's rows. It is set back to False once
        ' they have been added.
        Dim blnCreditUnique As Boolean = False
        ' Format argument handed to every FormaterMontant call in this method; it stays 2 unless
        ' reader(11) holds a value.
        Dim format_montant_demande As Integer = 2
        Dim index_dept_devise As Integer = -1
        Dim index_devise As Integer = -1
        ' Seven entries, indices 0 to 6, one per period column DATE1..DATE7 (index j - 1). The two
        ' montant_total_depenses arrays gather the columns of groups whose DEBIT_CREDIT is True
        ' and feed the "Total dépenses" rows.
        Dim montant_total_depenses_reel(6) As Decimal ' montant du total des dépenses réel dans une période
        Dim montant_total_depenses_prev(6) As Decimal ' montant du total des dépenses prev dans une période
        ' Gather the columns of groups whose DEBIT_CREDIT is False. The final block writes them as
        ' the "Total recettes" rows, and the net rows subtract the expense arrays from them.
        Dim solde_total_depenses_reel(6) As Decimal
        Dim solde_total_depenses_prev(6) As Decimal
        ' Running total of one row across its seven columns, written into MONTANT_TOTAL at j = 8.
        ' It is reset for each group and again before each summary block.
        Dim montant_total_global As Decimal = 0
        Dim montant_total_global_prev As Decimal
        ' Conversion rate taken from DEVISE.DEV_TAUX. It is set back to 1 before each lookup, so
        ' an unknown currency or a DBNull rate leaves the amount unchanged.
        Dim taux As Double = 1
        Dim row As DataRow = Nothing
        Dim row_temp_ope_impayes_reels As DataRow = Nothing
        Dim row_temp_tot_imp_reel As DataRow = Nothing
        Dim row_temp_tot_imp_prev As DataRow = Nothing
        Dim row_temp_tot_dep_reel As DataRow = Nothing
        Dim row_temp_tot_dep_prev As DataRow = Nothing
        Dim row_temp_solde_imp_reel As DataRow = Nothing
        Dim row_temp_solde_imp_prev As DataRow = Nothing
        Dim row_temp_solde_init_reel As DataRow = Nothing
        ' date_debut and date_fin bound the query of dated balances. date_fin depends on the
        ' period unit, while the columns themselves are built by stepping from date_debut.
        Dim date_debut As Date = Nothing
        Dim date_fin As Date = Nothing
        ' Cursor over the period columns. It starts at date_debut, jumps to each column's date_max
        ' in the initial-balance pass, and moves day by day while movements are read for a group.
        Dim actual_date_debut_for_dg As Date
        Dim param_solde As String = ""
        Dim param As String = ""
        Dim strSQLDevise As String = ""
        Dim strSQLDomiciliation As String = ""
        ' Latest balance of each selected dossier, with the amounts held as text after a "::"
        ' separator. After the SQL Server duplicate filter it has one row per DOS_CODE.
        Dim C1DS2 As DataTable = New DataTable
        Dim C1DS7 As DataTable = Nothing
        Dim C1DS8 As DataTable = Nothing
        Dim C1DS9 As DataTable = Nothing
        Dim DS7 As DataTable = Nothing
        Dim table_resultstmp_DOMSOCIETE As DataTable = Nothing
        Dim C1DS_date_min As DataTable = Nothing
        Dim dv_devises As DataView = Nothing
        Dim dv_grp_op As DataView = Nothing
        Dim dv_data_mouvements As DataView = Nothing
        Dim dv_soldes_date_min As DataView = Nothing
        Dim dv_domsociete As DataView = Nothing
        Dim dv_data_mouvements_dos_devise As DataView = Nothing
        Dim dv_data_min_dos_devise As DataView = Nothing
        Dim date_min As Date
        Dim date_max As Date
        ' Search criteria as an object array. The entries read here are 3 (comma list of dossier
        ' codes), 5 (period unit label in French, English or German), 6 (start date), 8 and 9
        ' (realised and forecast switches) and 11 (amount format).
        Dim reader As Object() = Nothing
        ' blnPremieresOperations gates every "(réa.)" row and blnUtiliserSoldePrevisionnel every
        ' "(prev.)" row. With both False, no group rows are built, although balance rows still
        ' are.
        Dim blnPremieresOperations As Boolean = False
        Dim blnUtiliserSoldePrevisionnel As Boolean = False

        '--- Initialise les tableaux
        Dim deviseGenerique As String() = Nothing

        ' Every later step depends on these criteria, so they are read before any query is built.
        reader = Recherche.RechercheRecupererElementRecherche()

        ' Construction de la requête SQL de récupération des devises.
        strSQLDevise = "SELECT * FROM DEVISE;"
        ' The whole DEVISE table is loaded once and sorted by DEV_ISO_DEVISE. dv_devises.Find can
        ' then turn a currency code from a dossier or balance row into its DEV_TAUX rate without
        ' further queries.
        DS7 = BaseDeDonnees.RecupererDonneesBase(strSQLDevise, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        dv_devises = New DataView(DS7)
        dv_devises.Sort = "DEV_ISO_DEVISE"

        strSQLDomiciliation = "SELECT * FROM DOMICILIATION_SOCIETE;"
        ' Dossier domiciliations are sorted by DOS_CODE. Each movement's dossier is looked up here
        ' to get DOS_DEVISE, and from it the rate applied to its amounts.
        table_resultstmp_DOMSOCIETE = BaseDeDonnees.RecupererDonneesBase(strSQLDomiciliation, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        dv_domsociete = New DataView(table_resultstmp_DOMSOCIETE)
        dv_domsociete.Sort = "DOS_CODE"

        ' Each entry is a dossier code, matched against DOS_CODE in the balance lookups. When more
        ' than one is selected, balances are multiplied by their currency rate before being
        ' summed.
        deviseGenerique = Split(CType(reader(3), String), ",")

        ' Date de comptabilité mini
        date_debut = CType(reader(6), Date)

        ' These two switches decide which of the realised and forecast row kinds exist and are
        ' tested again at every place a row is filled or added.
        blnPremieresOperations = CType(reader(8), Boolean)
        blnUtiliserSoldePrevisionnel = CType(reader(9), Boolean)

        If reader(11) IsNot DBNull.Value Then
            format_montant_demande = CType(reader(11), Integer)
        Else
            format_montant_demande = 2
        End If

        ' Everything up to the end of the fill runs only when at least one dossier code was
        ' selected. Otherwise the grid table is left unchanged and only the empty-table check
        ' below runs.
        If DirectCast(reader(3), String) IsNot Nothing AndAlso DirectCast(reader(3), String) <> "" Then

            If strRequeteSQL <> Nothing Then
                ' The columns read from these rows are CODE_OPE_GROUPE, DOS_CODE, MONTANT_VALEUR,
                ' MONTANT_VALEUR_PREV and DATE_VALEUR.
                DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            Else
                ' Clearing inside a load block removes the previous movements; the balance rows
                ' are still computed afterwards.
                DataTableGrid.BeginLoadData()
                DataTableGrid.Clear()
                DataTableGrid.EndLoadData()
            End If

            dv_data_mouvements = New DataView(DataTableGrid.Copy())

            ' Regroupement des mouvements par groupe d'opération et date de valeur
            Dim dictTableau As Dictionary(Of String, ObjTableauTresoDetaillee) = New Dictionary(Of String, ObjTableauTresoDetaillee)
            ' Clone copies the schema only, so the aggregated rows have the same columns as
            ' DataTableGrid, of which only five are filled.
            Dim tableTemp As DataTable = DataTableGrid.Clone()

            ' Rows with the same operation group and value date are summed into one entry,
            ' whichever dossier they come from. The entry keeps the DOS_CODE of the first such row
            ' met.
            For Each rowGrid As DataRow In DataTableGrid.Rows
                Dim code_groupe As Integer = TurboDLL.General.TransformeCInt(rowGrid("CODE_OPE_GROUPE"), 0D)
                Dim dos_code As Integer = TurboDLL.General.TransformeCInt(rowGrid("DOS_CODE"), 0D)

                ' Filtering on this dossier makes dv_domsociete(0) its domiciliation, if it has
                ' one.
                dv_domsociete.RowFilter = "DOS_CODE = " & CStr(dos_code)
                taux = 1
                ' A rate is applied only in multi-currency selection and only when the dossier has
                ' a domiciliation whose currency is in DEVISE with a rate; otherwise taux stays 1.
                ' Example: DEV_TAUX 1.1 turns a MONTANT_VALEUR of 100 into 110.
                If Recherche.gblnSelectionMultiDevise AndAlso dv_domsociete.Count > 0 Then
                    index_devise = dv_devises.Find(dv_domsociete(0)("DOS_DEVISE"))
                    If index_devise <> -1 AndAlso dv_devises(index_devise)("DEV_TAUX") IsNot DBNull.Value Then
                        taux = CDbl(dv_devises(index_devise)("DEV_TAUX"))
                    End If
                End If

                Dim montant_valeur As Decimal = TurboDLL.General.TransformeCDec(rowGrid("MONTANT_VALEUR"), 0D) * CDec(taux)
                Dim montant_valeur_prev As Decimal = TurboDLL.General.TransformeCDec(rowGrid("MONTANT_VALEUR_PREV"), 0D) * CDec(taux)
                ' The key uses the Ticks of this value, so two movements merge only when their
                ' DATE_VALEUR values are exactly equal.
                Dim date_valeur As Date = TurboDLL.General.TransformeCDateTime(rowGrid("DATE_VALEUR"))
                ' Example: group 12 on a date with ticks T gives the key "12::T".
                Dim cle_dict As String = String.Concat(code_groupe, "::", date_valeur.Ticks.ToString())

                ' An existing key adds the converted realised and forecast amounts to its entry; a
                ' new key creates the entry with the current row's values.
                If dictTableau.ContainsKey(cle_dict) Then
                    dictTableau(cle_dict).MontantValeur += montant_valeur
                    dictTableau(cle_dict).MontantValeurPrev += montant_valeur_prev
                Else
                    Dim objTableau As ObjTableauTresoDetaillee = New ObjTableauTresoDetaillee With {.DateValeur = date_valeur, .DosCode = dos_code, .MontantValeur = montant_valeur, .MontantValeurPrev = montant_valeur_prev}
                    dictTableau.Add(cle_dict, objTableau)
                End If
            Next

            For Each cle As String In dictTableau.Keys
                ' Splitting "12::T" on the single ':' character gives three parts ("12", "", "T").
                ' Only the first, the group code, is read back; the date comes from the stored
                ' object.
                Dim tabCle As String() = cle.Split(":"c)
                Dim code_ope As Integer = CInt(tabCle(0))
                Dim newRow As DataRow = tableTemp.NewRow()
                newRow("DOS_CODE") = dictTableau(cle).DosCode
                newRow("CODE_OPE_GROUPE") = code_ope
                newRow("DATE_VALEUR") = dictTableau(cle).DateValeur
                newRow("MONTANT_VALEUR") = dictTableau(cle).MontantValeur
                newRow("MONTANT_VALEUR_PREV") = dictTableau(cle).MontantValeurPrev
                tableTemp.Rows.Add(newRow)
            Next

            ' From here on, dv_data_mouvements holds one row per group and value date. It is
            ' sorted by DATE_VALEUR then CODE_OPE_GROUPE before the group loop, so a (day, group)
            ' pair can be found with Find.
            dv_data_mouvements = New DataView(tableTemp.Copy())

            ' Load mode on the grid's table suspends notifications, index maintenance and
            ' constraints until EndLoadData after the captions. The flag marks for the rest of the
            ' module that the grid is being filled.
            TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            ' 21/05/2012 Mode avancé : l'utilisateur a toujours le même nombre de colonnes quelle que soit la plage de date sélectionnée.
            Select Case DirectCast(reader(5), String)
                Case "Jour", "Day", "Tag"
                    ' Cutting date_debut to midnight makes column boundaries, lookup keys and the
                    ' balance query fall on whole days.
                    date_debut = New DateTime(date_debut.Year, date_debut.Month, date_debut.Day)
                    date_fin = date_debut.AddDays(6)
                Case "Semaine", "Week", "Woche"
                    date_debut = New DateTime(date_debut.Year, date_debut.Month, date_debut.Day)
                    date_fin = date_debut.AddDays(42)
                Case "2 semaines", "2 Weeks", "2 Wochen"
                    date_debut = New DateTime(date_debut.Year, date_debut.Month, date_debut.Day)
                    date_fin = date_debut.AddDays(84)
                Case "Mois", "Month", "Monat"
                    date_debut = New DateTime(date_debut.Year, date_debut.Month, date_debut.Day)
                    ' Example for Mois starting 15/01: balances dated between 15/01 and 15/07 are
                    ' read, and the columns start on 15/01, 15/02 and so on.
                    date_fin = date_debut.AddMonths(6)
                Case "Trimestre", "Quarter", "Vierteljahr"
                    date_debut = New DateTime(date_debut.Year, date_debut.Month, date_debut.Day)
                    date_fin = date_debut.AddMonths(18)
            End Select

            ' Récup date min de traitement de chaque dossier : date min dans table TRESO_GENERALE
            strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE, MIN(TRESO_GENERALE.DATE_COMPTABLE) AS DATE_MIN " & _
                            "FROM TRESO_GENERALE GROUP BY TRESO_GENERALE.DOS_CODE;"
            ' Earliest DATE_COMPTABLE of each dossier. A dossier's latest known balance is carried
            ' into a column only when that column starts on or after this date.
            C1DS_date_min = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' Codes dossiers réduits à des nombres avant d'être insérés dans les requêtes
            Dim liste_dos_code As String = String.Join(",", Array.ConvertAll(deviseGenerique, Function(code As String) CStr(CLng(Val(code)))))

            ' Soldes des comptes bancaires avec la date max, utile en multidevise
            strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, First(TRESO_GENERALE.DOS_DEVISE) As DOS_DEVISE, max(date_comptable) AS DATE_MAX, max(date_comptable*100000000& '::' & TRESO_GENERALE.SOLDE_VALEUR) AS SOLDE_VALEUR ,max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE) AS SOLDE_COMPTABLE, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_VALEUR_PREV ) AS SOLDE_VALEUR_PREV, max(date_comptable*1000000000 & '::' & TRESO_GENERALE.SOLDE_COMPTABLE_PREV) AS SOLDE_COMPTABLE_PREV from treso_generale WHERE TRESO_GENERALE.DOS_CODE in (" & liste_dos_code & ") GROUP BY TRESO_GENERALE.DOS_CODE;"
            ' On SQL Server the balances are part of the GROUP BY, so a dossier can yield several
            ' rows, one per distinct set of balances. In both variants each balance comes back as
            ' text, with a number derived from the date before "::" and the amount after it.
            If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, " & _
                    " TRESO_GENERALE.DOS_DEVISE As DOS_DEVISE, " & _
                    " max(date_comptable) AS DATE_MAX, " & _
                    " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'00000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR,55,2))) AS SOLDE_VALEUR ," & _
                    " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE,55,2))) AS SOLDE_COMPTABLE,  " & _
                    " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR_PREV,55,2)) ) AS SOLDE_VALEUR_PREV,  " & _
                    " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE_PREV,55,2))) AS SOLDE_COMPTABLE_PREV  " & _
                    " from treso_generale WHERE  DOS_CODE IN (" & liste_dos_code & ") " & _
                    " GROUP BY TRESO_GENERALE.DOS_CODE, " & _
                    "TRESO_GENERALE.DOS_DEVISE, " & _
                    "treso_generale.SOLDE_VALEUR, " & _
                    " treso_generale.SOLDE_COMPTABLE," & _
                    "treso_generale.SOLDE_VALEUR_PREV," & _
                    "treso_generale.SOLDE_COMPTABLE_PREV "
                ' Ordering by DOS_CODE and then by DATE_MAX descending puts each dossier's most
                ' recent balance row first, which the duplicate filter below relies on.
                strRequeteSQL = strRequeteSQL & " ORDER BY TRESO_GENERALE.DOS_CODE ASC, TRESO_GENERALE.DOS_DEVISE ASC, DATE_MAX DESC"
            End If
            ' The text balances are split on "::" in the fallback branch to recover the amounts.
            C1DS2 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' gestion des doublons en SQL Server
            If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                ' Keeps only the first row met for each DOS_CODE. Given the descending date order,
                ' that is the latest one. Example: rows for dossier 7 dated 31/03 and then 28/02
                ' leave only the 31/03 row.
                Dim DossierPresentDansC1DS As Generic.List(Of Integer) = New Generic.List(Of Integer)
                Dim tempdatatable As DataTable = C1DS2.Clone
                For Each currentRow As DataRow In C1DS2.Rows
                    Dim current_dossier As Integer = TurboDLL.General.TransformeCInt(currentRow("DOS_CODE"), 0D)
                    If Not DossierPresentDansC1DS.Contains(current_dossier) Then
                        DossierPresentDansC1DS.Add(current_dossier)
                        tempdatatable.ImportRow(currentRow)
                    End If
                Next
                C1DS2 = tempdatatable
            End If

            ' Both views are sorted by DOS_CODE, so Find with a dossier code gives its latest
            ' balance and its earliest accounting date.
            dv_data_mouvements_dos_devise = New DataView(C1DS2)
            dv_data_min_dos_devise = New DataView(C1DS_date_min)

            dv_data_mouvements_dos_devise.Sort = "DOS_CODE"
            dv_data_min_dos_devise.Sort = "DOS_CODE"

            ' Soldes des dossiers sur la plage de dates
            Dim strSQL_solde_date_min As String()
            ' Every balance of the selected dossiers between date_debut and date_fin, using
            ' FormaterDate for the date literals. The SQL Server branch rebuilds the same query
            ' with SQLFormaterDate.
            strSQL_solde_date_min = {"SELECT DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_VALEUR, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR_PREV, DOS_DEVISE FROM TRESO_GENERALE WHERE TRESO_GENERALE.DOS_CODE in (", liste_dos_code, ") And TRESO_GENERALE.DATE_COMPTABLE BETWEEN ", TurboDLL.General.FormaterDate(date_debut, False), " And ", TurboDLL.General.FormaterDate(date_fin, False), " ORDER BY DATE_COMPTABLE;"}
            param_solde = String.Concat(strSQL_solde_date_min)
            If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                strSQL_solde_date_min = {"SELECT DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_VALEUR, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR_PREV, DOS_DEVISE FROM TRESO_GENERALE WHERE TRESO_GENERALE.DOS_CODE in (", liste_dos_code, ") And TRESO_GENERALE.DATE_COMPTABLE BETWEEN ", TurboDLL.General.SQLFormaterDate(date_debut), " And ", TurboDLL.General.SQLFormaterDate(date_fin), " ORDER BY DATE_COMPTABLE;"}
                param_solde = String.Concat(strSQL_solde_date_min)
            End If
            C1DS7 = BaseDeDonnees.RecupererDonneesBase(param_solde, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            dv_soldes_date_min = New DataView(C1DS7)
            ' The two-column sort lets Find take a (date, dossier code) pair. Only a balance
            ' recorded exactly on a column's start date is found; any other date falls back to the
            ' latest known balance.
            dv_soldes_date_min.Sort = "DATE_COMPTABLE, DOS_CODE"

            param = "SELECT * FROM GROUPE_OPERATION;"
            ' Operation groups with CODE_GROUPE_OPE, LIB_GROUPE_OPE and DEBIT_CREDIT, sorted by
            ' code so each movement's group can be found with Find.
            C1DS8 = BaseDeDonnees.RecupererDonneesBase(param, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            dv_grp_op = New DataView(C1DS8)
            dv_grp_op.Sort = "CODE_GROUPE_OPE"

            actual_date_debut_for_dg = date_debut

            current_solde = ""

            ' The initial balance row takes ID 1.
            Compteur_del_periodes += 1

            ' NewRow only creates a row with the grid table's schema. It shows in the grid once it
            ' is added after all its columns are filled.
            row_temp_solde_init_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()

            row_temp_solde_init_reel("ID_LIGNE") = Compteur_del_periodes

            ' reader(9) is the same switch as blnUtiliserSoldePrevisionnel. When it is set, the
            ' initial row shows forecast balances and is labelled accordingly.
            If DirectCast(reader(9), Boolean) Then
                row_temp_solde_init_reel("NATURE_OPE") = TurboDLL.General.Traduire("Solde initial prévisionnel")
                current_solde = "SOLDE_VALEUR_PREV"
            Else
                row_temp_solde_init_reel("NATURE_OPE") = TurboDLL.General.Traduire("Solde initial")
                current_solde = "SOLDE_VALEUR"
            End If

            ' TYPE_LIGNE tells row kinds apart: 0 is the initial balance, 1/2 realised/forecast
            ' rows of DEBIT_CREDIT groups, 3/4 those of the other groups, 5/6 the expense or
            ' receipt totals, and 7/8 the net movement totals.
            row_temp_solde_init_reel("TYPE_LIGNE") = 0

            ' j runs from 1 to 8. Values 1 to 7 are the period columns DATE1..DATE7 and 8 is the
            ' total column, which stays empty on the initial balance row.
            For j = 1 To 8
                If j <> 8 Then
                    ' Column j covers one period unit from the cursor, from date_min up to, but
                    ' not including, date_max. Example for Mois starting 15/01: column 1 is 15/01
                    ' to 15/02 and column 2 is 15/02 to 15/03.
                    Select Case DirectCast(reader(5), String)
                        Case "Jour", "Day", "Tag"
                            date_min = actual_date_debut_for_dg
                            date_max = date_min.AddDays(1)

                        Case "Semaine", "Week", "Woche"
                            date_min = actual_date_debut_for_dg
                            date_max = actual_date_debut_for_dg.AddDays(7)

                        Case "2 semaines", "2 Weeks", "2 Wochen"
                            date_min = actual_date_debut_for_dg
                            date_max = actual_date_debut_for_dg.AddDays(14)

                        Case "Mois", "Month", "Monat"
                            date_min = actual_date_debut_for_dg
                            date_max = actual_date_debut_for_dg.AddMonths(1)

                        Case "Trimestre", "Quarter", "Vierteljahr"
                            date_min = actual_date_debut_for_dg
                            date_max = actual_date_debut_for_dg.AddMonths(3)

                    End Select

                End If

                If j <> 8 Then
                    Dim current_id As Integer = -1

                    ' Starts as the translated "Non disponible". The first dossier that
                    ' contributes a balance replaces it with 0 (the IsNumeric test) so that
                    ' amounts add to a number. If no dossier contributes, the column keeps the
                    ' text.
                    row_temp_solde_init_reel("DATE" & j) = TurboDLL.General.Traduire("Non disponible")

                    ' Each selected dossier adds its balance for the column start: the balance
                    ' dated that exact day if there is one, otherwise its latest known balance.
                    For Each currentDeviseGenerique As String In deviseGenerique
                        Dim tmpArgs(1) As Object
                        tmpArgs(0) = actual_date_debut_for_dg
                        tmpArgs(1) = currentDeviseGenerique
                        ' tmpArgs is (column start date, dossier code), in the order of the view's
                        ' sort.
                        current_id = dv_soldes_date_min.Find(tmpArgs)

                        If current_id <> -1 Then
                            index_devise = -1
                            taux = 1

                            ' The rate comes from the currency recorded on the balance row itself,
                            ' not from the domiciliation.
                            index_devise = dv_devises.Find(dv_soldes_date_min.Item(current_id)("DOS_DEVISE"))

                            If index_devise <> -1 Then
                                If dv_devises.Item(index_devise)("DEV_TAUX") IsNot DBNull.Value Then
                                    taux = CType(dv_devises.Item(index_devise)("DEV_TAUX"), Double)
                                End If
                            End If
                        End If

                        If current_id <> -1 Then

                            If Not IsNumeric(row_temp_solde_init_reel("DATE" & j)) Then
                                row_temp_solde_init_reel("DATE" & j) = 0
                            End If
                            ' With a single dossier no conversion is made. With several, each
                            ' balance is multiplied by its rate before summing. Example: 1000 at
                            ' rate 1 and 500 at rate 2 give 2000.
                            If deviseGenerique.Length > 1 Then
                                row_temp_solde_init_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_solde_init_reel("DATE" & j)) + CDbl(dv_soldes_date_min.Item(current_id)(current_solde)) * taux), format_montant_demande)
                            Else
                                row_temp_solde_init_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_solde_init_reel("DATE" & j)) + CDbl(dv_soldes_date_min.Item(current_id)(current_solde))), format_montant_demande)
                            End If
                        Else
                            ' solde pris depuis le dernier solde connu du dossier
                            Dim index_min_date_dos_devise As Integer
                            Dim index_data_mouvements_dos_devise As Integer

                            ' Fallback when no balance is dated on the column start. It reads the
                            ' dossier's earliest accounting date and its latest balance text; if
                            ' either is missing, the dossier adds nothing.
                            index_min_date_dos_devise = dv_data_min_dos_devise.Find(currentDeviseGenerique)
                            index_data_mouvements_dos_devise = dv_data_mouvements_dos_devise.Find(currentDeviseGenerique)
                            Dim solde_rea As String = TurboDLL.General.Traduire("Non disponible")
                            Dim solde_prev As String = TurboDLL.General.Traduire("Non disponible")

                            Dim solde_utilise As String

                            Dim isDateMiniPresente As Boolean = False
                            Dim date_min_cpt As Date

                            If index_min_date_dos_devise <> -1 Then
                                date_min_cpt = CType(dv_data_min_dos_devise.Item(index_min_date_dos_devise)("DATE_MIN"), Date)

                                If index_data_mouvements_dos_devise <> -1 Then
                                    solde_rea = CType(dv_data_mouvements_dos_devise.Item(index_data_mouvements_dos_devise)("SOLDE_VALEUR"), String)
                                    solde_prev = CType(dv_data_mouvements_dos_devise.Item(index_data_mouvements_dos_devise)("SOLDE_VALEUR_PREV"), String)
                                    ' valeur placée après le séparateur
                                    solde_rea = Split(solde_rea, "::")(1)
                                    ' Only the part after the separator is kept. Example:
                                    ' "<number>::2500.50" gives "2500.50".
                                    solde_prev = Split(solde_prev, "::")(1)

                                    '31/05/2012 à utiliser avec une ancienne base
                                    If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                                        ' SQL Server's Str() writes a '.' decimal point.
                                        ' Replacing it with the current culture's decimal
                                        ' separator lets CDbl at 392 parse the value.
                                        solde_rea = solde_rea.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                                        solde_prev = solde_prev.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                                    End If
                                    ' Chooses between the realised and forecast latest balance,
                                    ' matching the label given to the initial row.
                                    If current_solde = "SOLDE_VALEUR" Then
                                        solde_utilise = solde_rea
                                    Else
                                        solde_utilise = solde_prev
                                    End If

                                    ' The latest balance is carried only into columns starting on
                                    ' or after the dossier's first accounting date. Example: a
                                    ' first date of 10/03 and a column starting 01/03 give
                                    ' DateDiff -9, so this dossier adds nothing to that column.
                                    If (DateDiff(DateInterval.Day, date_min_cpt, date_min) >= 0) AndAlso index_data_mouvements_dos_devise <> -1 Then
                                        If Not IsNumeric(row_temp_solde_init_reel("DATE" & j)) Then
                                            row_temp_solde_init_reel("DATE" & j) = 0
                                        End If
                                        index_devise = -1
                                        taux = 1
                                        index_devise = dv_devises.Find(dv_data_mouvements_dos_devise.Item(index_data_mouvements_dos_devise)("DOS_DEVISE"))
                                        If index_devise <> -1 AndAlso dv_devises.Item(index_devise)("DEV_TAUX") IsNot DBNull.Value Then
                                            taux = CType(dv_devises.Item(index_devise)("DEV_TAUX"), Double)
                                        End If

                                        If deviseGenerique.Length > 1 Then
                                            ' Stored as a plain Double here; the formatting step
                                            ' after the dossier loop formats the whole column.
                                            row_temp_solde_init_reel("DATE" & j) = CDbl(row_temp_solde_init_reel("DATE" & j)) + CDbl(solde_utilise) * taux
                                        Else
                                            row_temp_solde_init_reel("DATE" & j) = CDbl(row_temp_solde_init_reel("DATE" & j)) + CDbl(solde_utilise)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Next

                    ' Columns that received at least one balance are formatted, and DATEj_IMP gets
                    ' a numeric copy through TransformerMontant. Columns still holding "Non
                    ' disponible" keep the text and leave _IMP empty.
                    If IsNumeric(row_temp_solde_init_reel("DATE" & j)) Then
                        row_temp_solde_init_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(row_temp_solde_init_reel("DATE" & j)), format_montant_demande)
                        row_temp_solde_init_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_solde_init_reel("DATE" & j)), True, 2))
                    End If

                    ' The next column starts where this one ended, so the seven columns are
                    ' contiguous.
                    actual_date_debut_for_dg = date_max
                End If

            Next

            '-------------- ajout de la ligne au tableau ---------------------------------

            TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_solde_init_reel)

            '-------------- début de la boucle de remplissage du tableau : chaque tour ajoute une ligne --

            If (DataTableGrid.Rows.Count = 0) = False And (blnPremieresOperations Or blnUtiliserSoldePrevisionnel) Then

                ' Walks the raw rows of DataTableGrid in their stored order, not the aggregated
                ' view. Group rows are written only when the next row's group differs, so they
                ' come out once per run of consecutive rows that share a group.
                For Each row In DataTableGrid.Rows

                    ' Clé looks ahead at the next row's group. On the last row there is none: Clé
                    ' becomes "-1" and blnCreditUnique takes the current group's DEBIT_CREDIT, so
                    ' the expense totals follow the last group only when its flag is True.
                    If DataTableGrid.Rows.Count > total_x + 1 Then
                        Clé = CStr(DataTableGrid.Rows(total_x + 1)("CODE_OPE_GROUPE"))
                    Else
                        If DirectCast(dv_grp_op.Item(dv_grp_op.Find(row("CODE_OPE_GROUPE")))("DEBIT_CREDIT"), Boolean) Then
                            blnCreditUnique = True
                            Clé = "-1"
                        Else
                            blnCreditUnique = False
                            Clé = "-1"
                        End If
                    End If

                    ' Position of the current group in dv_grp_op; its label, code and flag are
                    ' read through Rowi below.
                    Rowi = dv_grp_op.Find(row("CODE_OPE_GROUPE"))

                    If Clé = "-1" Then
                        blnCreditNonMontré = False
                    Else
                        blnCreditNonMontré = CBool(dv_grp_op.Item(dv_grp_op.Find(Clé))("DEBIT_CREDIT"))
                    End If

                    ' vérification si coché débit ou crédit
                    If DirectCast(dv_grp_op.Item(Rowi)("DEBIT_CREDIT"), Boolean) Then
                        ' A True DEBIT_CREDIT sends the group's amounts to the expense arrays with
                        ' TYPE_LIGNE 1/2 and asks for the net rows. False sends them to the
                        ' receipt arrays with TYPE_LIGNE 3/4 and asks for the "Total recettes"
                        ' block.
                        blnDebitNonMontré = True
                        blnAjouterTotauxImpayesRea = True
                    Else
                        blnDebitNonMontré = False
                        blnAjouterTotauxDepensesRea = True
                    End If

                    ' New expense total rows are prepared on the first row, on the last row, or
                    ' when the next group's flag differs from the current one. When the side
                    ' changes before the last row, blnCreditUnique is set so that these totals are
                    ' appended right after the current group.
                    If Clé = "-1" OrElse total_x = 0 OrElse blnDebitNonMontré <> blnCreditNonMontré Then

                        '------------ Ajout de 2 lignes à la fois : total dépenses réel et prév
                        'ligne du total de dépense reelle
                        Compteur_del_periodes += 1

                        ' Realised expense total row with TYPE_LIGNE 5. It is filled from
                        ' montant_total_depenses_reel only while blnCreditUnique holds.
                        row_temp_tot_dep_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                        row_temp_tot_dep_reel("ID_LIGNE") = Compteur_del_periodes
                        row_temp_tot_dep_reel("NATURE_OPE") = TurboDLL.General.Traduire("Total dépenses (réa.)")
                        row_temp_tot_dep_reel("TYPE_LIGNE") = 5
                        row_temp_tot_dep_reel("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total dépenses")

                        'ligne du total de dépense prévue
                        Compteur_del_periodes += 1

                        row_temp_tot_dep_prev = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                        row_temp_tot_dep_prev("ID_LIGNE") = Compteur_del_periodes
                        row_temp_tot_dep_prev("NATURE_OPE") = TurboDLL.General.Traduire("Total dépenses (prev.)")
                        row_temp_tot_dep_prev("TYPE_LIGNE") = 6
                        row_temp_tot_dep_prev("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total dépenses")

                        If blnDebitNonMontré <> blnCreditNonMontré And Clé <> "-1" Then
                            blnCreditUnique = True
                        End If

                    End If

                    '------------ Ajout des 2 lignes pour chaque groupe d'operation: total dépense réa et prev
                    If Clé <> row("CODE_OPE_GROUPE").ToString Then

                        ' Row totals start again from zero for each group.
                        montant_total_global = 0
                        montant_total_global_prev = 0

                        ' ajouter la ligne du solde initial prevu s'il est nécessaire
                        If blnAjouterTotauxImpayesPrev Then
                            Compteur_del_periodes += 1
                            row_temp_solde_init_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                            row_temp_solde_init_reel("ID_LIGNE") = Compteur_del_periodes
                            row_temp_solde_init_reel("NATURE_OPE") = "Soldes initiaux prévisionnels"
                            row_temp_solde_init_reel("TYPE_LIGNE") = 0
                        End If

                        If blnPremieresOperations Then
                            Compteur_del_periodes += 1
                            ' Realised group row, labelled with the translated group name followed
                            ' by "(réa.)"; NATURE_OPE_IMP keeps the name alone.
                            row_temp_tot_imp_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                            row_temp_tot_imp_reel("ID_LIGNE") = Compteur_del_periodes
                            row_temp_tot_imp_reel("NATURE_OPE") = TurboDLL.General.Traduire(CStr(dv_grp_op.Item(Rowi)("LIB_GROUPE_OPE"))) & " " & TurboDLL.General.Traduire("(réa.)")
                            row_temp_tot_imp_reel("NATURE_OPE_IMP") = TurboDLL.General.Traduire(CStr(dv_grp_op.Item(Rowi)("LIB_GROUPE_OPE")))
                        End If

                        If blnUtiliserSoldePrevisionnel Then
                            Compteur_del_periodes += 1
                            ' Forecast group row, built the same way with the "(prev.)" suffix.
                            row_temp_tot_imp_prev = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                            row_temp_tot_imp_prev("ID_LIGNE") = Compteur_del_periodes
                            row_temp_tot_imp_prev("NATURE_OPE") = TurboDLL.General.Traduire(CStr(dv_grp_op.Item(Rowi)("LIB_GROUPE_OPE"))) & " " & TurboDLL.General.Traduire("(prev.)")
                            row_temp_tot_imp_prev("NATURE_OPE_IMP") = TurboDLL.General.Traduire(CStr(dv_grp_op.Item(Rowi)("LIB_GROUPE_OPE")))
                        End If

                        ' Les nombres de colonnes sont fixés en nombre de mois ou semaine etc.
                        ' traiter les données mouvement pour le groupe d'opérations actuel
                        dv_data_mouvements.Sort = "DATE_VALEUR, CODE_OPE_GROUPE"
                        ' currentMvtArgs holds (day, group code) in the order of the view's sort,
                        ' and mvt_id holds the position found, or -1.
                        Dim mvt_id As Integer = -1
                        Dim currentMvtArgs(1) As Object

                        ' The cursor was moved by the balance pass or by the previous group, so it
                        ' goes back to the first column's start.
                        actual_date_debut_for_dg = date_debut

                        For j = 1 To 8
                            If j <> 8 Then
                                Select Case DirectCast(reader(5), String)
                                    Case "Jour", "Day", "Tag"
                                        date_min = actual_date_debut_for_dg
                                        date_max = actual_date_debut_for_dg.AddDays(1)

                                    Case "Semaine", "Week", "Woche"
                                        date_min = actual_date_debut_for_dg
                                        date_max = actual_date_debut_for_dg.AddDays(7)

                                    Case "2 semaines", "2 Weeks", "2 Wochen"
                                        date_min = actual_date_debut_for_dg
                                        date_max = actual_date_debut_for_dg.AddDays(14)

                                    Case "Mois", "Month", "Monat"
                                        date_min = actual_date_debut_for_dg
                                        date_max = actual_date_debut_for_dg.AddMonths(1)

                                    Case "Trimestre", "Quarter", "Vierteljahr"
                                        date_min = actual_date_debut_for_dg
                                        date_max = actual_date_debut_for_dg.AddMonths(3)

                                End Select

                                ' Visits each day of the column and adds that day's aggregated
                                ' amount for this group, if there is one. Example for Semaine: the
                                ' cursor passes through seven days and stops on date_max, which is
                                ' where the next column starts.
                                Do While DateDiff(DateInterval.Day, actual_date_debut_for_dg, date_max) > 0
                                    currentMvtArgs(0) = DateTime.Parse(CStr(actual_date_debut_for_dg))
                                    currentMvtArgs(1) = dv_grp_op.Item(Rowi)("CODE_GROUPE_OPE")
                                    mvt_id = dv_data_mouvements.Find(currentMvtArgs)
                                    taux = 1
                                    index_dept_devise = -1
                                    index_devise = -1

                                    ' Amounts that are DBNull or zero are skipped, so a column
                                    ' with no movement stays DBNull and is left out of every
                                    ' total.
                                    If mvt_id <> -1 Then
                                        ' placer le total réel dans le tableau
                                        If blnPremieresOperations AndAlso dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR") IsNot DBNull.Value AndAlso _
                                            DirectCast(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR"), Double) <> 0 Then
                                            ' The first amount of a column is stored formatted.
                                            ' Each later day adds its amount to the parsed current
                                            ' value and formats the result again, keeping _IMP in
                                            ' step.
                                            If row_temp_tot_imp_reel("DATE" & j) IsNot DBNull.Value Then
                                                row_temp_tot_imp_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_tot_imp_reel("DATE" & j)) + CDbl(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR"))), format_montant_demande)
                                                row_temp_tot_imp_reel("DATE" & j & "_IMP") = CDbl(row_temp_tot_imp_reel("DATE" & j))
                                            Else
                                                row_temp_tot_imp_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR"))), format_montant_demande)
                                                row_temp_tot_imp_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_imp_reel("DATE" & j)), True, 2))
                                            End If
                                        End If

                                        ' placer le total prévision dans le tableau
                                        If blnUtiliserSoldePrevisionnel AndAlso dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR_PREV") IsNot DBNull.Value AndAlso _
                                            DirectCast(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR_PREV"), Double) <> 0 Then
                                            If row_temp_tot_imp_prev("DATE" & j) IsNot DBNull.Value Then
                                                row_temp_tot_imp_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_tot_imp_prev("DATE" & j)) + CDbl(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR_PREV"))), format_montant_demande)
                                                row_temp_tot_imp_prev("DATE" & j & "_IMP") = CDbl(row_temp_tot_imp_prev("DATE" & j))
                                            Else
                                                row_temp_tot_imp_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(dv_data_mouvements.Item(mvt_id)("MONTANT_VALEUR_PREV"))), format_montant_demande)
                                                row_temp_tot_imp_prev("DATE" & j & "_IMP") = CDbl(row_temp_tot_imp_prev("DATE" & j))
                                            End If
                                        End If

                                    End If
                                    ' Moves to the next day; the loop ends when the cursor reaches
                                    ' date_max.
                                    actual_date_debut_for_dg = actual_date_debut_for_dg.AddDays(1)
                                Loop
                            End If

                            '------------- Calcul du montant total reel
                            If j <> 8 Then

                                ' calculer le total des écritures dans une période ET remplir les tableaux des totaux
                                If blnPremieresOperations Then
                                    ' TYPE_LIGNE is set once per row, on the first column: 1 for a
                                    ' realised row of a DEBIT_CREDIT group, 3 otherwise.
                                    If blnDebitNonMontré Then
                                        If row_temp_tot_imp_reel("TYPE_LIGNE") Is DBNull.Value Then
                                            row_temp_tot_imp_reel("TYPE_LIGNE") = 1
                                        End If
                                    Else
                                        If row_temp_tot_imp_reel("TYPE_LIGNE") Is DBNull.Value Then
                                            row_temp_tot_imp_reel("TYPE_LIGNE") = 3
                                        End If
                                    End If

                                    ' Columns that are not empty are formatted again, counted in
                                    ' the row total, and added to the expense array (flag True) or
                                    ' the receipt array (flag False) at index j - 1. Example: two
                                    ' expense groups with 200 and 300 in column 2 leave
                                    ' montant_total_depenses_reel(1) at 500.
                                    If row_temp_tot_imp_reel("DATE" & j) IsNot DBNull.Value Then
                                        row_temp_tot_imp_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_tot_imp_reel("DATE" & j))), format_montant_demande)
                                        row_temp_tot_imp_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_imp_reel("DATE" & j)), True, 2))

                                        montant_total_global += CType(row_temp_tot_imp_reel("DATE" & j), Double)

                                        If blnDebitNonMontré Then
                                            If montant_total_depenses_reel(j - 1) <> 0 Then
                                                montant_total_depenses_reel(j - 1) += CType(row_temp_tot_imp_reel("DATE" & j), Double)
                                            Else
                                                montant_total_depenses_reel(j - 1) = CType(row_temp_tot_imp_reel("DATE" & j), Double)
                                            End If
                                        Else
                                            If solde_total_depenses_reel(j - 1) <> 0 Then
                                                solde_total_depenses_reel(j - 1) += CType(row_temp_tot_imp_reel("DATE" & j), Double)
                                            Else
                                                solde_total_depenses_reel(j - 1) = CType(row_temp_tot_imp_reel("DATE" & j), Double)
                                            End If
                                        End If
                                    End If
                                End If

                                ' ajout des valeurs : total des prévisions
                                If blnUtiliserSoldePrevisionnel Then
                                    If blnDebitNonMontré Then
                                        If row_temp_tot_imp_prev("TYPE_LIGNE") Is DBNull.Value Then
                                            ' Forecast rows use TYPE_LIGNE 2 or 4, following the
                                            ' same flag.
                                            row_temp_tot_imp_prev("TYPE_LIGNE") = 2
                                        End If
                                    Else
                                        If row_temp_tot_imp_prev("TYPE_LIGNE") Is DBNull.Value Then
                                            row_temp_tot_imp_prev("TYPE_LIGNE") = 4
                                        End If
                                    End If

                                    ' The same accumulation for the forecast row, into the _prev
                                    ' arrays and montant_total_global_prev.
                                    If row_temp_tot_imp_prev("DATE" & j) IsNot DBNull.Value Then
                                        row_temp_tot_imp_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(row_temp_tot_imp_prev("DATE" & j))), format_montant_demande)
                                        row_temp_tot_imp_prev("DATE" & j & "_IMP") = CDbl(row_temp_tot_imp_prev("DATE" & j))

                                        montant_total_global_prev += CType(row_temp_tot_imp_prev("DATE" & j), Double)

                                        If blnDebitNonMontré Then
                                            If montant_total_depenses_prev(j - 1) <> 0 Then
                                                montant_total_depenses_prev(j - 1) += CType(row_temp_tot_imp_prev("DATE" & j), Double)
                                            Else
                                                montant_total_depenses_prev(j - 1) = CType(row_temp_tot_imp_prev("DATE" & j), Double)
                                            End If
                                        Else
                                            If solde_total_depenses_prev(j - 1) <> 0 Then
                                                solde_total_depenses_prev(j - 1) += CType(row_temp_tot_imp_prev("DATE" & j), Double)
                                            Else
                                                solde_total_depenses_prev(j - 1) = CType(row_temp_tot_imp_prev("DATE" & j), Double)
                                            End If
                                        End If

                                    End If
                                End If
                                ' la ligne de total a été remplie, il faut l'implémenter dans le tableau
                            Else

                                ' At j = 8 the row total goes into MONTANT_TOTAL, but only when it
                                ' is non-zero. Example: columns of 100, empty and 250 give 350.
                                If blnPremieresOperations Then
                                    If montant_total_global <> 0 Then
                                        row_temp_tot_imp_reel("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(montant_total_global), format_montant_demande)
                                        row_temp_tot_imp_reel("MONTANT_TOTAL_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_imp_reel("MONTANT_TOTAL")), True, 2))
                                    End If
                                End If

                                If blnUtiliserSoldePrevisionnel Then
                                    If montant_total_global_prev <> 0 Then
                                        row_temp_tot_imp_prev("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(montant_total_global_prev), format_montant_demande)
                                        row_temp_tot_imp_prev("MONTANT_TOTAL_IMP") = CDbl(row_temp_tot_imp_prev("MONTANT_TOTAL"))
                                    End If
                                End If

                            End If

                            ' The expense total rows take the current contents of
                            ' montant_total_depenses_*. Those arrays are only ever added to, so
                            ' they hold the sum of every expense group met so far, not only the
                            ' last run.
                            If blnCreditUnique Then

                                ' dans cette section on ajoute les lignes du total des dépenses réelles et prévues
                                If j <> 8 Then

                                    If blnPremieresOperations AndAlso montant_total_depenses_reel(j - 1) <> 0 Then
                                        row_temp_tot_dep_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_depenses_reel(j - 1))), format_montant_demande)
                                        row_temp_tot_dep_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_reel("DATE" & j)), True, 2))
                                    End If

                                    If blnUtiliserSoldePrevisionnel Then
                                        ' placer le total des dépenses prévues
                                        If montant_total_depenses_prev(j - 1) <> 0 Then
                                            row_temp_tot_dep_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_depenses_prev(j - 1))), format_montant_demande)
                                            row_temp_tot_dep_prev("DATE" & j & "_IMP") = CDbl(row_temp_tot_dep_prev("DATE" & j))
                                        End If
                                    End If

                                Else

                                    total_i = 0
                                    total_i_prev = 0
                                    ' At j = 8 the seven column totals of the expense arrays are
                                    ' summed again, and each sum is written only when it is
                                    ' non-zero.
                                    For k As Integer = 1 To 8

                                        If k <> 8 Then
                                            If blnPremieresOperations AndAlso montant_total_depenses_reel(k - 1) <> 0 Then
                                                total_i += CDbl(montant_total_depenses_reel(k - 1))
                                            End If

                                            If blnUtiliserSoldePrevisionnel Then
                                                If montant_total_depenses_prev(k - 1) <> 0 Then
                                                    total_i_prev += CDbl(montant_total_depenses_prev(k - 1))
                                                End If
                                            End If
                                        Else
                                            If blnPremieresOperations AndAlso total_i <> 0 Then
                                                row_temp_tot_dep_reel("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(total_i), format_montant_demande)
                                                row_temp_tot_dep_reel("MONTANT_TOTAL_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_reel("MONTANT_TOTAL")), True, 2))
                                            End If

                                            If blnUtiliserSoldePrevisionnel AndAlso total_i_prev <> 0 Then
                                                row_temp_tot_dep_prev("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(total_i_prev), format_montant_demande)
                                                row_temp_tot_dep_prev("MONTANT_TOTAL_IMP") = CDbl(row_temp_tot_dep_prev("MONTANT_TOTAL"))
                                            End If
                                        End If
                                    Next k
                                End If

                            End If

                        Next j

                        ' Group rows are added only after all eight columns are complete, the
                        ' realised row before the forecast row.
                        If blnPremieresOperations Then
                            ' Ajout de la ligne dans le tableau
                            TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_imp_reel)
                        End If

                        If blnUtiliserSoldePrevisionnel Then
                            ' Ajout de la ligne dans le tableau
                            TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_imp_prev)
                        End If

                        ' Expense totals are placed right after the group that closed a run of
                        ' same-flag groups, or after the last group.
                        If blnCreditUnique Then
                            ' placer les lignes des totaux des dépenses
                            If blnPremieresOperations Then
                                TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_dep_reel)
                            End If

                            If blnUtiliserSoldePrevisionnel Then
                                TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_dep_prev)
                            End If

                            ' une fois la ligne implémentée, on remet la variable à false
                            blnCreditUnique = False
                        End If
                    End If

                    ' total_x is the index of the current row in DataTableGrid and is used to look
                    ' ahead at the next row.
                    total_x += 1
                Next row

                ' remettre à 0 les variables pour la prochaine boucle
                montant_total_global = 0
                ' Clears the row totals so that the summary blocks below start from zero.
                montant_total_global_prev = 0

            End If

            '-- Traitement final : ajout des lignes de total des recettes
            If blnAjouterTotauxDepensesRea Then

                ' Receipt totals are built only when some group had DEBIT_CREDIT False. They reuse
                ' the expense-total variables and TYPE_LIGNE 5/6, with "Total recettes" labels.
                If blnPremieresOperations Then
                    Compteur_del_periodes += 1
                    row_temp_tot_dep_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                    row_temp_tot_dep_reel("ID_LIGNE") = Compteur_del_periodes
                    row_temp_tot_dep_reel("NATURE_OPE") = TurboDLL.General.Traduire("Total recettes (réa.)")
                    row_temp_tot_dep_reel("TYPE_LIGNE") = 5
                    row_temp_tot_dep_reel("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total recettes")
                End If

                If blnUtiliserSoldePrevisionnel Then
                    Compteur_del_periodes += 1
                    row_temp_tot_dep_prev = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                    row_temp_tot_dep_prev("ID_LIGNE") = Compteur_del_periodes
                    row_temp_tot_dep_prev("NATURE_OPE") = TurboDLL.General.Traduire("Total recettes (prev.)")
                    row_temp_tot_dep_prev("TYPE_LIGNE") = 6
                    row_temp_tot_dep_prev("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total recettes")
                End If

                ' placer la somme des montants reels et prevs
                For j = 1 To 8
                    If j <> 8 Then
                        ' Each column shows the receipts accumulated over all groups, and the same
                        ' amounts feed the row total.
                        If blnPremieresOperations AndAlso solde_total_depenses_reel(j - 1) <> 0 Then
                            row_temp_tot_dep_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(solde_total_depenses_reel(j - 1))), format_montant_demande)
                            row_temp_tot_dep_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_reel("DATE" & j)), True, 2))
                            montant_total_global += CDbl(solde_total_depenses_reel(j - 1))
                        End If

                        If blnUtiliserSoldePrevisionnel Then
                            If solde_total_depenses_prev(j - 1) <> 0 Then
                                row_temp_tot_dep_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(solde_total_depenses_prev(j - 1))), format_montant_demande)
                                row_temp_tot_dep_prev("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_prev("DATE" & j)), True, 2))
                                montant_total_global_prev += CDbl(solde_total_depenses_prev(j - 1))
                            End If
                        End If

                    Else

                        ' The receipts row total is the sum of its non-zero columns.
                        If blnPremieresOperations AndAlso montant_total_global <> 0 Then
                            row_temp_tot_dep_reel("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_global)), format_montant_demande)
                            row_temp_tot_dep_reel("MONTANT_TOTAL_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_reel("MONTANT_TOTAL")), True, 2))
                        End If

                        If blnUtiliserSoldePrevisionnel AndAlso montant_total_global_prev <> 0 Then
                            row_temp_tot_dep_prev("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_global_prev)), format_montant_demande)
                            row_temp_tot_dep_prev("MONTANT_TOTAL_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_dep_prev("MONTANT_TOTAL")), True, 2))
                        End If

                    End If

                Next

                If blnPremieresOperations Then
                    TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_dep_reel)
                End If
                If blnUtiliserSoldePrevisionnel Then
                    TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_dep_prev)
                End If
                ' remettre à 0 les variables pour la prochaine boucle
                montant_total_global = 0
                montant_total_global_prev = 0
            End If

            ' The net movement rows are built when any group was seen on either side.
            If blnAjouterTotauxDepensesRea Or blnAjouterTotauxImpayesRea Then

                '-------------------------------------- Ajout des 2 lignes : Total mouvement reel et prevision
                If blnPremieresOperations Then
                    Compteur_del_periodes += 1
                    row_temp_tot_imp_reel = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                    row_temp_tot_imp_reel("ID_LIGNE") = Compteur_del_periodes
                    row_temp_tot_imp_reel("NATURE_OPE") = TurboDLL.General.Traduire("Total mouvements (réa.)")
                    ' TYPE_LIGNE 7 and 8 mark the net movement rows.
                    row_temp_tot_imp_reel("TYPE_LIGNE") = 7
                    row_temp_tot_imp_reel("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total mouvements")
                End If

                If blnUtiliserSoldePrevisionnel Then
                    Compteur_del_periodes += 1
                    row_temp_tot_imp_prev = TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.NewRow()
                    row_temp_tot_imp_prev("ID_LIGNE") = Compteur_del_periodes
                    row_temp_tot_imp_prev("NATURE_OPE") = TurboDLL.General.Traduire("Total mouvements (prev.)")
                    row_temp_tot_imp_prev("TYPE_LIGNE") = 8
                    row_temp_tot_imp_prev("NATURE_OPE_IMP") = TurboDLL.General.Traduire("Total mouvements")
                End If

                ' placer les totaux : recettes moins dépenses, réels et prévus
                For j = 1 To 8
                    If j <> 8 Then

                        ' Each column holds receipts minus expenses and is shown when either side
                        ' is non-zero. Example: receipts of 1500 and expenses of 400 give 1100;
                        ' receipts of 0 and expenses of 400 give -400.
                        If blnPremieresOperations AndAlso ((solde_total_depenses_reel(j - 1) <> 0) Or (montant_total_depenses_reel(j - 1) <> 0)) Then
                            row_temp_tot_imp_reel("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(solde_total_depenses_reel(j - 1) - montant_total_depenses_reel(j - 1))), format_montant_demande)
                            row_temp_tot_imp_reel("DATE" & j & "_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_imp_reel("DATE" & j)), True, 2))
                            montant_total_global += CDbl(solde_total_depenses_reel(j - 1) - montant_total_depenses_reel(j - 1))
                        End If

                        If blnUtiliserSoldePrevisionnel Then
                            If (solde_total_depenses_prev(j - 1) <> 0 Or montant_total_depenses_prev(j - 1) <> 0) Then
                                row_temp_tot_imp_prev("DATE" & j) = TurboDLL.General.FormaterMontant(CStr(CDbl(solde_total_depenses_prev(j - 1) - montant_total_depenses_prev(j - 1))), format_montant_demande)
                                row_temp_tot_imp_prev("DATE" & j & "_IMP") = CDbl(row_temp_tot_imp_prev("DATE" & j))
                                montant_total_global_prev += CDbl(solde_total_depenses_prev(j - 1) - montant_total_depenses_prev(j - 1))
                            End If
                        End If
                    Else

                        ' The net row total is the sum of the column nets that were written.
                        If blnPremieresOperations AndAlso montant_total_global <> 0 Then
                            row_temp_tot_imp_reel("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_global)), format_montant_demande)
                            row_temp_tot_imp_reel("MONTANT_TOTAL_IMP") = CDbl(General.TransformerMontant(CStr(row_temp_tot_imp_reel("MONTANT_TOTAL")), True, 2))
                        End If

                        If blnUtiliserSoldePrevisionnel AndAlso montant_total_global_prev <> 0 Then
                            row_temp_tot_imp_prev("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(CStr(CDbl(montant_total_global_prev)), format_montant_demande)
                            row_temp_tot_imp_prev("MONTANT_TOTAL_IMP") = CDbl(row_temp_tot_imp_prev("MONTANT_TOTAL"))
                        End If

                    End If
                Next

                If blnPremieresOperations Then
                    TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_imp_reel)
                End If
                If blnUtiliserSoldePrevisionnel Then
                    TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Add(row_temp_tot_imp_prev)
                End If
            End If

            ' libellés des colonnes
            Dim current_label As String
            ' Captions are computed again from date_debut rather than from the cursor, so they
            ' show each column's start date.
            Dim date_libelle As Date = date_debut
            For j = 1 To 7
                current_label = ""
                Select Case DirectCast(reader(5), String)
                    Case "Jour", "Day", "Tag"
                        ' Day, week and two-week captions use a fixed step from date_debut.
                        ' Example: for Semaine, column 3 shows date_debut plus 14 days.
                        current_label = Format(date_debut.AddDays(j - 1), "ddd dd/MM/yyyy")

                    Case "Semaine", "Week", "Woche"
                        current_label = Format(date_debut.AddDays((j - 1) * 7), "ddd dd/MM/yyyy")

                    Case "2 semaines", "2 Weeks", "2 Wochen"
                        current_label = Format(date_debut.AddDays((j - 1) * 14), "ddd dd/MM/yyyy")

                    Case "Mois", "Month", "Monat"
                        ' Month and quarter captions step through date_libelle with AddMonths, the
                        ' same way the columns were built.
                        current_label = Format(date_libelle, "ddd dd/MM/yyyy")
                        date_libelle = date_libelle.AddMonths(1)

                    Case "Trimestre", "Quarter", "Vierteljahr"
                        current_label = Format(date_libelle, "ddd dd/MM/yyyy")
                        date_libelle = date_libelle.AddMonths(3)

                End Select
                ' Only DATE1..DATE7 get captions; the total column keeps its own.
                CType(gvFrame2ReleveTableauTresoDetaille, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("DATE" & j).Caption = current_label
            Next

            ' Ends the bulk load started before the fill. The in-progress flag is lowered only
            ' after this.
            TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.EndLoadData()

            blnGrilleEnCoursDeChargement = False
        End If

        '------------------------------------------------------------------------------------
        '--------------- Traitements spécifiques du module --------------------------------
        '------------------------------------------------------------------------------------

        If TryCast(gcFrame2ReleveTableauTresoDetaille.DataSource, DataView).Table.Rows.Count = 0 Then
            ' An empty grid table shows the no-elements panel, and the selected element id is
            ' reset to -1.
            DataGridAfficherPanelAucunElements(True, gcFrame2ReleveTableauTresoDetaille, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1
            blnExistePasDElement = True
        Else
            ' Otherwise the panel is hidden.
            DataGridAfficherPanelAucunElements(False, gcFrame2ReleveTableauTresoDetaille, "Aucun élément sélectionné.", True)
        End If

        Dim Message As String = ""
        ' Clears the status bar text in black.
        StatusBar.StatusBarChangerTexte(Message, Brushes.Black, Nothing, False, False)

        ' Mise à jour des details
        Details.DetailMAJDetail()
    End Sub

End Module
