' Rebuilds the daily balance rows (TRESO_GENERALE) of the accounts flagged for regeneration.
' GenerationDesSoldes reads the flagged accounts, deletes all their existing rows in one
' statement, and reads each account's earliest statement start. It then hands each distinct
' account to GenererSoldesCompte, which folds the entries dated before that start into the opening
' balances, walks day by day adding TotauxParJour's daily totals, and writes every row in one
' transaction. The delete runs before any generation, so an account whose generation returns False
' is left without rows and stays flagged for the next run.
Partial Public Module Releve

    ''' <summary>
    ''' Generates the daily balances (TRESO_GENERALE) of the accounts waiting for it
    ''' (DOS_GEN_SOLDE = -1, with the statements service TRVW), as the suite's own generation does:
    ''' from the initial balance of the account, for each day from the start of its first statement
    ''' to the day after its last statement or entry, the book and value balances, actual and
    ''' with the forecast entries, before that day's entries. An account whose first statement
    ''' doesn't open on its initial balance gets no rows. Each account done is unmarked; one that
    ''' can't be written stays marked for the next run.
    ''' </summary>
    Public Sub GenerationDesSoldes()
        Dim bddReleve As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Dim bddSociete As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSociete.BDD
        ' Picks the SQL syntax for every query that follows: CASE, != 1 and a quoted 'yyyyMMdd'
        ' literal on SQL Server; otherwise IIF, <> -1 and FormaterDate, because the two bases
        ' store true differently.
        Dim blnSQL As Boolean = SQLHelper.IsBaseSQL(bddReleve)
        Dim requete As String

        requete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_INTITULE, " &
                  "DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_SOLDE_INI, DOS_SOLDE_DEVISE_INI, " &
                  "DOS_NBDECIMALE, DOS_NUM_PREM_RLV " &
                  "FROM DOMICILIATION_SOCIETE INNER JOIN NO_EMETTEUR " &
                  "ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                  "WHERE NO_EMETTEUR.APPL_CODE = 'TRVW' AND DOS_GEN_SOLDE=-1"
        ' The join on NO_EMETTEUR can return one account several times, which is why both loops
        ' below skip codes already seen.
        Dim dsReleve As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, bddSociete, True)
        ' Nothing means the read failed. An empty result goes on to the Count = 0 return instead.
        If dsReleve Is Nothing Then
            AddEntreeRapport("Génération des soldes impossible : lecture des comptes", , True, True)
            Return
        End If

        Dim listeIdCompte As New List(Of Object)
        For Each dr As DataRow In dsReleve.Rows
            If Not listeIdCompte.Contains(dr("DOS_CODE")) Then listeIdCompte.Add(dr("DOS_CODE"))
        Next
        If listeIdCompte.Count = 0 Then Return
        ' One DELETE covers all the flagged accounts, with their codes listed in the IN clause.
        BaseDeDonnees.ExecuterRequeteManyIndices("DELETE FROM TRESO_GENERALE WHERE DOS_CODE IN ({0});", listeIdCompte, bddReleve, False)

        ' Earliest statement start for every account, counting only the three statement types. The
        ' view is sorted on DOS_CODE so that GenererSoldesCompte can look up an account with
        ' FindRows.
        requete = String.Format("SELECT Min(REL_DATE_DEBUT) AS DATE_MIN, DOS_CODE FROM RELEVE WHERE REL_TYPE_RELEVE={0} OR REL_TYPE_RELEVE={1} OR REL_TYPE_RELEVE={2} GROUP BY DOS_CODE;", CInt(RelType.EN_COURS), CInt(RelType.VALIDE), CInt(RelType.IMPORTE))
        Dim dvEcriture As New DataView(BaseDeDonnees.RecupererDonneesBase(requete, bddReleve, True), "", "DOS_CODE ASC", DataViewRowState.CurrentRows)

        Dim intComptes As Integer = 0
        Dim lstTraites As New List(Of Object)
        For Each drReleve As DataRow In dsReleve.Rows
            If lstTraites.Contains(drReleve("DOS_CODE")) Then Continue For
            lstTraites.Add(drReleve("DOS_CODE"))
            Dim strDosCode As String = drReleve("DOS_CODE").ToString()
            Dim blnEcrit As Boolean = True
            ' An account without a first statement number is not generated or counted, but it is
            ' still unflagged because blnEcrit stays True.
            If Not IsDBNull(drReleve("DOS_NUM_PREM_RLV")) Then
                blnEcrit = GenererSoldesCompte(drReleve, dvEcriture, blnSQL)
                If blnEcrit Then intComptes += 1
            End If
            If blnEcrit Then
                ' Only an account whose generation returned True is unflagged, so a failed account
                ' is retried next run.
                BaseDeDonnees.ExecuterRequete("UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = 0 WHERE DOS_CODE = " & strDosCode & ";", bddSociete, False)
            End If
        Next
        ' The count also includes accounts for which GenererSoldesCompte returned True without
        ' writing rows, such as a first statement that does not match the initial balance.
        AddEntreeRapport("Génération des soldes de " & intComptes & " compte" & Pluriel(intComptes), , True)
    End Sub

    ''' <summary>The balances of one account; False when they can't be written.</summary>
    Private Function GenererSoldesCompte(ByVal drReleve As DataRow, ByVal dvEcriture As DataView, ByVal blnSQL As Boolean) As Boolean
        Dim bddReleve As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Dim strDosCode As String = drReleve("DOS_CODE").ToString()
        Dim requete As String
        Dim DeviseReleve As String = ""
        If drReleve("DOS_DEVISE") IsNot DBNull.Value Then
            DeviseReleve = drReleve("DOS_DEVISE").ToString()
            ' A currency of a single space is read as EUR. A null currency stays "".
            If DeviseReleve = " " Then DeviseReleve = "EUR"
        End If

        Dim decSoldeIni As Decimal = TransformeCDec(drReleve("DOS_SOLDE_INI"))
        ' All four running balances start from the initial balance: book and value, each actual
        ' and with forecast entries.
        Dim SoldeComptableGlobale As Decimal = decSoldeIni
        Dim SoldeComptableGlobalePrev As Decimal = decSoldeIni
        Dim SoldeValeurGlobale As Decimal = decSoldeIni
        Dim SoldeValeurGlobalePrev As Decimal = decSoldeIni

        ' The entries before the first statement are folded into the opening balances: booked
        ' before it to the book balance, valued before it to the value balance.
        Dim drResultValeur As DataRowView() = dvEcriture.FindRows(drReleve("DOS_CODE"))
        ' With D the earliest statement start, the three conditions below never overlap. Value
        ' before D and booking on or after D goes to the value balances only. Value on or after D
        ' and booking before D goes to the book balances only. Both before D goes to all four.
        ' Example with D = 5 Jan: an entry booked 3 Jan and valued 6 Jan matches the second
        ' condition and is added to the book balances only. The daily loop later adds entries
        ' dated from D onward.
        If drResultValeur.Length > 0 Then
            Dim dateMinEcriture As Date = CDate(drResultValeur(0)("DATE_MIN"))
            For Each strCondition As String In {"ECR_DATEVAL < {0} AND ECR_DATEOPE >= {0}", "ECR_DATEVAL >= {0} AND ECR_DATEOPE < {0}", "ECR_DATEVAL < {0} AND ECR_DATEOPE < {0}"}
                If blnSQL Then
                    ' Column 0 sums only actual entries (ECR_PREV = 0); column 1 also includes
                    ' forecast entries. Rows flagged ECR_05 or ECR_COMMENTAIRE are excluded here
                    ' and in TotauxParJour, so both steps add the same set of entries.
                    requete = "SELECT Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & strDosCode & " AND " & String.Format(strCondition, "'" & dateMinEcriture.ToString("yyyyMMdd") & "'") & " AND ECR_05 != 1 AND ECR_COMMENTAIRE != 1 GROUP BY DOS_CODE"
                Else
                    requete = "SELECT Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & strDosCode & " AND " & String.Format(strCondition, FormaterDate(dateMinEcriture, False)) & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY DOS_CODE"
                End If
                Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, bddReleve, True)
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    Dim decMontant As Decimal = TransformeCDec(dt.Rows(0)(0))
                    Dim decMontantPrev As Decimal = TransformeCDec(dt.Rows(0)(1))
                    If Not strCondition.StartsWith("ECR_DATEVAL >=") Then
                        SoldeValeurGlobale += decMontant
                        SoldeValeurGlobalePrev += decMontantPrev
                    End If
                    If Not strCondition.Contains("ECR_DATEOPE >=") Then
                        SoldeComptableGlobale += decMontant
                        SoldeComptableGlobalePrev += decMontantPrev
                    End If
                End If
            Next
        End If

        requete = "SELECT Min(REL_DATE_DEBUT) AS DATE_MIN, Max(REL_DATE_FIN) As DATE_MAX_REL FROM RELEVE WHERE DOS_CODE=" & strDosCode &
                  " AND (REL_TYPE_RELEVE=" & CInt(RelType.EN_COURS) & " OR REL_TYPE_RELEVE=" & CInt(RelType.VALIDE) & " OR REL_TYPE_RELEVE=" & CInt(RelType.IMPORTE) & ");"
        Dim dtReleves As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, bddReleve, True)
        Dim dtMaxEcritures As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT Max(ECR_DATEOPE) AS DATEOPE_MAX_ECR, Max(ECR_DATEVAL) AS DATEVAL_MAX_ECR FROM ECRITURE WHERE DOS_CODE=" & strDosCode & ";", bddReleve, True)
        Dim dtPremierReleve As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT REL_SOLDE_DEBUT FROM RELEVE WHERE REL_NUM=" & drReleve("DOS_NUM_PREM_RLV").ToString() & ";", bddReleve, True)
        ' A failed read returns False, which leaves the account flagged.
        If dtReleves Is Nothing OrElse dtMaxEcritures Is Nothing OrElse dtPremierReleve Is Nothing Then Return False

        ' A first statement that doesn't open on the initial balance leaves the account without rows.
        If dtPremierReleve.Rows.Count <> 0 AndAlso Not IsDBNull(dtPremierReleve.Rows(0)("REL_SOLDE_DEBUT")) AndAlso TransformeCDec(dtPremierReleve.Rows(0)("REL_SOLDE_DEBUT")) <> decSoldeIni Then
            AddEntreeRapport("Le premier relevé du compte " & TransformeCStr(drReleve("DOS_INTITULE")) & " ne commence pas par son solde initial : pas de soldes", , True, True)
            ' Returns True, so the account is unflagged and counted even though it has no rows.
            Return True
        End If
        ' An account without statements of the three types gets no rows and is still unflagged.
        If dtReleves.Rows.Count = 0 OrElse IsDBNull(dtReleves.Rows(0)("DATE_MAX_REL")) OrElse IsDBNull(dtReleves.Rows(0)("DATE_MIN")) Then Return True

        ' The last day: the last statement's end, or the later of the last entries when one comes after it.
        Dim dateMaxRel As Date = CDate(dtReleves.Rows(0)("DATE_MAX_REL"))
        Dim DateMaxRelEcr As Date = dateMaxRel
        If Not IsDBNull(dtMaxEcritures.Rows(0)("DATEOPE_MAX_ECR")) AndAlso Not IsDBNull(dtMaxEcritures.Rows(0)("DATEVAL_MAX_ECR")) Then
            Dim dateOpe As Date = CDate(dtMaxEcritures.Rows(0)("DATEOPE_MAX_ECR"))
            Dim dateVal As Date = CDate(dtMaxEcritures.Rows(0)("DATEVAL_MAX_ECR"))
            ' DateDiff(Day, a, b) > 0 means b falls after a. The last statement end is kept only
            ' when both latest entry dates fall before it; otherwise the later of the two entry
            ' dates is used. Example: statements end 31 Mar, last booking 2 Apr, last value 29
            ' Mar; booking is not before 31 Mar, so the last day becomes 2 Apr.
            If Not (DateDiff(DateInterval.Day, dateOpe, dateMaxRel) > 0 AndAlso DateDiff(DateInterval.Day, dateVal, dateMaxRel) > 0) Then
                DateMaxRelEcr = If(DateDiff(DateInterval.Day, dateOpe, dateVal) > 0, dateVal, dateOpe)
            End If
        End If

        ' The day totals of the entries, by booking date and by value date.
        Dim dicComptable As Dictionary(Of Date, Decimal()) = TotauxParJour("ECR_DATEOPE", strDosCode, blnSQL)
        ' The keys carry no time part, so they match dtJour in the loop below.
        Dim dicValeur As Dictionary(Of Date, Decimal()) = TotauxParJour("ECR_DATEVAL", strDosCode, blnSQL)
        If dicComptable Is Nothing OrElse dicValeur Is Nothing Then Return False

        ' One row a day from the first statement's start to the day after the last day; each
        ' row holds the balances before that day's entries.
        Dim lstRequetes As New List(Of String)
        Dim lstParametres As New List(Of Object)
        Dim dtJour As Date = CDate(dtReleves.Rows(0)("DATE_MIN")).Date
        ' Runs through the day after the last day, inclusive. Example: from 1 Mar with a last day
        ' of 3 Mar, rows are written for 1, 2, 3 and 4 Mar.
        While DateDiff(DateInterval.Day, dtJour, DateMaxRelEcr.AddDays(1)) >= 0
            lstRequetes.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7)")
            ' The row is queued before the day's totals are added, so each row holds the opening
            ' balance of its day.
            lstParametres.Add(ParametresReleve(drReleve("DOS_CODE"), dtJour, CDbl(SoldeComptableGlobale), CDbl(SoldeComptableGlobalePrev), CDbl(SoldeValeurGlobale), CDbl(SoldeValeurGlobalePrev), DeviseReleve))
            Dim totaux As Decimal() = Nothing
            If dicComptable.TryGetValue(dtJour, totaux) Then
                ' Each day's total is rounded to 5 decimals before it is added to the running
                ' balance.
                SoldeComptableGlobale += Decimal.Round(totaux(0), 5)
                SoldeComptableGlobalePrev += Decimal.Round(totaux(1), 5)
            End If
            If dicValeur.TryGetValue(dtJour, totaux) Then
                SoldeValeurGlobale += Decimal.Round(totaux(0), 5)
                SoldeValeurGlobalePrev += Decimal.Round(totaux(1), 5)
            End If
            dtJour = dtJour.AddDays(1)
        End While
        ' All the inserts for the account run in one transaction; a negative result is reported as
        ' False.
        Return BaseDeDonnees.ExecuterTransaction(lstRequetes, bddReleve, lstParametres) >= 0
    End Function

    ''' <summary>The totals of the account's entries by day of a date field: actual, and with the forecast entries.</summary>
    Private Function TotauxParJour(ByVal strChampDate As String, ByVal strDosCode As String, ByVal blnSQL As Boolean) As Dictionary(Of Date, Decimal())
        Dim requete As String
        If blnSQL Then
            ' Groups by the raw value of the date field, so several groups can fall on the same
            ' calendar day.
            requete = "SELECT " & strChampDate & ", Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_PREV FROM ECRITURE WHERE DOS_CODE=" & strDosCode & " AND ECR_05 != 1 AND ECR_COMMENTAIRE != 1 GROUP BY " & strChampDate
        Else
            requete = "SELECT " & strChampDate & ", Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_PREV FROM ECRITURE WHERE DOS_CODE=" & strDosCode & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY " & strChampDate & ";"
        End If
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleReleve.BDD, True)
        ' Nothing signals a failed read, which GenererSoldesCompte turns into False.
        If dt Is Nothing Then Return Nothing
        Dim dic As New Dictionary(Of Date, Decimal())
        For Each dr As DataRow In dt.Rows
            ' Entries without a date in this field are left out of the totals.
            If IsDBNull(dr(0)) Then Continue For
            Dim dtJour As Date = CDate(dr(0)).Date
            Dim totaux As Decimal() = Nothing
            ' Groups that share a calendar day once the time is dropped are added into one array.
            ' Index 0 holds the actual total and index 1 the total with forecast entries.
            If Not dic.TryGetValue(dtJour, totaux) Then
                totaux = {0D, 0D}
                dic(dtJour) = totaux
            End If
            totaux(0) += TransformeCDec(dr(1))
            totaux(1) += TransformeCDec(dr(2))
        Next
        Return dic
    End Function

End Module
