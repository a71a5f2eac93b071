' Rebuilds the treasury table grid. For each account found in TRESO_GENERALE it creates up to four
' balance rows: value, accounting, and the forecast variant of each, chosen by the search flags.
' It then fills seven period columns, DATE1 to DATE7, with balances. Search criteria come from
' Recherche.RechercheRecupererElementRecherche, company and domiciliation data from the company
' database, and balances from the statement database; each result sits in a DataView sorted on
' DOS_CODE so rows can be matched with Find. Accounts with detail rows in DataTableGrid get
' per-period balances, and the others get their latest balance repeated in every column. When
' consolidation is requested, spacer and total rows are appended and
' DatagridConsolidationDesSoldes runs last.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports System.Data.SqlClient
Imports System.Math
Partial Module DataGrid1

    ''' <summary>
    ''' When strRequeteSQL is given, DataTableGrid is reloaded from it. Otherwise DataTableGrid is
    ''' emptied, so no account finds detail rows and every account takes the latest-balance branch.
    ''' The parameter is then reused to hold the later queries, so its incoming value is only read
    ''' at the start.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE(Optional ByVal strRequeteSQL As String = Nothing)

        ' Loop variable over the latest-balance rows; each row holds one account's DOS_CODE and
        ' its last known balances.
        Dim objDataRow As DataRow = Nothing
        ' The four row variables below hold the rows being built for the current account, one per
        ' balance type (SV, SC, SVP, SCP). They are reassigned for each account and are only valid
        ' while their matching flag combination is on.
        Dim objDataRowSoldeValeur As DataRow = Nothing
        Dim objDataRowSoldeCompta As DataRow = Nothing
        Dim objDataRowSoldeValeurprev As DataRow = Nothing
        Dim objDataRowSoldeComptaPrev As DataRow = Nothing

        ' Reused for three loops: the period index 1 to 7 when filling DATE columns, the header
        ' index 0 to 6, and the position in intListeCompteSelectionne at the end.
        Dim lngIndexDate As Integer = 0
        Dim lngIndexFindTresoGene As Integer = -1
        Dim lngIndexSociete As Integer = -1
        ' Running row number shared by account rows, group rows, totals and spacers; it is never
        ' reset during the call, so every ID_LIGNE and every six-digit suffix in COLONNE_TRIE is
        ' distinct within one fill.
        Dim lngIDLigneGrid As Integer = 0
        Dim lngIndexFindDataGrid As Integer = -1
        ' Number of decimals used when formatting per-period amounts; set for each account from
        ' DOS_NBDECIMALE, falling back to 2.
        Dim lngNbDecimale As Integer = -1
        Dim dateDebut As Date = Nothing
        ' Latest accounting date of the current account, read only in the detail branch; period
        ' keys after it get the latest balance carried forward.
        Dim dateDerniereOperation As Date
        ' Earliest accounting date of the current account, read only in the detail branch; period
        ' keys before it are marked "Non disponible.".
        Dim dateDebutSolde As Date
        Dim strAfficherSoldeBanque As String = ""
        Dim strENTETE_COLONNE As String

        ' Positional array returned by the search form; the meaning of each slot is fixed by the
        ' indices read below.
        Dim tabObjetRecherche() As Object = Nothing
        Dim blnNonPointe As Boolean
        Dim blnPrevu As Boolean
        Dim blnPrevision As Boolean
        Dim blnComptable As Boolean
        Dim strFiltreGroupeBase As String = ""
        Dim strListeDossierSelectionne As String = ""
        Dim ObjDataTable_Filiale As DataTable = Nothing
        Dim ObjDataTable_MIN_MAX_DateDebutSolde As DataTable = Nothing
        Dim oDatatableTresoGene_Date_Max As DataTable = Nothing
        Dim objDataviewDatatable_TRESO As DataView = Nothing
        Dim objDataViewTresoGene_Date_Max As DataView = Nothing
        Dim objDataviewModule_Date_Max As DataView = Nothing
        Dim oDataviewDataTableGrid As DataView = Nothing

        blnNonPointe = False
        blnPrevu = False
        blnPrevision = False
        blnComptable = False

        ' Slots used here: 5 currency label, 6 period unit text, 7 start date, 9 to 11 row-type
        ' flags, 12 consolidation switch, 13 SQL fragment for the balance query, 15
        ' comma-separated account codes.
        tabObjetRecherche = Recherche.RechercheRecupererElementRecherche()
        dateDebut = tabObjetRecherche(7)

        ' Slot 9 turns on the value-balance rows (SV).
        blnNonPointe = tabObjetRecherche(9)
        ' Slot 10 turns on the accounting-balance rows (SC).
        blnPrevu = tabObjetRecherche(10)
        ' Slot 11 adds the forecast variant of whichever of the two row types above is on. With
        ' slot 11 alone and neither of the others, no account row is produced.
        blnPrevision = tabObjetRecherche(11)
        ' Appended verbatim between FROM and GROUP BY in the latest-balance query, so it must be
        ' text that can stand in that position; Nothing appends nothing.
        strFiltreGroupeBase = tabObjetRecherche(13)
        ' List such as "12,15"; matching is done on the exact text after Split, so "12, 15" would
        ' not match code 15 because of the space.
        strListeDossierSelectionne = tabObjetRecherche(15)

        ' Runs before any data is reloaded or any grid row is added.
        DataGridRecupererCompteSelectionneTabTresoGene()

' *************************************************************************************************
' Si la variable globale strFiltreCritereRecherche est différente de Nothing, alors on doit filtrer la
' première requête SQL de remplissage du datatable par rapport à cette variable pour sélectionner les
' opérations à afficher à l'utilisateur. La dite requête sera rechargée une seconde fois contenant
' les données des soldes à la date de début.
' *************************************************************************************************
        If strRequeteSQL <> Nothing Then

            ' Replaces the DataTableGrid reference with a freshly loaded table; its rows are the
            ' dated detail balances searched later by DATE_COMPTABLE and DOS_CODE.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleReleve.BDD(), True)

        Else

            ' Clearing inside BeginLoadData/EndLoadData keeps the schema, so the copy made next
            ' still has the DOS_CODE and DATE_COMPTABLE columns needed by Sort and Find, while
            ' every Find returns -1.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()

        End If

' *************************************************************************************************
' Créer un nouveau datatable à partir du datable 'DataTableGrid', afin de l'ajouter au dataview sur
' lequel sera effectué une recherche de données contenues à l'intérieur.
' *************************************************************************************************
        oDataviewDataTableGrid = New DataView(DataTableGrid.Copy())

        ' Company and domiciliation join: one row per domiciliation, with RIB built by joining the
        ' four bank-code columns with single spaces, plus currency and decimal count. The SQL
        ' ordering is irrelevant here, because the view below is re-sorted on DOS_CODE.
        strAfficherSoldeBanque = "SELECT Societe.SOC_NOM, Domiciliation_Societe.DOS_INTITULE, Societe.SOC_CODE, Domiciliation_Societe.DOS_CODE, " & _
                "Domiciliation_Societe.DOS_AGENCE, (Domiciliation_Societe.DOS_CB+' '+Domiciliation_Societe.DOS_CG+' '+Domiciliation_Societe.DOS_COMPTE+' '+" & _
                "Domiciliation_Societe.DOS_CLERIB) AS RIB, Domiciliation_Societe.DOS_DEVISE As DOS_DEVISE, Domiciliation_Societe.DOS_NBDECIMALE As DOS_NBDECIMALE " & _
                "FROM Societe, Domiciliation_Societe " & _
                "WHERE Domiciliation_Societe.SOC_CODE=Societe.SOC_CODE ORDER BY Domiciliation_Societe.DOS_INTITULE;"

        ' Read from the company database (ModuleSociete.BDD), while every balance query below goes
        ' to the statement database (ModuleReleve.BDD).
        ObjDataTable_Filiale = BaseDeDonnees.RecupererDonneesBase(strAfficherSoldeBanque, ModuleSociete.BDD(), True)

        objDataviewDatatable_TRESO = New DataView(ObjDataTable_Filiale)

        ' DataView.Find searches on the Sort column, so this sort must be in place before the Find
        ' calls on DOS_CODE; Find returns -1 when the code has no domiciliation.
        objDataviewDatatable_TRESO.Sort = "DOS_CODE"

        ' Earliest accounting date per account. It becomes the lower bound: before it a balance is
        ' reported as unavailable, and in the first branch it decides whether rows are produced at
        ' all.
        strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE, MIN(TRESO_GENERALE.DATE_COMPTABLE) AS DATE_MIN FROM TRESO_GENERALE GROUP BY TRESO_GENERALE.DOS_CODE;"


        ObjDataTable_MIN_MAX_DateDebutSolde = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleReleve.BDD(), True)

        If gblnAfficherComptePlacement = True Then
            ' Only runs under the same flag that guards every later lookup in DataViewNomGroupe.
            Call LoadNomDeGroupe()
        End If


        ' Each balance is glued after a numeric date prefix and "::", and MAX over that text keeps
        ' the balance attached to the greatest prefix. Later code keeps only the part after "::".
        ' First() takes one currency per account in this non-SQL-Server form.
        strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, First(TRESO_GENERALE.DOS_DEVISE) As DOS_DEVISE, max(date_comptable) AS DATE_MAX, " &
       "max(date_comptable*100000000& '::' & " &
       "TRESO_GENERALE.SOLDE_VALEUR) AS SOLDE_VALEUR ," &
       "max(date_comptable*1000000000 & '::' & " &
       "TRESO_GENERALE.SOLDE_COMPTABLE) AS SOLDE_COMPTABLE, " &
       "max(date_comptable*1000000000 & '::' & " &
       "TRESO_GENERALE.SOLDE_VALEUR_PREV ) AS SOLDE_VALEUR_PREV, " &
       "max(date_comptable*1000000000 & '::' & " &
       "TRESO_GENERALE.SOLDE_COMPTABLE_PREV) AS SOLDE_COMPTABLE_PREV " &
       "from treso_generale "

        ' SQL Server form: the prefix is the seconds since 1970 of the latest date, padded with
        ' zeros, and each balance is printed by Str with 2 decimals and left-trimmed. Str writes a
        ' decimal point, which the detail branch later turns into a comma.
        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
            strRequeteSQL = "SELECT TRESO_GENERALE.DOS_CODE As DOS_CODE, TRESO_GENERALE.DOS_DEVISE As DOS_DEVISE, max(date_comptable) AS DATE_MAX," &
            "CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'00000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR,55,2))) AS SOLDE_VALEUR ," &
            " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE,55,2))) AS SOLDE_COMPTABLE, " &
            " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_VALEUR_PREV,55,2)) ) AS SOLDE_VALEUR_PREV, " &
            " CONCAT(DATEDIFF(SECOND,{d '1970-01-01'}, max(date_comptable)) ,'000000000::' , LTRIM(Str(TRESO_GENERALE.SOLDE_COMPTABLE_PREV,55,2))) AS SOLDE_COMPTABLE_PREV  " &
            " from treso_generale "
        End If

        ' Placed before GROUP BY so it filters the source rows rather than the grouped results.
        If strFiltreGroupeBase IsNot Nothing Then
            strRequeteSQL &= strFiltreGroupeBase
        End If

        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
            ' Grouping also on the four balances yields one row per distinct balance combination
            ' of an account, not one per account. The ORDER BY puts each account's rows together
            ' with the most recent DATE_MAX first, which the de-duplication below relies on.
            strRequeteSQL &= " GROUP BY TRESO_GENERALE.DOS_CODE, TRESO_GENERALE.DOS_DEVISE, TRESO_GENERALE.SOLDE_VALEUR,TRESO_GENERALE.SOLDE_COMPTABLE,TRESO_GENERALE.SOLDE_VALEUR_PREV,TRESO_GENERALE.SOLDE_COMPTABLE_PREV "
            strRequeteSQL &= " ORDER BY TRESO_GENERALE.DOS_CODE ASC, TRESO_GENERALE.DOS_DEVISE ASC, DATE_MAX DESC"
        Else
            ' Non-SQL-Server form groups on DOS_CODE alone, so each account already appears once.
            strRequeteSQL &= " GROUP BY TRESO_GENERALE.DOS_CODE;"
        End If

        ' Result holds one row per account (after the de-duplication below on SQL Server), with
        ' DATE_MAX and the four "prefix::balance" strings.
        oDatatableTresoGene_Date_Max = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleReleve.BDD(), True)

        ' Keeps only the first row met for each DOS_CODE. Given the ORDER BY, that is the row of
        ' the first currency in ascending order with the latest DATE_MAX. Example: rows for code 7
        ' dated day 20 then day 12 keep only the day-20 row.
        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
            Dim _listeDossier As New List(Of Integer)
            ' Clone copies the schema without rows, so ImportRow can copy the kept rows with their
            ' values into an identical table.
            Dim oOneDataTable As DataTable = oDatatableTresoGene_Date_Max.Clone()
            Dim _rowDossierId As Integer
            For Each row As DataRow In oDatatableTresoGene_Date_Max.Rows

                ' Codes are compared as integers for the duplicate check.
                _rowDossierId = TurboDLL.General.TransformeCInt(row("DOS_CODE"), 0)
                If Not _listeDossier.Contains(_rowDossierId) Then
                    _listeDossier.Add(_rowDossierId)
                    oOneDataTable.ImportRow(row)
                End If
            Next

            ' The de-duplicated table replaces the raw result, so every later lookup sees one row
            ' per account.
            oDatatableTresoGene_Date_Max = oOneDataTable
        End If

        ' This view wraps the earliest-date (DATE_MIN) table, and the next one wraps the
        ' latest-balance table. Both are sorted on DOS_CODE so Find works on them.
        objDataViewTresoGene_Date_Max = New DataView(ObjDataTable_MIN_MAX_DateDebutSolde)
        objDataviewModule_Date_Max = New DataView(oDatatableTresoGene_Date_Max)

        objDataViewTresoGene_Date_Max.Sort = "DOS_CODE"
        objDataviewModule_Date_Max.Sort = "DOS_CODE"

        ' The grid's DataSource must be a DataView, otherwise TryCast yields Nothing and this call
        ' fails. BeginLoadData suspends notifications and constraint checks until EndLoadData near
        ' the end.
        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.BeginLoadData()

        ' Kept True for the whole fill and set back to False right after EndLoadData, before the
        ' empty-grid exit, so the flag is never left raised on that path.
        blnGrilleEnCoursDeChargement = True

        ' Iterates the underlying table in its stored order, not the sorted view, so accounts are
        ' processed in query order; display order comes from COLONNE_TRIE.
        For Each objDataRow In objDataviewModule_Date_Max.Table.Rows


            ' Reapplied on every pass because the detail branch switches this view to a two-column
            ' sort; Find with one key needs the single-column sort back.
            oDataviewDataTableGrid.Sort = "DOS_CODE"
            ' A match means DataTableGrid holds dated balances for this account, which selects the
            ' detail branch; -1 selects the latest-balance branch.
            lngIndexFindDataGrid = oDataviewDataTableGrid.Find(objDataRow("DOS_CODE"))

            Dim lngIndexFindTresoClotureGene As Integer = -1
            ' Looked up before the account filter below, only to read the account's decimal count.
            lngIndexFindTresoClotureGene = objDataviewDatatable_TRESO.Find(objDataRow("DOS_CODE"))

            ' Filtage du dossier
            ' *************************************************************************************************
' Créer un tableau dans lequel on définit tous dossiers possible.
' *************************************************************************************************

            If lngIndexFindTresoClotureGene <> -1 Then
                ' Decimals come from the domiciliation; accounts without one, such as group
                ' entries, use 2.
                lngNbDecimale = objDataviewDatatable_TRESO(lngIndexFindTresoClotureGene)("DOS_NBDECIMALE")
            Else
                lngNbDecimale = 2
            End If
            ' An empty or missing list means no filtering. Otherwise the account is skipped unless
            ' its code text appears exactly in the list; for example "12,15" keeps codes 12 and
            ' 15.
            If strListeDossierSelectionne IsNot Nothing AndAlso strListeDossierSelectionne <> "" Then
                Dim _listeDossier As New List(Of String)

                _listeDossier.AddRange(Split(strListeDossierSelectionne, ","))
                If _listeDossier.IndexOf(objDataRow("DOS_CODE").ToString()) < 0 Then
                    Continue For
                End If
            End If

            ' Latest-balance branch: no dated detail exists, so the latest known balances are
            ' repeated in all seven columns.
            If lngIndexFindDataGrid = -1 Then

                Dim lngIndexFindDevises As Integer
                Dim lngIndexFindReleve As Integer
                Dim lngTypeGroupeSelectionne As Integer
                Dim strSOLDE_VALEUR As String
                Dim strSOLDE_VALEUR_PREV As String
                Dim strSolde_comptable As String
                Dim strSolde_comptable_PREV As String
                Dim dateMinTreso As Date
                Dim dateMaxTreso As Date

                ' Three lookups by the same code: the domiciliation row (an account presentation),
                ' the earliest date, and the latest-balance row itself.
                lngIndexSociete = objDataviewDatatable_TRESO.Find(objDataRow("DOS_CODE"))
                lngIndexFindDevises = objDataViewTresoGene_Date_Max.Find(objDataRow("DOS_CODE"))
                lngIndexFindReleve = objDataviewModule_Date_Max.Find(objDataRow("DOS_CODE"))

                ' Default text kept when no balance row is found for the account.
                strSOLDE_VALEUR = "Non disponible."
                strSOLDE_VALEUR_PREV = "Non disponible."
                strSolde_comptable = "Non disponible."
                strSolde_comptable_PREV = "Non disponible."

                ' Becomes True once one row of this account has received SOC_NOM and DOS_INTITULE,
                ' so only the first row created carries the name columns; the other rows leave
                ' them empty.
                Dim bCheckSolde As Boolean = False

                ' An account missing from the earliest-date table gets no rows at all in this
                ' branch.
                If lngIndexFindDevises <> -1 Then

                    ' Earliest accounting date of the account, compared with the requested start
                    ' below.
                    dateMinTreso = objDataViewTresoGene_Date_Max(lngIndexFindDevises)("DATE_MIN")

                    ' Rows are produced only when the start date is on or after the earliest date.
                    ' Example: earliest date 10 days after the start gives DateDiff = -10, so the
                    ' account is left out.
                    If DateDiff(DateInterval.Day, dateMinTreso, dateDebut) >= 0 Then

                        ' *************************************************************************************************
                        ' Si les soldes à la date de début existent dans la table 'TRESO_GENERALE', afin d'éviter de refaire
                        ' le calcul des soldes s'ils ne sont pas à la date de début.
                        ' La variable strSOLDE_VALEUR = "Non disponible." prouve plutot que les soldes à la date de début
                        ' ne sont pas enregistré dans la table 'TRESO_GENERALE', cela risque de ne
                        ' pas produire le calcul des données du tableau de trésorerie qui sera erroné, si la variable =
                        ' "Non disponible", ça signifie qu'à la date x, le solde n'existe pas dans la table 'TRESO_GENERALE'.
                        ' Car enfin il n'existe pas, sinon il serait normalement existé et l'index aurait normalement retourné une valeur.
                        ' *************************************************************************************************
                        If lngIndexFindReleve <> -1 Then

                            ' The Find above runs on the view over the same table the loop
                            ' iterates, so it locates the current account's latest-balance row.
                            strSOLDE_VALEUR = objDataviewModule_Date_Max(lngIndexFindReleve)("SOLDE_VALEUR")
                            strSOLDE_VALEUR_PREV = objDataviewModule_Date_Max(lngIndexFindReleve)("SOLDE_VALEUR_PREV")
                            strSolde_comptable = objDataviewModule_Date_Max(lngIndexFindReleve)("SOLDE_COMPTABLE")
                            strSolde_comptable_PREV = objDataviewModule_Date_Max(lngIndexFindReleve)("SOLDE_COMPTABLE_PREV")

                            ' Keeps the balance after the "::" separator. For example,
                            ' "prefix::1234.56" gives "1234.56"; a value without the separator
                            ' would make index 1 fail.
                            strSOLDE_VALEUR = Split(strSOLDE_VALEUR, "::")(1)
                            strSOLDE_VALEUR_PREV = Split(strSOLDE_VALEUR_PREV, "::")(1)
                            strSolde_comptable = Split(strSolde_comptable, "::")(1)
                            strSolde_comptable_PREV = Split(strSolde_comptable_PREV, "::")(1)

                            dateMaxTreso = objDataviewModule_Date_Max(lngIndexFindReleve)("DATE_MAX")

                            ' -1 means no group. It stays -1 when group display is off, so a code
                            ' missing from the domiciliations then takes the skip path.
                            lngTypeGroupeSelectionne = -1

                            If gblnAfficherComptePlacement = True Then

                                ' Sort on ID is needed for the Find that follows.
                                DataViewNomGroupe.Sort = "ID ASC"

                                ' Groups are looked up by the negated account code. For example,
                                ' code -4 searches group ID 4, and code 7 searches -7.
                                lngTypeGroupeSelectionne = DataViewNomGroupe.Find(TurboDLL.General.TransformeCInt(objDataRow("DOS_CODE"), 0) * -1)

                            End If
                            ' ***************************************************************************************************
                            ' Méthode correspondant à la "Présentation classique" qui associe grosso modo 4 lignes par comptes.
                            ' ***************************************************************************************************
                            If lngIndexSociete <> -1 Then

                                ' A value-balance row is added when the flag in slot 9 is set.
                                If blnNonPointe = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeValeur = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    ' ID_LIGNE takes the running counter, incremented just before,
                                    ' so IDs follow creation order.
                                    objDataRowSoldeValeur("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeValeur("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")
                                    objDataRowSoldeValeur("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")

                                    ' Name columns go only on the first row created for the
                                    ' account, whichever type it is.
                                    If bCheckSolde = False Then
                                        objDataRowSoldeValeur("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                                        objDataRowSoldeValeur("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                        bCheckSolde = True
                                    End If

                                    objDataRowSoldeValeur("TYPE_SOLDE") = "SV"
                                    ' The _IMP label column is filled on every row, unlike
                                    ' DOS_INTITULE.
                                    objDataRowSoldeValeur("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                    objDataRowSoldeValeur("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                                    objDataRowSoldeValeur("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                                    objDataRowSoldeValeur("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")

                                    ' TYPE_LIGNE encodes the balance type: 1 SV, 2 SC, 3 SVP, 4
                                    ' SCP. Totals use 6 to 9 for their equivalent rows, and
                                    ' spacers use 5.
                                    objDataRowSoldeValeur("TYPE_LIGNE") = 1
                                    ' Sort key: company name, 15 spaces, account label, a space,
                                    ' then the six-digit ID. For example, "Alpha" + 15 spaces +
                                    ' "Compte 1" + " 000004" keeps an account's rows together and
                                    ' in creation order, up to 999999 rows.
                                    objDataRowSoldeValeur("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Accounting-balance row, added when the flag in slot 10 is set;
                                ' if no SV row exists, it receives the name columns.
                                If blnPrevu = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeCompta = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeCompta("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeCompta("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                                    If bCheckSolde = False Then
                                        objDataRowSoldeCompta("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                                        objDataRowSoldeCompta("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeCompta("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                                    objDataRowSoldeCompta("TYPE_SOLDE") = "SC"
                                    objDataRowSoldeCompta("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                    objDataRowSoldeCompta("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                                    objDataRowSoldeCompta("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                                    objDataRowSoldeCompta("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")

                                    objDataRowSoldeCompta("TYPE_LIGNE") = 2
                                    objDataRowSoldeCompta("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Forecast value row; it needs both the value flag and the
                                ' forecast flag.
                                If blnNonPointe = True And blnPrevision = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeValeurprev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeValeurprev("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeValeurprev("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")
                                    If Not bCheckSolde Then
                                        objDataRowSoldeValeurprev("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                                        objDataRowSoldeValeurprev("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeValeurprev("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                                    objDataRowSoldeValeurprev("TYPE_SOLDE") = "SVP"
                                    objDataRowSoldeValeurprev("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                    objDataRowSoldeValeurprev("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                                    objDataRowSoldeValeurprev("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                                    objDataRowSoldeValeurprev("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                                    objDataRowSoldeValeurprev("TYPE_LIGNE") = 3
                                    objDataRowSoldeValeurprev("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Forecast accounting row; it needs both the accounting flag and
                                ' the forecast flag.
                                If blnPrevu = True And blnPrevision = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeComptaPrev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeComptaPrev("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeComptaPrev("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                                    If Not bCheckSolde Then
                                        objDataRowSoldeComptaPrev("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                                        objDataRowSoldeComptaPrev("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeComptaPrev("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                                    objDataRowSoldeComptaPrev("TYPE_SOLDE") = "SCP"
                                    objDataRowSoldeComptaPrev("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                                    objDataRowSoldeComptaPrev("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                                    objDataRowSoldeComptaPrev("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                                    objDataRowSoldeComptaPrev("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                                    objDataRowSoldeComptaPrev("TYPE_LIGNE") = 4
                                    objDataRowSoldeComptaPrev("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                '
                                ' Méthode correspondant à la "Présentation par groupes" qui associe grosso modo 4 lignes par groupes.
                                '
                            ElseIf lngTypeGroupeSelectionne <> -1 Then

                                ' Group presentation, reached only when the code has no
                                ' domiciliation but matches a group ID. It builds the same row
                                ' types with group values.
                                If blnNonPointe = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeValeur = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeValeur("ID_LIGNE") = lngIDLigneGrid
                                    ' SOC_CODE -1 marks a group row, since no company is attached.
                                    objDataRowSoldeValeur("SOC_CODE") = -1

                                    objDataRowSoldeValeur("DOS_CODE") = objDataRow("DOS_CODE")

                                    If bCheckSolde = False Then
                                        ' "GROUPE" goes in SOC_NOM and the group name in
                                        ' DOS_INTITULE, but only on the first row created for the
                                        ' group.
                                        objDataRowSoldeValeur("SOC_NOM") = "GROUPE"
                                        objDataRowSoldeValeur("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                        bCheckSolde = True
                                    End If

                                    objDataRowSoldeValeur("TYPE_SOLDE") = "SV"
                                    objDataRowSoldeValeur("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                    objDataRowSoldeValeur("DOS_AGENCE") = ""
                                    objDataRowSoldeValeur("RIB") = ""
                                    ' Group rows have no bank details, and their currency is fixed
                                    ' to EUR.
                                    objDataRowSoldeValeur("DEVISE") = "EUR"

                                    objDataRowSoldeValeur("TYPE_LIGNE") = 1
                                    ' Group sort keys start with "GROUPE", then the group name and
                                    ' the six-digit ID, mirroring the account keys.
                                    objDataRowSoldeValeur("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Group accounting row, under the same flag rule as the account
                                ' rows above.
                                If blnPrevu = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeCompta = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeCompta("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeCompta("SOC_CODE") = -1


                                    If bCheckSolde = False Then
                                        objDataRowSoldeCompta("SOC_NOM") = "GROUPE"
                                        objDataRowSoldeCompta("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeCompta("DOS_CODE") = objDataRow("DOS_CODE")
                                    objDataRowSoldeCompta("TYPE_SOLDE") = "SC"
                                    objDataRowSoldeCompta("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                    objDataRowSoldeCompta("DOS_AGENCE") = ""
                                    objDataRowSoldeCompta("RIB") = ""
                                    objDataRowSoldeCompta("DEVISE") = "EUR"

                                    objDataRowSoldeCompta("TYPE_LIGNE") = 2
                                    objDataRowSoldeCompta("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Group forecast value row.
                                If blnNonPointe = True And blnPrevision = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeValeurprev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeValeurprev("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeValeurprev("SOC_CODE") = -1

                                    If Not bCheckSolde Then
                                        objDataRowSoldeValeurprev("SOC_NOM") = -1
                                        objDataRowSoldeValeurprev("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeValeurprev("DOS_CODE") = objDataRow("DOS_CODE")
                                    objDataRowSoldeValeurprev("TYPE_SOLDE") = "SVP"
                                    objDataRowSoldeValeurprev("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                    objDataRowSoldeValeurprev("DOS_AGENCE") = ""
                                    objDataRowSoldeValeurprev("RIB") = ""
                                    objDataRowSoldeValeurprev("DEVISE") = "EUR"
                                    objDataRowSoldeValeurprev("TYPE_LIGNE") = 3
                                    objDataRowSoldeValeurprev("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                                ' Group forecast accounting row.
                                If blnPrevu = True And blnPrevision = True Then

                                    lngIDLigneGrid = lngIDLigneGrid + 1

                                    objDataRowSoldeComptaPrev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                                    objDataRowSoldeComptaPrev("ID_LIGNE") = lngIDLigneGrid
                                    objDataRowSoldeComptaPrev("SOC_CODE") = -1

                                    If Not bCheckSolde Then
                                        objDataRowSoldeComptaPrev("SOC_NOM") = -1
                                        objDataRowSoldeComptaPrev("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                        bCheckSolde = True
                                    End If
                                    objDataRowSoldeComptaPrev("DOS_CODE") = objDataRow("DOS_CODE")
                                    objDataRowSoldeComptaPrev("TYPE_SOLDE") = "SCP"
                                    objDataRowSoldeComptaPrev("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                                    objDataRowSoldeComptaPrev("DOS_AGENCE") = ""
                                    objDataRowSoldeComptaPrev("RIB") = ""
                                    objDataRowSoldeComptaPrev("DEVISE") = "EUR"
                                    objDataRowSoldeComptaPrev("TYPE_LIGNE") = 4
                                    objDataRowSoldeComptaPrev("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")

                                End If

                            Else

                                ' An entry that is neither a domiciliation account nor a known
                                ' group gets no rows.
                                Continue For

                            End If

                            ' Every period column receives the same latest balance, formatted with
                            ' 2 decimals here rather than the account's decimal count. _COMPL set
                            ' to 1 marks each value as carried forward.
                            For lngIndexDate = 1 To 7

                                If blnNonPointe = True Then
                                    objDataRowSoldeValeur("DATE" & lngIndexDate) = FormaterMontant(strSOLDE_VALEUR, 2)
                                    ' _IMP holds the amount as a number: the formatted text is
                                    ' turned back into a Double through TransformerMontant and
                                    ' CDbl.
                                    objDataRowSoldeValeur("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeur("DATE" & lngIndexDate), True, 2))
                                    objDataRowSoldeValeur("DATE" & lngIndexDate & "_COMPL") = 1
                                End If

                                If blnPrevu = True Then
                                    objDataRowSoldeCompta("DATE" & lngIndexDate) = FormaterMontant(strSolde_comptable, 2)
                                    objDataRowSoldeCompta("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeCompta("DATE" & lngIndexDate), True, 2))
                                    objDataRowSoldeCompta("DATE" & lngIndexDate & "_COMPL") = 1
                                End If

                                If blnNonPointe = True And blnPrevision = True Then
                                    objDataRowSoldeValeurprev("DATE" & lngIndexDate) = FormaterMontant(strSOLDE_VALEUR_PREV, 2)
                                    objDataRowSoldeValeurprev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeurprev("DATE" & lngIndexDate), True, 2))
                                    objDataRowSoldeValeurprev("DATE" & lngIndexDate & "_COMPL") = 1
                                End If

                                If blnPrevu = True And blnPrevision = True Then
                                    objDataRowSoldeComptaPrev("DATE" & lngIndexDate) = FormaterMontant(strSolde_comptable_PREV, 2)
                                    objDataRowSoldeComptaPrev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeComptaPrev("DATE" & lngIndexDate), True, 2))
                                    objDataRowSoldeComptaPrev("DATE" & lngIndexDate & "_COMPL") = 1
                                End If

                            Next

                            ' Rows are added only after all seven columns are filled. An exception
                            ' from Rows.Add is caught and ignored, so that row is dropped and the
                            ' loop carries on.
                            If blnNonPointe = True Then
                                Try
                                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeValeur)
                                Catch ex As Exception
                                End Try
                            End If
                            If blnPrevu = True Then
                                Try
                                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeCompta)
                                Catch ex As Exception
                                End Try
                            End If
                            If blnNonPointe = True And blnPrevision = True Then
                                Try
                                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeValeurprev)
                                Catch ex As Exception
                                End Try
                            End If
                            If blnPrevu = True And blnPrevision = True Then
                                Try
                                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeComptaPrev)
                                Catch ex As Exception
                                End Try
                            End If

                        End If

                    End If

                End If

            Else

                ' Detail branch: the account has dated balances in DataTableGrid, so each column
                ' is looked up on its own date, with latest or unavailable values as fallbacks.
                Dim lngIndexFindDevises As Integer
                Dim lngIndexFindReleve As Integer
                Dim lngTypeGroupeSelectionne As Integer
                Dim strSOLDE_VALEUR As String
                Dim strSOLDE_VALEUR_PREV As String
                Dim strSolde_comptable As String
                Dim strSolde_comptable_PREV As String

                ' Same three lookups as in the other branch.
                lngIndexSociete = objDataviewDatatable_TRESO.Find(objDataRow("DOS_CODE"))
                lngIndexFindDevises = objDataViewTresoGene_Date_Max.Find(objDataRow("DOS_CODE"))
                lngIndexFindReleve = objDataviewModule_Date_Max.Find(objDataRow("DOS_CODE"))

                strSOLDE_VALEUR = "Non disponible."
                strSOLDE_VALEUR_PREV = "Non disponible."
                strSolde_comptable = "Non disponible."
                strSolde_comptable_PREV = "Non disponible."

                ' Same role as bCheckSolde: only the first row built for the account gets the name
                ' columns.
                Dim blnCheckSolde As Boolean = False

                ' *************************************************************************************************
                ' Si les soldes à la date de début existent dans la table 'TRESO_GENERALE', afin d'éviter de refaire
                ' le calcul des soldes s'ils ne sont pas à la date de début.
                ' La variable "strSOLDE_VALEUR = "Non disponible." prouve plutot que les soldes à la date de début
                ' ne sont pas enregistré dans la table 'TRESO_GENERALE', cela risque de ne
                ' pas produire le calcul des données du tableau de trésorerie qui sera erroné, si la variable =
                ' "Non disponible", ça signifie qu'à la date x, le solde n'existe pas dans la table 'TRESO_GENERALE'.
                ' Car enfin il n'existe pas, sinon il serait normalement existé et l'index aurait normalement retourné une 
                ' valeur.
                ' *************************************************************************************************
                If lngIndexFindDevises <> -1 Then
                    ' Lower bound for the period lookups; it is only assigned when the account has
                    ' an earliest date.
                    dateDebutSolde = objDataViewTresoGene_Date_Max.Item(lngIndexFindDevises)("DATE_MIN")
                End If
                If lngIndexFindReleve <> -1 Then
                    ' Balances are read as "prefix::balance" strings and cut down to the part
                    ' after "::".
                    strSOLDE_VALEUR = objDataviewModule_Date_Max.Item(lngIndexFindReleve)("SOLDE_VALEUR")
                    strSOLDE_VALEUR_PREV = objDataviewModule_Date_Max.Item(lngIndexFindReleve)("SOLDE_VALEUR_PREV")
                    strSolde_comptable = objDataviewModule_Date_Max.Item(lngIndexFindReleve)("SOLDE_COMPTABLE")
                    strSolde_comptable_PREV = objDataviewModule_Date_Max.Item(lngIndexFindReleve)("SOLDE_COMPTABLE_PREV")
                    strSOLDE_VALEUR = Split(strSOLDE_VALEUR, "::")(1)
                    strSOLDE_VALEUR_PREV = Split(strSOLDE_VALEUR_PREV, "::")(1)
                    strSolde_comptable = Split(strSolde_comptable, "::")(1)
                    strSolde_comptable_PREV = Split(strSolde_comptable_PREV, "::")(1)
                    ' On SQL Server, Str printed the balances with a decimal point. It is changed
                    ' to a comma before CDbl parses them below, since CDbl uses the current
                    ' culture.
                    If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                        strSOLDE_VALEUR = strSOLDE_VALEUR.Replace(".", ",")
                        strSOLDE_VALEUR_PREV = strSOLDE_VALEUR_PREV.Replace(".", ",")
                        strSolde_comptable = strSolde_comptable.Replace(".", ",")
                        strSolde_comptable_PREV = strSolde_comptable_PREV.Replace(".", ",")
                    End If
                    ' Upper bound for the period lookups: a period key after this date takes the
                    ' latest balance.
                    dateDerniereOperation = objDataviewModule_Date_Max.Item(lngIndexFindReleve)("DATE_MAX")
                End If

                ' Group lookup repeated for this branch; -1 when group display is off or no group
                ' has the negated code as its ID.
                lngTypeGroupeSelectionne = -1
                If gblnAfficherComptePlacement = True Then

                    DataViewNomGroupe.Sort = "ID ASC"

                    lngTypeGroupeSelectionne = DataViewNomGroupe.Find(TurboDLL.General.TransformeCInt(objDataRow("DOS_CODE"), 0) * -1)

                End If

                ' Account presentation: the code has a domiciliation row. It builds the same
                ' one-to-four rows as the other branch, without the earliest-date condition.
                If lngIndexSociete <> -1 Then

                    ' Value row, created when slot 9 is set.
                    If blnNonPointe = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeValeur = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeValeur("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeValeur("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                        objDataRowSoldeValeur("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeValeur("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                            objDataRowSoldeValeur("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeValeur("TYPE_SOLDE") = "SV"
                        objDataRowSoldeValeur("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                        objDataRowSoldeValeur("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                        objDataRowSoldeValeur("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                        objDataRowSoldeValeur("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                        objDataRowSoldeValeur("TYPE_LIGNE") = 1
                        objDataRowSoldeValeur("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")


                    End If

                    ' Accounting row, created when slot 10 is set.
                    If blnPrevu = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeCompta = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeCompta("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeCompta("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeCompta("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                            objDataRowSoldeCompta("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeCompta("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                        objDataRowSoldeCompta("TYPE_SOLDE") = "SC"
                        objDataRowSoldeCompta("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                        objDataRowSoldeCompta("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                        objDataRowSoldeCompta("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                        objDataRowSoldeCompta("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                        objDataRowSoldeCompta("TYPE_LIGNE") = 2
                        objDataRowSoldeCompta("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")
                    End If

                    ' Forecast value row; it needs slots 9 and 11.
                    If blnNonPointe = True And blnPrevision = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeValeurprev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeValeurprev("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeValeurprev("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeValeurprev("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                            objDataRowSoldeValeurprev("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeValeurprev("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                        objDataRowSoldeValeurprev("TYPE_SOLDE") = "SVP"
                        objDataRowSoldeValeurprev("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                        objDataRowSoldeValeurprev("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                        objDataRowSoldeValeurprev("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                        objDataRowSoldeValeurprev("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                        objDataRowSoldeValeurprev("TYPE_LIGNE") = 3
                        objDataRowSoldeValeurprev("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                    End If

                    ' Forecast accounting row; it needs slots 10 and 11.
                    If blnPrevu = True And blnPrevision = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeComptaPrev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeComptaPrev("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeComptaPrev("SOC_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeComptaPrev("SOC_NOM") = objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM")
                            objDataRowSoldeComptaPrev("DOS_INTITULE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeComptaPrev("DOS_CODE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_CODE")
                        objDataRowSoldeComptaPrev("TYPE_SOLDE") = "SCP"
                        objDataRowSoldeComptaPrev("DOS_INTITULE_IMP") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE")
                        objDataRowSoldeComptaPrev("DOS_AGENCE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_AGENCE")
                        objDataRowSoldeComptaPrev("RIB") = objDataviewDatatable_TRESO(lngIndexSociete)("RIB")
                        objDataRowSoldeComptaPrev("DEVISE") = objDataviewDatatable_TRESO(lngIndexSociete)("DOS_DEVISE")
                        objDataRowSoldeComptaPrev("TYPE_LIGNE") = 4
                        objDataRowSoldeComptaPrev("COLONNE_TRIE") = DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("SOC_NOM"), String) & Space(15) & DirectCast(objDataviewDatatable_TRESO(lngIndexSociete)("DOS_INTITULE"), String) & " " & Format(lngIDLigneGrid, "000000")

                    End If

                ElseIf lngTypeGroupeSelectionne <> -1 Then

                    ' Group presentation for this branch. It has the same fixed values: SOC_CODE
                    ' -1, no bank details and EUR.
                    If blnNonPointe = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeValeur = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeValeur("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeValeur("SOC_CODE") = -1

                        objDataRowSoldeValeur("DOS_CODE") = objDataRow("DOS_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeValeur("SOC_NOM") = "GROUPE"
                            objDataRowSoldeValeur("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeValeur("TYPE_SOLDE") = "SV"
                        objDataRowSoldeValeur("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                        objDataRowSoldeValeur("DOS_AGENCE") = ""
                        objDataRowSoldeValeur("RIB") = ""
                        objDataRowSoldeValeur("DEVISE") = "EUR"
                        objDataRowSoldeValeur("TYPE_LIGNE") = 1
                        objDataRowSoldeValeur("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")
                    End If

                    ' Group accounting row.
                    If blnPrevu = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeCompta = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeCompta("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeCompta("SOC_CODE") = -1

                        objDataRowSoldeCompta("DOS_CODE") = objDataRow("DOS_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeCompta("SOC_NOM") = "GROUPE"
                            objDataRowSoldeCompta("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                            blnCheckSolde = True
                        End If
                        objDataRowSoldeCompta("TYPE_SOLDE") = "SC"
                        objDataRowSoldeCompta("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                        objDataRowSoldeCompta("DOS_AGENCE") = ""
                        objDataRowSoldeCompta("RIB") = ""
                        objDataRowSoldeCompta("DEVISE") = "EUR"
                        objDataRowSoldeCompta("TYPE_LIGNE") = 2
                        objDataRowSoldeCompta("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")
                    End If

                    ' Group forecast value row.
                    If blnNonPointe = True And blnPrevision = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeValeurprev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeValeurprev("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeValeurprev("SOC_CODE") = -1

                        objDataRowSoldeValeurprev("DOS_CODE") = objDataRow("DOS_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeValeurprev("SOC_NOM") = -1
                            objDataRowSoldeValeurprev("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeValeurprev("TYPE_SOLDE") = "SVP"
                        objDataRowSoldeValeurprev("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                        objDataRowSoldeValeurprev("DOS_AGENCE") = ""
                        objDataRowSoldeValeurprev("RIB") = ""
                        objDataRowSoldeValeurprev("DEVISE") = "EUR"
                        objDataRowSoldeValeurprev("TYPE_LIGNE") = 3
                        objDataRowSoldeValeurprev("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")
                    End If

                    ' Group forecast accounting row.
                    If blnPrevu = True And blnPrevision = True Then

                        lngIDLigneGrid = lngIDLigneGrid + 1

                        objDataRowSoldeComptaPrev = TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.NewRow()
                        objDataRowSoldeComptaPrev("ID_LIGNE") = lngIDLigneGrid
                        objDataRowSoldeComptaPrev("SOC_CODE") = -1

                        objDataRowSoldeComptaPrev("DOS_CODE") = objDataRow("DOS_CODE")

                        If Not blnCheckSolde Then
                            objDataRowSoldeComptaPrev("SOC_NOM") = -1
                            objDataRowSoldeComptaPrev("DOS_INTITULE") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                            blnCheckSolde = True
                        End If

                        objDataRowSoldeComptaPrev("TYPE_SOLDE") = "SCP"
                        objDataRowSoldeComptaPrev("DOS_INTITULE_IMP") = DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME")
                        objDataRowSoldeComptaPrev("DOS_AGENCE") = ""
                        objDataRowSoldeComptaPrev("RIB") = ""
                        objDataRowSoldeComptaPrev("DEVISE") = "EUR"
                        objDataRowSoldeComptaPrev("TYPE_LIGNE") = 4
                        objDataRowSoldeComptaPrev("COLONNE_TRIE") = "GROUPE" & Space(15) & DirectCast(DataViewNomGroupe.Item(lngTypeGroupeSelectionne)("GROUP_NAME"), String) & " " & Format(lngIDLigneGrid, "000000")
                    End If

                Else

                    ' A code that is neither a domiciliation nor a known group gets no rows and no
                    ' period lookups.
                    Continue For

                End If

                ' The two-column sort matches the two-element key array passed to Find below: the
                ' date first, then the account code.
                oDataviewDataTableGrid.Sort = "DATE_COMPTABLE, DOS_CODE"

                ' *************************************************************************************************
                ' Boucler sur l'ensemble des valeurs de la période sélectionnée par les dates de début et de fin
                ' pour la fabrication du tableau de données.
                ' *************************************************************************************************
                For lngIndexDate = 1 To 7

                    ' -1 also remains when the period unit text matches no Case, so that column
                    ' then goes through the not-found handling.
                    Dim lngIndexFindDate As Integer = -1

                    ' Two elements (upper bound 1): the period date and the account code.
                    Dim objKeys(1) As Object

                    ' The period unit arrives as display text in French, English or German, so
                    ' each Case lists all three spellings.
                    Select Case DirectCast(tabObjetRecherche(6), String)
                        Case "Jour", "Day", "Tag"
                            ' Day unit: column n looks up the start date plus n days, with the
                            ' time part dropped. For example, column 3 uses start + 3 days.
                            objKeys(0) = New Date(dateDebut.AddDays(lngIndexDate).Year, dateDebut.AddDays(lngIndexDate).Month, dateDebut.AddDays(lngIndexDate).Day)
                            objKeys(1) = objDataRow("DOS_CODE")
                            lngIndexFindDate = oDataviewDataTableGrid.Find(objKeys)
                        Case "Semaine", "Week", "Woche" ' Sélectionne la date du jour, le jour x, semaine x ou la date du lundi de la semaine x
                            ' Week unit: column n looks up start + (n-1)*7 + 1 days. For example,
                            ' column 3 uses start + 15 days.
                            objKeys(0) = New Date(dateDebut.AddDays(((lngIndexDate - 1) * 7) + 1).Year, dateDebut.AddDays(((lngIndexDate - 1) * 7) + 1).Month, dateDebut.AddDays(((lngIndexDate - 1) * 7) + 1).Day)
                            objKeys(1) = objDataRow("DOS_CODE")
                            lngIndexFindDate = oDataviewDataTableGrid.Find(objKeys)
                        Case "2 semaines", "2 Weeks", "2 Wochen"
                            ' Two-week unit: column n looks up start + (n-1)*14 + 1 days. For
                            ' example, column 2 uses start + 15 days.
                            objKeys(0) = New Date(dateDebut.AddDays(((lngIndexDate - 1) * 14) + 1).Year, dateDebut.AddDays(((lngIndexDate - 1) * 14) + 1).Month, dateDebut.AddDays(((lngIndexDate - 1) * 14) + 1).Day)
                            objKeys(1) = objDataRow("DOS_CODE")
                            lngIndexFindDate = oDataviewDataTableGrid.Find(objKeys)
                        Case "Mois", "Month", "Monat"
                            ' Month unit: column n looks up the start moved by n-1 months, plus
                            ' one day. For example, column 2 is one month and one day after the
                            ' start.
                            objKeys(0) = New Date(dateDebut.AddMonths(lngIndexDate - 1).AddDays(1).Year, dateDebut.AddMonths(lngIndexDate - 1).AddDays(1).Month, dateDebut.AddMonths(lngIndexDate - 1).AddDays(1).Day)
                            objKeys(1) = objDataRow("DOS_CODE")
                            lngIndexFindDate = oDataviewDataTableGrid.Find(objKeys)
                        Case "Trimestre", "Quarter", "Vierteljahr"
                            ' Quarter unit: column n looks up the start moved by 3*(n-1) months,
                            ' plus one day. For example, column 3 is six months and one day after
                            ' the start.
                            objKeys(0) = New Date(dateDebut.AddMonths((lngIndexDate - 1) * 3).AddDays(1).Year, dateDebut.AddMonths((lngIndexDate - 1) * 3).AddDays(1).Month, dateDebut.AddMonths((lngIndexDate - 1) * 3).AddDays(1).Day)
                            objKeys(1) = objDataRow("DOS_CODE")
                            lngIndexFindDate = oDataviewDataTableGrid.Find(objKeys)
                    End Select

                    ' Value row: an exact date match shows that day's SOLDE_VALEUR; otherwise a
                    ' fallback is chosen from the account's date bounds.
                    If blnNonPointe = True Then

                        ' No balance on the key date. A key after the latest date carries the
                        ' latest balance forward. A key before the earliest date shows "Non
                        ' disponible.". A key between the bounds leaves the column empty. Example
                        ' with earliest day 5 and latest day 20: day 25 carries, day 2 shows
                        ' unavailable, and day 12 stays empty.
                        If lngIndexFindDate = -1 Then

                            ' *************************************************************************
' Si la date comptable de la ligne de la requète SQL' qui récupère la date la 
' plus récente d'un solde par dossier source des données d'un compte, msi inférieure à celle de l'index
' "lngIndexDate", alors afficher ce dernier solde comptable à la date max
' *************************************************************************
                            If DateDiff(DateInterval.Day, dateDerniereOperation, CDate(objKeys(0))) > 0 Then

                                ' The carried value uses the account's decimal count for display,
                                ' while _IMP is always derived with 2. _COMPL = 1 flags it as not
                                ' taken from a dated row.
                                objDataRowSoldeValeur("DATE" & lngIndexDate) = FormaterMontant(CDbl(strSOLDE_VALEUR), lngNbDecimale)
                                objDataRowSoldeValeur("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeur("DATE" & lngIndexDate), True, 2))
                                objDataRowSoldeValeur("DATE" & lngIndexDate & "_COMPL") = 1
                            ElseIf DateDiff(DateInterval.Day, dateDebutSolde, CDate(objKeys(0))) < 0 Then
                                ' Text placed in an amount column; _IMP and _COMPL are left unset
                                ' for it.
                                objDataRowSoldeValeur("DATE" & lngIndexDate) = "Non disponible."
                            End If

                        Else
                            ' *************************************************************************
                            ' Si la date comptable de la ligne de la requète SQL' est égale à celle de l'index
                            ' "lngIndexDate", alors afficher le solde comptable à la date plus récente
                            ' *************************************************************************
                            objDataRowSoldeValeur("DATE" & lngIndexDate) = FormaterMontant(CDbl(oDataviewDataTableGrid(lngIndexFindDate)("SOLDE_VALEUR")), lngNbDecimale)
                            ' A value found on its exact date does not set _COMPL, which separates
                            ' it from carried-forward values.
                            objDataRowSoldeValeur("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeur("DATE" & lngIndexDate), True, 2))

                        End If

                    End If

                    ' Accounting row, with the same three-way choice using SOLDE_COMPTABLE and the
                    ' latest accounting balance.
                    If blnPrevu = True Then

                        If lngIndexFindDate = -1 Then

                            ' *************************************************************************
' Si la date comptable de la ligne de la requète SQL' qui récupère la date la 
' plus récente d'un solde par dossier source des données d'un compte, msi inférieure à celle de l'index
' "lngIndexDate", alors afficher ce dernier solde comptable à la date max
' *************************************************************************
                            If DateDiff(DateInterval.Day, dateDerniereOperation, CDate(objKeys(0))) > 0 Then

                                ' Carried latest accounting balance, marked with _COMPL = 1.
                                objDataRowSoldeCompta("DATE" & lngIndexDate) = FormaterMontant(CDbl(strSolde_comptable), lngNbDecimale)
                                objDataRowSoldeCompta("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeCompta("DATE" & lngIndexDate), True, 2))
                                objDataRowSoldeCompta("DATE" & lngIndexDate & "_COMPL") = 1
                            ElseIf DateDiff(DateInterval.Day, dateDebutSolde, CDate(objKeys(0))) < 0 Then
                                objDataRowSoldeCompta("DATE" & lngIndexDate) = "Non disponible."
                            End If

                        Else
                            ' *************************************************************************
                            ' Si la date comptable de la ligne de la requète SQL' est égale à celle de l'index
                            ' "lngIndexDate", alors afficher le solde comptable à la date plus récente
                            ' *************************************************************************
                            objDataRowSoldeCompta("DATE" & lngIndexDate) = FormaterMontant(CDbl(oDataviewDataTableGrid(lngIndexFindDate)("SOLDE_COMPTABLE")), lngNbDecimale)
                            ' Exact-date accounting balance, without _COMPL.
                            objDataRowSoldeCompta("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeCompta("DATE" & lngIndexDate), True, 2))

                        End If

                    End If

                    ' Forecast value row, with the same choice using SOLDE_VALEUR_PREV.
                    If blnNonPointe = True And blnPrevision = True Then

                        If lngIndexFindDate = -1 Then

                            ' *************************************************************************
' Si la date comptable de la ligne de la requète SQL' qui récupère la date la 
' plus récente d'un solde par dossier source des données d'un compte, msi inférieure à celle de l'index
' "lngIndexDate", alors afficher ce dernier solde comptable à la date max
' *************************************************************************
                            If DateDiff(DateInterval.Day, dateDerniereOperation, CDate(objKeys(0))) > 0 Then

                                ' Carried latest forecast value balance.
                                objDataRowSoldeValeurprev("DATE" & lngIndexDate) = FormaterMontant(CDbl(strSOLDE_VALEUR_PREV), lngNbDecimale)
                                objDataRowSoldeValeurprev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeurprev("DATE" & lngIndexDate), True, 2))
                                objDataRowSoldeValeurprev("DATE" & lngIndexDate & "_COMPL") = 1
                            ElseIf DateDiff(DateInterval.Day, dateDebutSolde, CDate(objKeys(0))) < 0 Then
                                objDataRowSoldeValeurprev("DATE" & lngIndexDate) = "Non disponible."
                            End If

                        Else
                            ' *************************************************************************
                            ' Si la date comptable de la ligne de la requète SQL' est égale à celle de l'index
                            ' "lngIndexDate", alors afficher le solde comptable à la date plus récente
                            ' *************************************************************************
                            objDataRowSoldeValeurprev("DATE" & lngIndexDate) = FormaterMontant(CDbl(oDataviewDataTableGrid(lngIndexFindDate)("SOLDE_VALEUR_PREV")), lngNbDecimale)
                            objDataRowSoldeValeurprev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeValeurprev("DATE" & lngIndexDate), True, 2))

                        End If
                    End If

                    ' Forecast accounting row, with the same choice using SOLDE_COMPTABLE_PREV.
                    If blnPrevu = True And blnPrevision = True Then

                        If lngIndexFindDate = -1 Then

                            ' *************************************************************************
' Si la date comptable de la ligne de la requète SQL' qui récupère la date la 
' plus récente d'un solde par dossier source des données d'un compte, msi inférieure à celle de l'index
' "lngIndexDate", alors afficher ce dernier solde comptable à la date max
' *************************************************************************
                            If DateDiff(DateInterval.Day, dateDerniereOperation, CDate(objKeys(0))) > 0 Then

                                ' Carried latest forecast accounting balance.
                                objDataRowSoldeComptaPrev("DATE" & lngIndexDate) = FormaterMontant(CDbl(strSolde_comptable_PREV), lngNbDecimale)
                                objDataRowSoldeComptaPrev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeComptaPrev("DATE" & lngIndexDate), True, 2))
                                objDataRowSoldeComptaPrev("DATE" & lngIndexDate & "_COMPL") = 1
                            ElseIf DateDiff(DateInterval.Day, dateDebutSolde, CDate(objKeys(0))) < 0 Then
                                objDataRowSoldeComptaPrev("DATE" & lngIndexDate) = "Non disponible."
                            End If

                        Else
                            ' *************************************************************************
                            ' Si la date comptable de la ligne de la requète SQL' est égale à celle de l'index
                            ' "lngIndexDate", alors afficher le solde comptable à la date plus récente
                            ' *************************************************************************
                            objDataRowSoldeComptaPrev("DATE" & lngIndexDate) = FormaterMontant(CDbl(oDataviewDataTableGrid(lngIndexFindDate)("SOLDE_COMPTABLE_PREV")), lngNbDecimale)
                            objDataRowSoldeComptaPrev("DATE" & lngIndexDate & "_IMP") = CDbl(TransformerMontant(objDataRowSoldeComptaPrev("DATE" & lngIndexDate), True, 2))

                        End If

                    End If

                Next

                ' Rows are added once all seven columns are set. Unlike the other branch, a
                ' failure here is not caught and ends the method.
                If blnNonPointe = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeValeur)
                End If
                If blnPrevu = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeCompta)
                End If
                If blnNonPointe = True And blnPrevision = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeValeurprev)
                End If
                If blnPrevu = True And blnPrevision = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objDataRowSoldeComptaPrev)
                End If

            End If

        Next

        ' Totals are only built when at least one account balance was loaded and at least one base
        ' row type (value or accounting) is on.
        If oDatatableTresoGene_Date_Max.Rows.Count <> 0 And (blnNonPointe = True Or blnPrevu = True) Then
            ' Slot 12 is the consolidation switch, which is checked again at the end to run
            ' DatagridConsolidationDesSoldes.
            If DirectCast(tabObjetRecherche(12), Boolean) = True Then

                Dim objEspace4 As DataRow = Nothing
                Dim objEspace2 As DataRow = Nothing
                Dim objEspace3 As DataRow = Nothing
                Dim objTotDebitConsolidation As DataRow = Nothing
                Dim objTotValeurPrevConsolidation As DataRow = Nothing
                Dim objTotCreditConsolidation As DataRow = Nothing
                Dim objTotComptaPrevConsolidation As DataRow = Nothing
                Dim objTotDebitConsolidationPrev As DataRow = Nothing
                Dim objTotValeurPrevConsolidationEquiv As DataRow = Nothing
                Dim objTotCreditConsolidationPrev As DataRow = Nothing
                Dim objTotComptaPrevConsolidationEquiv As DataRow = Nothing
                Dim objConsolidation As DataRow = Nothing

                ' Each totals row gets a type, TYPE_LIGNE, an ID and a currency but no amounts;
                ' the DATE columns stay empty when it is added.
                If blnNonPointe = True Then
                    lngIDLigneGrid = lngIDLigneGrid + 1
                    objTotDebitConsolidation = DataViewGrid.Table.NewRow
                    objTotDebitConsolidation("TYPE_SOLDE") = "SV"
                    objTotDebitConsolidation("TYPE_LIGNE") = 1
                    objTotDebitConsolidation("ID_LIGNE") = lngIDLigneGrid
                    ' The currency label is copied from the search, with "Multi Devise" shown as
                    ' "EUR*". For example, "USD" stays "USD".
                    objTotDebitConsolidation("DEVISE") = Replace(tabObjetRecherche(5), "Multi Devise", "EUR*")
                    ' "ZZZ" plus the ID is meant to place the totals after the named account and
                    ' group rows when sorted on COLONNE_TRIE.
                    objTotDebitConsolidation("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    ' With the equivalent option, each totals row is followed by a second row with
                    ' TYPE_LIGNE 6 to 9 (paired with 1 to 4) and currency "FR".
                    If gblnAfficherEquivalent = True Then
                        lngIDLigneGrid = lngIDLigneGrid + 1
                        objTotDebitConsolidationPrev = DataViewGrid.Table.NewRow
                        objTotDebitConsolidationPrev("TYPE_SOLDE") = "SV"
                        objTotDebitConsolidationPrev("TYPE_LIGNE") = 6
                        objTotDebitConsolidationPrev("ID_LIGNE") = lngIDLigneGrid
                        objTotDebitConsolidationPrev("DEVISE") = "FR"
                        objTotDebitConsolidationPrev("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    End If
                End If
                ' Accounting totals row, with its optional equivalent row using TYPE_LIGNE 7.
                If blnPrevu = True Then
                    lngIDLigneGrid = lngIDLigneGrid + 1
                    objTotCreditConsolidation = DataViewGrid.Table.NewRow
                    objTotCreditConsolidation("TYPE_SOLDE") = "SC"
                    objTotCreditConsolidation("TYPE_LIGNE") = 2
                    objTotCreditConsolidation("ID_LIGNE") = lngIDLigneGrid
                    objTotCreditConsolidation("DEVISE") = Replace(tabObjetRecherche(5), "Multi Devise", "EUR*")
                    objTotCreditConsolidation("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    If gblnAfficherEquivalent = True Then
                        lngIDLigneGrid = lngIDLigneGrid + 1
                        objTotCreditConsolidationPrev = DataViewGrid.Table.NewRow
                        objTotCreditConsolidationPrev("TYPE_SOLDE") = "SC"
                        objTotCreditConsolidationPrev("TYPE_LIGNE") = 7
                        objTotCreditConsolidationPrev("ID_LIGNE") = lngIDLigneGrid
                        objTotCreditConsolidationPrev("DEVISE") = "FR"
                        objTotCreditConsolidationPrev("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    End If
                End If
                ' Forecast value totals row, with its optional equivalent using TYPE_LIGNE 8.
                If blnNonPointe = True And blnPrevision = True Then
                    lngIDLigneGrid = lngIDLigneGrid + 1
                    objTotValeurPrevConsolidation = DataViewGrid.Table.NewRow
                    objTotValeurPrevConsolidation("TYPE_SOLDE") = "SVP"
                    objTotValeurPrevConsolidation("TYPE_LIGNE") = 3
                    objTotValeurPrevConsolidation("ID_LIGNE") = lngIDLigneGrid
                    objTotValeurPrevConsolidation("DEVISE") = Replace(tabObjetRecherche(5), "Multi Devise", "EUR*")
                    objTotValeurPrevConsolidation("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    If gblnAfficherEquivalent = True Then
                        lngIDLigneGrid = lngIDLigneGrid + 1
                        objTotValeurPrevConsolidationEquiv = DataViewGrid.Table.NewRow
                        objTotValeurPrevConsolidationEquiv("TYPE_SOLDE") = "SVP"
                        objTotValeurPrevConsolidationEquiv("TYPE_LIGNE") = 8
                        objTotValeurPrevConsolidationEquiv("ID_LIGNE") = lngIDLigneGrid
                        objTotValeurPrevConsolidationEquiv("DEVISE") = "FR"
                        objTotValeurPrevConsolidationEquiv("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    End If
                End If
                ' Forecast accounting totals row, with its optional equivalent using TYPE_LIGNE 9.
                If blnPrevu = True And blnPrevision = True Then
                    lngIDLigneGrid = lngIDLigneGrid + 1
                    objTotComptaPrevConsolidation = DataViewGrid.Table.NewRow
                    objTotComptaPrevConsolidation("TYPE_SOLDE") = "SCP"
                    objTotComptaPrevConsolidation("TYPE_LIGNE") = 4
                    objTotComptaPrevConsolidation("ID_LIGNE") = lngIDLigneGrid
                    objTotComptaPrevConsolidation("DEVISE") = Replace(tabObjetRecherche(5), "Multi Devise", "EUR*")
                    objTotComptaPrevConsolidation("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    If gblnAfficherEquivalent = True Then
                        lngIDLigneGrid = lngIDLigneGrid + 1
                        objTotComptaPrevConsolidationEquiv = DataViewGrid.Table.NewRow
                        objTotComptaPrevConsolidationEquiv("TYPE_SOLDE") = "SCP"
                        objTotComptaPrevConsolidationEquiv("TYPE_LIGNE") = 9
                        objTotComptaPrevConsolidationEquiv("ID_LIGNE") = lngIDLigneGrid
                        objTotComptaPrevConsolidationEquiv("DEVISE") = "FR"
                        objTotComptaPrevConsolidationEquiv("COLONNE_TRIE") = "ZZZ" & Format(lngIDLigneGrid, "000000")
                    End If
                End If

                ' Three TYPE_LIGNE 5 rows: a blank spacer, a "Consolidation :" label and another
                ' blank spacer, placed before the totals.
                lngIDLigneGrid = lngIDLigneGrid + 1
                objEspace4 = DataViewGrid.Table.NewRow
                objEspace4("ID_LIGNE") = lngIDLigneGrid
                objEspace4("TYPE_LIGNE") = 5
                ' "ZZ" followed by digits sorts ahead of "ZZZ" because a digit sorts before a
                ' letter, so the spacers come before the totals even though their IDs are higher.
                objEspace4("COLONNE_TRIE") = "ZZ" & Format(lngIDLigneGrid, "000000")

                lngIDLigneGrid = lngIDLigneGrid + 1
                objEspace3 = DataViewGrid.Table.NewRow
                objEspace3("ID_LIGNE") = lngIDLigneGrid
                objEspace3("SOC_NOM") = "Consolidation :"
                objEspace3("TYPE_LIGNE") = 5
                objEspace3("COLONNE_TRIE") = "ZZ" & Format(lngIDLigneGrid, "000000")

                lngIDLigneGrid = lngIDLigneGrid + 1
                objEspace2 = DataViewGrid.Table.NewRow
                objEspace2("ID_LIGNE") = lngIDLigneGrid
                objEspace2("TYPE_LIGNE") = 5
                objEspace2("COLONNE_TRIE") = "ZZ" & Format(lngIDLigneGrid, "000000")

                ' Spacers go in first, then the totals in the same order the flags were tested, so
                ' creation order and sort order agree.
                DataViewGrid.Table.Rows.Add(objEspace4)
                DataViewGrid.Table.Rows.Add(objEspace3)
                DataViewGrid.Table.Rows.Add(objEspace2)
                If blnNonPointe = True Then
                    ' Each totals row is added only under the flag that created it, so no empty
                    ' variable is ever added.
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotDebitConsolidation)
                    If gblnAfficherEquivalent = True Then
                        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotDebitConsolidationPrev)
                    End If
                End If
                If blnPrevu = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotCreditConsolidation)
                    If gblnAfficherEquivalent = True Then
                        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotCreditConsolidationPrev)
                    End If
                End If
                If blnNonPointe = True And blnPrevision = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotValeurPrevConsolidation)
                    If gblnAfficherEquivalent = True Then
                        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotValeurPrevConsolidationEquiv)
                    End If
                End If
                If blnPrevu = True And blnPrevision = True Then
                    TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotComptaPrevConsolidation)
                    If gblnAfficherEquivalent = True Then
                        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Add(objTotComptaPrevConsolidationEquiv)
                    End If
                End If

            End If

        End If

' *************************************************************************************************
' Cette partie du code a pour rôle d'afficher le mois pour chaque colonne concernant les données 
' affichées. En effet, par exemple, le solde à la date x affichera le nom du mois suivant quelle date 
' elle affiche.
' Chaque date pour chaque colonne est au 1 du mois. C'est une total convention que tous les 
' mouvements à la date x seront enregistés au 1 du mois. Cela facilitra bien, afficher plus tard, des 
' colonnes de mouvements par mois, et cela facilite de manière globale la gestion, c'est un total 
' convention.
' *************************************************************************************************
        For lngIndexDate = 0 To 6

            ' Stays empty when the period unit matches no Case, which gives that column a blank
            ' caption.
            strENTETE_COLONNE = ""

            ' Same unit spellings as the lookup above; captions use abbreviated day name, day,
            ' month and year.
            Select Case DirectCast(tabObjetRecherche(6), String)

                Case "Jour", "Day", "Tag"

                    ' The caption of DATE(n) shows the start of period n, which is one day before
                    ' the key the fill loop looks up for that column. For days, DATE1 shows the
                    ' start date and its value comes from start + 1.
                    strENTETE_COLONNE = Format(dateDebut.AddDays(lngIndexDate), "ddd dd/MM/yyyy")

                Case "Semaine", "Week", "Woche"

                    ' Week captions step by 7 days from the start date.
                    strENTETE_COLONNE = Format(dateDebut.AddDays(lngIndexDate * 7), "ddd dd/MM/yyyy")

                Case "2 semaines", "2 Weeks", "2 Wochen"

                    ' Two-week captions step by 14 days.
                    strENTETE_COLONNE = Format(dateDebut.AddDays(lngIndexDate * 14), "ddd dd/MM/yyyy")

                Case "Mois", "Month", "Monat"

                    ' Month captions step by whole months from the start date.
                    strENTETE_COLONNE = Format(dateDebut.AddMonths(lngIndexDate), "ddd dd/MM/yyyy")

                Case "Trimestre", "Quarter", "Vierteljahr"

                    ' Quarter captions step by three months.
                    strENTETE_COLONNE = Format(dateDebut.AddMonths(lngIndexDate * 3), "ddd dd/MM/yyyy")

            End Select

            ' The grid view must have columns named DATE1 to DATE7; index 0 to 6 maps to DATE1 to
            ' DATE7.
            gvFrame2ReleveTableauTreso.Columns("DATE" & (lngIndexDate + 1)).Caption = strENTETE_COLONNE

        Next

        ' Closes the BeginLoadData opened before the loop, which restores notifications and
        ' constraint checks in one pass.
        TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.EndLoadData()

        blnGrilleEnCoursDeChargement = False

        ' An empty result happens when no account passed the filters, or when every account failed
        ' the date or presentation checks.
        If TryCast(gcFrame2ReleveTableauTreso.DataSource, DataView).Table.Rows.Count = 0 Then

            ' Shows the "no element" panel over the grid.
            Call DataGridAfficherPanelAucunElements(True, gcFrame2ReleveTableauTreso, "Aucun élément sélectionné.", True)

            ' *************************************************************************************************
            ' Anomalie #1855780.
            ' Initialiser la variable globale gintIdElementSelectionne à -1 dans le cas où il n'y 
            ' a pas d'éléments dans la grille.
            ' Ceci est conditionnée par la requête du #1855780 à travers laquelle lorsqu'on rafraichie la 
            ' grille (via le click sur le bouton de la tooxbar), afin de refaire tourner la requête de 
            ' récupération des informations, s'il n'y a pas d'informations à refaire tourner avec les mêmes 
            ' filtres et critères indiqués par l'utilisateur, alors on doit remettre la gintIdElementSelectionne 
            ' à zéro afin que rien ne soit retourné dans cette variable, en fonction duquele FormPrincipale, 
            ' (ou la FormFilleWord...) peut déterminer l'affichage ou de masquage du panel des fiches. Si 
            ' l'ID n'est pas retourné dans la variable, alors le panel d'affichage de fiches se verra se masquer.
            ' *************************************************************************************************
            gintIdElementSelectionne = -1

            ' The message goes through Traduire and is shown in red in the status bar.
            Call StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            ' Leaving here skips selection and consolidation, so neither runs on an empty grid.
            Exit Sub

        End If

        ' Hides the "no element" panel now that rows exist.
        Call DataGridAfficherPanelAucunElements(False, gcFrame2ReleveTableauTreso, "Aucun élément sélectionné.", True)

        ' The consolidation switch from slot 12 decides the form layout and the row selection.
        If DirectCast(tabObjetRecherche(12), Boolean) = True Then

            ' Layout call with both arguments True in consolidation mode; it runs before the rows
            ' are reselected.
            Call MiseEnFormeFormPrincipale(True, True)

            ' When no list of selected accounts exists, nothing is reselected and consolidation
            ' runs on the current selection.
            If intListeCompteSelectionne IsNot Nothing Then

                ' Called with False before the loops below select rows by account code.
                Call DataGridToutSelectionner(False)

                ' lngIndexDate here walks the selected account codes, not periods.
                For lngIndexDate = 0 To intListeCompteSelectionne.Length - 1

                    ' Walks row positions up to the table's row count. Each position goes through
                    ' GetRowHandle, so it follows the grid view's order. Cost grows with selected
                    ' codes times rows.
                    For lngIndexLigne As Integer = 0 To DataViewGrid.Table.Rows.Count - 1

                        ' Spacer and totals rows have no numeric DOS_CODE and are passed over.
                        If IsNumeric(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(lngIndexLigne), "DOS_CODE")) Then

                            ' Every row of a selected account is matched, so all of its balance
                            ' types get selected.
                            If intListeCompteSelectionne(lngIndexDate) = CInt(gvFrame2ReleveTableauTreso.GetRowCellValue(gvFrame2ReleveTableauTreso.GetRowHandle(lngIndexLigne), "DOS_CODE")) Then

                                ' Selection is cumulative; several rows can end up selected.
                                gvFrame2ReleveTableauTreso.SelectRow(gvFrame2ReleveTableauTreso.GetRowHandle(lngIndexLigne))

                            End If

                        End If

                    Next

                Next

            End If

            ' Runs last, after the totals rows exist and the wanted accounts are selected.
            Call DatagridConsolidationDesSoldes()

        Else

            ' Layout call without consolidation.
            Call MiseEnFormeFormPrincipale(True, False)

            ' Ensures at least one row is selected, using the focused row when none is.
            If gvFrame2ReleveTableauTreso.SelectedRowsCount = 0 Then

                gvFrame2ReleveTableauTreso.SelectRow(gvFrame2ReleveTableauTreso.FocusedRowHandle)

            End If

        End If

' *************************************************************************************************
' Vider la ligne écrite sur le statusbar dans le cas où plusieurs requêtes ont été effectuées afin 
' de remplir le datatable
' *************************************************************************************************
        Dim strTexte = ""
        ' An empty string in black replaces any message left on the status bar by the queries run
        ' during the fill.
        Call StatusBarChangerTexte(strTexte, Brushes.Black, Nothing, False, False)

    End Sub

End Module
