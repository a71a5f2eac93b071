Imports ControlUtil
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.GestionLogs

''' <summary>
''' Direct-debit helpers shared by the screens. Several routines read the grid through DataGrid1 and
''' use the globals gintSocieteSelectionne and gintIdElementSelectionne, so they act on whatever the
''' screen last set there.
''' </summary>
Module Prelevements

#Region "Variables communes"
    ''' <summary>
    ''' Running total of the current remittance file. PrelevementsCreerDetailRemise adds to it and
    ''' PrelevementsCreerTotalRemise writes it and sets it back to 0, so the detail records must be
    ''' written before the total record.
    ''' </summary>
    Private dblTotalRemise As Double = 0
#End Region

#Region "Fonctions publiques"

    ''' <summary>
    ''' Initialise le nom de fichier de la remise
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitNomFichierRemisePrelevement()
        ' Clearing the name makes the next PrelevementsGestionRemise build it again as company
        ' code plus ".AVP". Without this, a name picked in the conflict dialog carries over to the
        ' next remittance.
        gstrNomFichierRemise = Nothing
    End Sub

    ''' <summary>
    ''' Recherche des prélèvements à exécuter dans gintDelaiRappel jours
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrelevementsPrelArriveExecution()
        ' A debit is pending while REP_NUM is null, meaning it is not in a remittance yet.
        ' DateDiff gives the days from today to execution. Overdue debits give a negative number
        ' and are always included.
        Dim strRequeteSQL As String = "SELECT DISTINCTROW PRELEVEMENT.SOC_CODE, PRELEVEMENT.PRE_NUM, PRELEVEMENT.DEST_CODE, PRELEVEMENT.PRE_MONTANT, PRELEVEMENT.PRE_EXECUTION, PRELEVEMENT.PRE_RS " & _
                                      "FROM PRELEVEMENT  WHERE PRELEVEMENT.REP_NUM IS NULL " & _
                                      "AND DateDiff('d', Date(), PRELEVEMENT.PRE_EXECUTION) <= " & gintDelaiRappel & " "
        ' gstrListeSocietes is pasted into IN (...) as it is, so it must already be a
        ' comma-separated list of company codes.
        If gblnRestreindreSociete Then
            strRequeteSQL &= " AND PRELEVEMENT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        ' Sorted by company, then debtor, then execution date, so the printed list groups by
        ' debtor.
        strRequeteSQL &= " ORDER BY SOC_CODE, DEST_CODE, PRE_EXECUTION, PRE_MONTANT;"

        Dim objRecordsetSociete As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim objTable2 As New DataTable
        objTable2 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Null means the query failed. No warning is shown then.
        If objTable2 Is Nothing Then Exit Sub
        ' The question only appears when at least one debit falls within gintDelaiRappel days.
        If objTable2.Rows.Count > 0 Then
            Dim intSortie As MsgBoxResult = AlerteAfficherMessage(6102, gintDelaiRappel.ToString, "", "")
            If intSortie = MsgBoxResult.Yes Then
                gfrmMainForm.Refresh()
                ' The preview is only opened when a printer is found. Otherwise message 8110 is
                ' shown instead.
                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "PrelAExecution", objTable2, Nothing, Nothing)
                Else
                    AlerteAfficherMessage(8110, "", "", "")
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Recherche des prélèvements dont l'échéance est dans les gintDelaiRappel 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrelevementsPrelAutoArriveEcheance()
        ' DATE_DERNIER_PREL is the last scheduled debit. With a count it is first + period ×
        ' (count − 1): count 12 and period 1 give first + 11 months. With count 0 it comes from
        ' DEST_FIN_AVP: first on the 15th of month 1, end on the 15th of month 10, period 3 gives
        ' DateDiff 9, Fix(9/3) = 3, so first + 9 months. The WHERE drops group placeholder rows
        ' (ID_DEST -100) and open-ended schedules with neither count nor end date. It also drops
        ' schedules whose end date equals DEST_TOP_DATE.
        Dim strRequeteSQL As String = "SELECT '' AS SOC_NOM, SOCIETE_DESTINATAIRE.SOC_CODE, REPERE_DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_RS, " & _
           "REPERE_DESTINATAIRE.DEST_MONTANT, iif(DEST_NB_AVP = 0 ,DateAdd('m', DEST_PERIODICITE * Fix(DateDiff('m', DEST_PREMIER_AVP, DateAdd('d',  Day(DEST_PREMIER_AVP) - 1, DEST_FIN_AVP)) /DEST_PERIODICITE), DEST_PREMIER_AVP),DateAdd('m',  DEST_PERIODICITE * (DEST_NB_AVP -1), DEST_PREMIER_AVP)) AS DATE_DERNIER_PREL, " & _
           "DateDiff('d', NOW, DATE_DERNIER_PREL) AS NB_JOURS_AVANT_ECHEANCE FROM(REPERE_DESTINATAIRE) LEFT JOIN (DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) ON REPERE_DESTINATAIRE.ID_DEST= DESTINATAIRE.ID_DEST " & _
           "WHERE REPERE_DESTINATAIRE.ID_DEST <> -100 and not(DEST_NB_AVP = 0 and DEST_FIN_AVP is NULL) AND (DEST_FIN_AVP IS NULL OR DEST_TOP_DATE IS NULL OR DEST_FIN_AVP <> DEST_TOP_DATE) "
        ' Same raw IN list as in PrelevementsPrelArriveExecution.
        If gblnRestreindreSociete Then
            strRequeteSQL &= " AND SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strRequeteSQL &= " ORDER BY SOCIETE_DESTINATAIRE.SOC_CODE, DESTINATAIRE.DEST_RS ;"

        'Déclaration des objets tables et ajout des enregistrements
        Dim objTable2 As New DataTable
        objTable2 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable2 Is Nothing Then Exit Sub
        If objTable2.Rows.Count > 0 Then
            Dim strrqte As String
            Dim strOrder As String
            Dim objdatarow() As DataRow
            ' Strictly less than gintDelaiRappelPrelAuto days. A schedule ending exactly on the
            ' limit does not trigger the warning.
            strrqte = "NB_JOURS_AVANT_ECHEANCE < " & gintDelaiRappelPrelAuto
            strOrder = "NB_JOURS_AVANT_ECHEANCE"

            ' The filter runs in memory on the loaded rows, because NB_JOURS_AVANT_ECHEANCE is a
            ' computed alias.
            objdatarow = objTable2.Select(strrqte, strOrder, DataViewRowState.CurrentRows)
            ' Nothing to warn about when no schedule ends inside the delay.
            If Not (objdatarow Is Nothing) And Not (objdatarow.Length = 0) Then
                ''''X28 Automatisation des prelèvements
                Dim intSortie As MsgBoxResult = AlerteAfficherMessage(6106, gintDelaiRappelPrelAuto.ToString, "", "")
                If intSortie = MsgBoxResult.Yes Then
                    gfrmMainForm.Refresh()
                    If TesterPresenceImprimante() Then
                        ImpressionApercu(True, "PrelAutoEcheance", objTable2, Nothing, Nothing)
                    Else
                        AlerteAfficherMessage(8110, "", "", "")
                    End If
                End If
            End If
        End If
    End Sub
    '''<summary>
    ''' Test si il y a de nouveaux Prélèvements à générer au démarage de la suite
    '''</summary>
    ''' <returns>Vrai si il y a lieu de proposer la génération</returns>
    ''' <remarks></remarks>
    Public Function PrelevementTestGenerationAutomatiqueAuDemarage() As Boolean
        ' Only becomes True by jumping to Ok, on the first row that still has debits to generate.
        Dim blnGenerer As Boolean = False

        Dim objTable As DataTable
        Dim objRowData As DataRow

        objTable = New DataTable
        objTable = BaseDeDonnees.RecupererDonneesBase(PrelevementRecupererRequeteSQLGenerationAutomatiqueAuDemarage, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' An empty result means no automatic schedule exists, so there is nothing to propose.
        If objTable.Rows.Count = 0 Then Return False

        Dim objDateExec As Date
        Dim blnCreer As Boolean
        ' Horizon: debits falling up to one month ahead of today count as due.
        Dim datDatePrec As Date = Today.AddMonths(1)
        Dim datLastDate As Date
        Dim blnCreationSuivante As Boolean
        Dim intRestant As Integer
        Dim intNbRestantes As Integer
        Dim intRestantTmp As Integer
        Dim intNbMensualites As Integer
        Dim intNbTempo As Integer
        Dim datDateDebutTempo As Date
        Dim intInterval As Integer
        Dim i As Integer

        blnCreer = False
        intNbRestantes = 0
        intRestant = 0

        ' Column positions come from
        ' PrelevementRecupererRequeteSQLGenerationAutomatiqueAuDemarage: 3 period in months, 4
        ' first debit date, 5 debit count, 6 end date, 7 DEST_TOP_DATE. Changing the column order
        ' there breaks this loop.
        For Each objRowData In objTable.Rows
            blnCreationSuivante = False

            'Récupération des valeurs du dataRow et correction pour les date et la variable montant
            ' Nous sommes nombreux à rencontrer des bug à ce niveau du code suite aux modifications effectuées
            ' sur la partie des Mensualités Différées
            If objRowData(6) IsNot DBNull.Value Then datLastDate = CDate(objRowData(6)) Else datLastDate = Nothing
            objDateExec = CDate(objRowData(4))
            intInterval = CInt(objRowData(3))
            If objRowData(5) IsNot DBNull.Value Then
                ' Stored count minus one, giving the debits after the first one: 12 becomes 11.
                ' Zero or null stays 0, which means no count limit.
                If CInt(objRowData(5)) <> 0 Then intNbMensualites = CInt(objRowData(5)) - 1 Else intNbMensualites = 0
            Else
                intNbMensualites = 0
            End If
            If objRowData(7) IsNot DBNull.Value Then
                datDateDebutTempo = CDate(objRowData(7))
                ' Moves DEST_TOP_DATE back onto the schedule, by a whole number of periods from
                ' the first debit. First debit in January, period 3, top date in August: 7 months,
                ' Fix(7/3) = 2, so July.
                datDateDebutTempo = (objDateExec.AddMonths(Fix(DateDiff(DateInterval.Month, objDateExec, datDateDebutTempo) / intInterval) * intInterval))
            Else
                datDateDebutTempo = Nothing
            End If

            ' On vérifie si la date d'exécution du prochain prélèvement est inférieure à ce mois-ci (donc dans le passé)
            If CLng(Fix(IIf(DateDiff(DateInterval.Month, objDateExec, datDatePrec) = 0, 1, DateDiff(DateInterval.Month, objDateExec, datDatePrec)))) < 0 Then
                ' Set when the first debit lies in a later calendar month than the horizon. A
                ' first debit in the horizon's own month gives 0 and still counts as due. A set
                ' flag skips the row further down.
                blnCreationSuivante = True
            End If
            ' On vérifie si la date de début de tempo est passée si c'est le cas on arrete
            If datDateDebutTempo <> Nothing Then
                ' A snapped top date in the horizon month or later also skips the row.
                If DateDiff(DateInterval.Month, datDateDebutTempo, datDatePrec) <= 0 Then blnCreationSuivante = True
            End If
            ' Si le montant différé est inférieur au montant du prélèvement alors on le créer 
            ' sauf si on dépasse le nombre de prélèvements effectués pendant la période de tempo
            If datLastDate <> Nothing And blnCreationSuivante = False Then
                ' Si le prélèvement a déjà été créé et le montant différé < montant prélèvement alors on créer le prélèvement avec montant Différé 
                If datDateDebutTempo <> Nothing Then
                    Dim TabDateExec As Integer
                    Dim TabLastDate As Integer
                    ' Debits due from the first debit up to the end date, counting the end month.
                    TabDateExec = Fix(DateDiff(DateInterval.Month, objDateExec, datLastDate) / intInterval) + 1
                    ' Debits made from the first debit up to the snapped top date.
                    TabLastDate = Fix(DateDiff(DateInterval.Month, objDateExec, datDateDebutTempo) / intInterval) + 1
                    ' Debits between the top date and the horizon, less one. Capped below so
                    ' debits made plus remaining ones stay within the end date.
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, datDateDebutTempo, datDatePrec) / intInterval) - 1
                    If TabLastDate + intNbRestantes > TabDateExec - 1 Then
                        intNbRestantes = TabDateExec - TabLastDate - 1
                    End If
                Else
                    ' Without a top date, the periods up to the horizon are capped by the periods
                    ' up to the end date. First debit 10 months before the horizon, end 7 months
                    ' after the first debit, period 3: Fix(10/3) = 3 is capped to Fix(7/3) = 2.
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, objDateExec, datDatePrec) / intInterval)
                    If intNbRestantes > Fix(DateDiff(DateInterval.Month, objDateExec, datLastDate) / intInterval) Then
                        intNbRestantes = Fix(DateDiff(DateInterval.Month, objDateExec, datLastDate) / intInterval)
                    End If
                End If
            End If
            ' Protection Date différée est vide mais nombres de mensualités non vide (default dans bdd)
            If datLastDate = Nothing And intNbMensualites = 0 And blnCreationSuivante = False Then
                ' Neither end date nor count: only the horizon limits the number.
                If datDateDebutTempo <> Nothing Then
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, datDateDebutTempo, datDatePrec) / intInterval) - 1
                Else
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, objDateExec, datDatePrec) / intInterval)
                End If
            End If
            ' Si la tempo est derrière nous et que les mensualites ne sont pas limitées
            If datLastDate = Nothing And intNbMensualites <> 0 And intNbMensualites <> 0 And blnCreationSuivante = False Then
                ' Count set but no end date. Debits up to the top date (intNbTempo) plus debits
                ' after it must not exceed the count.
                If datDateDebutTempo <> Nothing Then
                    intNbTempo = Fix(DateDiff(DateInterval.Month, objDateExec, datDateDebutTempo) / intInterval) + 1
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, datDateDebutTempo, datDatePrec) / intInterval) - 1
                    ' Count 11, 4 periods up to the top date, 9 after it: 13 > 11, so 11 − 4 = 7
                    ' remain.
                    If intNbRestantes + intNbTempo > intNbMensualites Then
                        intNbRestantes = intNbMensualites - intNbTempo
                    End If
                Else
                    ' Without a top date the count alone caps the periods up to the horizon.
                    intNbRestantes = Fix(DateDiff(DateInterval.Month, objDateExec, datDatePrec) / intInterval)
                    If intNbRestantes > intNbMensualites Then
                        intNbRestantes = intNbMensualites
                    End If
                End If
            End If

            intRestantTmp = 0

            ' On prend la date d'xécution la plus récente
            If datDateDebutTempo <> Nothing Then
                datLastDate = datDateDebutTempo.AddMonths(intInterval)
            Else
                datLastDate = objDateExec
            End If

            ' On retire les prélèvements par rapport à la dernière date d'exécution de prélèvement

            ' On Boucle sur le nombre de mois restants
            If blnCreationSuivante = True Then Continue For
            ' Runs at least once whenever intNbRestantes is 0 or more, so any such row makes the
            ' function return True. A negative value means nothing is left to generate for that
            ' row.
            For i = 0 To intNbRestantes
                blnGenerer = True

                ' Leaves both loops at once. One due schedule is enough to propose generation.
                GoTo Ok
            Next i
        Next objRowData

        ' Reached only when no row had debits left. The Ok label is only reached by the GoTo.
        Return False

Ok:
        Return blnGenerer
    End Function
    Public Function PrelevementRecupererRequeteSQLGenerationAutomatiqueAuDemarage() As String
        ' Automatic schedules are rows with DEST_AUTO = -1. GROUP BY debtor and account with
        ' FIRST() gives one row per debtor and account pair. With several groups or companies,
        ' FIRST() picks one of them. The startup test reads columns 3 to 7 of this result by
        ' position. In the RIB column, concatenation with + makes the whole value null when any
        ' part is null.
        Dim strSQL As String
        ' Pas bonne idée avec DEST_AUTO d'ajouter une table, je sert donc de DEST_AUTO pour afficher les prelevements generé automatiquement
        strSQL = "SELECT " & _
            "FIRST(Destinataire.DEST_CODE) AS DEST_CODE, FIRST(Destinataire.DEST_RS) AS DEST_RS, FIRST(Repere_Destinataire.DEST_MONTANT) AS DEST_MONTANT, " & _
            "FIRST(Repere_Destinataire.DEST_PERIODICITE) AS DEST_PERIODICITE, FIRST(Repere_Destinataire.DEST_PREMIER_AVP) AS DEST_PREMIER_AVP, " & _
            "FIRST(Repere_Destinataire.DEST_NB_AVP) AS DEST_NB_AVP, FIRST(Repere_Destinataire.DEST_FIN_AVP) AS DEST_FIN_AVP, FIRST(Repere_Destinataire.DEST_TOP_DATE) AS DEST_TOP_DATE, " & _
            "FIRST(Repere_Destinataire.DEST_REPERE) AS DEST_REPERE, FIRST(Domiciliation_Destinataire.DOD_AGENCE) AS DOD_AGENCE,FIRST(Domiciliation_Destinataire.DOD_CB + ' ' + Domiciliation_Destinataire.DOD_CG + ' ' + Domiciliation_Destinataire.DOD_COMPTE + ' ' + Domiciliation_Destinataire.DOD_CLERIB) AS RIB, " & _
            "FIRST(Repere_Destinataire.DEST_LIBELLE) AS DEST_LIBELLE, FIRST(Repere_Destinataire.DEST_REF) AS DEST_REF, FIRST(Domiciliation_Destinataire.DOD_CB) AS DOD_CB, " & _
            "FIRST(Domiciliation_Destinataire.DOD_CG) AS DOD_CG, FIRST(Domiciliation_Destinataire.DOD_COMPTE) AS DOD_COMPTE, FIRST(Domiciliation_Destinataire.DOD_CLERIB) AS DOD_CLERIB, " & _
            "FIRST(Destinataire.DEST_TEL) AS DEST_TEL, Destinataire.ID_DEST, FIRST(Destinataire.DEST_AD1) AS DEST_AD1, FIRST(Destinataire.DEST_AD2) AS DEST_AD2, FIRST(Destinataire.DEST_CP) AS DEST_CP, " & _
            "FIRST(Destinataire.DEST_VILLE) AS DEST_VILLE, FIRST(Societe_Destinataire.SOC_CODE) AS SOC_CODE, Domiciliation_Destinataire.DOD_CODE " & _
            "FROM Destinataire, Repere_Destinataire, Domiciliation_Destinataire, Societe_Destinataire " & _
            "WHERE Repere_Destinataire.DEST_AUTO=-1 " & _
            "AND Repere_Destinataire.ID_DEST=Domiciliation_Destinataire.ID_DEST AND Repere_Destinataire.ID_DEST=Destinataire.ID_DEST " & _
            "AND Repere_Destinataire.ID_DEST=Societe_Destinataire.ID_DEST " & _
            "AND Repere_Destinataire.DOD_CODE=Domiciliation_Destinataire.DOD_CODE " & _
            "GROUP BY Destinataire.ID_DEST, Domiciliation_Destinataire.DOD_CODE " & _
            "ORDER BY FIRST(Destinataire.DEST_CODE), FIRST(Societe_Destinataire.SOC_CODE);"

        ' Also used as a report data source. Keep the column list and order stable.
        Return strSQL
    End Function

#Region "Mensualites Automatiques"

    ''' <summary>
    ''' Change le Libellé et/ou la Référence des prélèvements du groupe
    ''' </summary>
    ''' <param name="strLibelle">Nouveau libellé des prélèvements</param>
    ''' <param name="strReference">Nouvelle référence des prélèvements</param>
    ''' <remarks></remarks>
    Public Sub PrelevementChangerLibelleReferencePrelevementsGroupes(ByVal strLibelle As String, ByVal strReference As String)
        ' The changes stay in the grid's DataTable and are not written to the database here.
        Dim Table As New DataView
        ' Columns 10 and 24 are addressed by position in the grid's table, so they depend on that
        ' table's column order.
        Dim objGrid As GridView = DataGrid1.DatagridRecupererView
        Dim intRowHandle As Integer
        ' Nothing is done on an empty grid.
        If objGrid.RowCount > 0 Then
            Dim objgridControl As GridControl = objGrid.GridControl
            Table = objgridControl.DataSource
            ' Needs at least one selected row. The data source index is kept so the same row can
            ' be selected again after the update.
            intRowHandle = objGrid.GetDataSourceRowIndex(objGrid.GetSelectedRows()(0))
            ' BeginLoadData suspends notifications and constraints while every row is rewritten.
            ' EndLoadData brings them back.
            Table.Table.BeginLoadData()
            For Each Ligne As DataRow In Table.Table.Rows
                ' An empty argument leaves that column unchanged, so one call can change only the
                ' label or only the reference.
                If Not strLibelle = "" Then
                    Ligne.Item(10) = strLibelle
                End If
                If Not strReference = "" Then
                    Ligne.Item(24) = strReference
                End If
            Next
            Table.Table.EndLoadData()
            ' Selects the row again through the kept data source index, because row handles may
            ' change after the update.
            objGrid.SelectRow(objGrid.GetRowHandle(intRowHandle))
            objgridControl.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Verifie si un RIB existe déjà pour le Destinataire (autre que le destinataire en cours)
    ''' </summary>
    ''' <param name="strCB">Code Banque du RIB à tester</param>
    ''' <param name="strCG">Code Guichet du RIB à tester</param>
    ''' <param name="strCOMPTE">Numero de compte du RIB à tester</param>
    ''' <param name="strCLE">Clé RIB du RIB à tester</param>
    ''' <param name="intIdCompte">Identifiant du Compte Banquaire à exclure de la recherche</param>
    ''' <returns>Vrai sauf si l'utilisateur décide de ne pas enregistrer le RIB</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsEnregistrerSiDoublonRib(ByVal strCB As String, ByVal strCG As String, ByVal strCOMPTE As String, ByVal strCLE As String, ByVal intIdCompte As Integer) As Boolean
        ' Looks for the same four RIB parts on any debtor, excluding account intIdCompte so the
        ' account being edited does not match itself.
        Dim objTable As DataTable
        Dim strRequeteSQL As String = "SELECT [DESTINATAIRE].[DEST_CODE]  " & _
                                    "FROM DOMICILIATION_DESTINATAIRE,DESTINATAIRE  " & _
                                    "WHERE [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]  " & _
                                        "AND [DOMICILIATION_DESTINATAIRE].[ID_DEST] = [DESTINATAIRE].[ID_DEST]  " & _
                                        "AND [DOMICILIATION_DESTINATAIRE].[DOD_CB] = '" & Replace(strCB, "'", "''") & "' " & _
                                        "AND [DOMICILIATION_DESTINATAIRE].[DOD_CG] = '" & Replace(strCG, "'", "''") & "' " & _
                                        "AND [DOMICILIATION_DESTINATAIRE].[DOD_COMPTE] = '" & Replace(strCOMPTE, "'", "''") & "' " & _
                                        "AND [DOMICILIATION_DESTINATAIRE].[DOD_CLERIB] = '" & Replace(strCLE, "'", "''") & "' " & _
                                        "AND DOMICILIATION_DESTINATAIRE.DOD_CODE <> " & intIdCompte & " " & _
                                    "ORDER BY [DESTINATAIRE].[DEST_CODE];"
        'Déclaration des objets tables et ajout des enregistrements
        objTable = New DataTable
        ' Single quotes are doubled in each part before they are put into the SQL string.
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        ' A failed query counts as "do not save".
        If objTable Is Nothing Then Return False
        If objTable.Rows.Count <> 0 Then
            ' Only the first matching debtor code, in DEST_CODE order, is shown in the warning.
            Dim intSortie As MsgBoxResult = AlerteAfficherMessage(6531, CStr(objTable.Rows(0).Item(0)), "", "")
            ' Any answer other than No allows saving the duplicate.
            If intSortie = MsgBoxResult.No Then Return False
        End If
        ' No duplicate found, or the user accepted the duplicate.
        Return True
    End Function

    ''' <summary>
    ''' Renvoi dans le DataTable fournit les données d'un destinataire 
    ''' </summary>
    ''' <param name="intIdDestinataire">Identifiant du destinataire</param>
    ''' <param name="objTable">Contient le resultat de la requete en sortie de fonction (par réference)</param>
    ''' <param name="blnFiltre">Si Vrai filtre le destinataire pour un repère fournit en argument</param>
    ''' <param name="strRepere">Repere à verifier si blnFiltre vrai</param>
    ''' <returns>Vrai si la requete à réussi, Faux sinon</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsRecupererDonneesDestinataire(ByVal intIdDestinataire As Integer, ByRef objTable As DataTable, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "") As Boolean

        ' Initialisations
        Dim strrequete As String

        ' Filtered form: inner joins with the group table, so only accounts linked to strRepere
        ' are returned, together with that link's label, reference and amount.
        If blnFiltre Then

            ' Returns one row per account of the debtor that belongs to group strRepere.
            strrequete = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
                " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, " & _
                " DESTINATAIRE.DEST_TEL, DESTINATAIRE.DEST_MAIL, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB, " & _
                " DOMICILIATION_DESTINATAIRE.DOD_CG, DOMICILIATION_DESTINATAIRE.DOD_COMPTE, DOMICILIATION_DESTINATAIRE.DOD_CLERIB, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                " REPERE_DESTINATAIRE.DEST_LIBELLE, REPERE_DESTINATAIRE.DEST_REF, REPERE_DESTINATAIRE.DEST_MONTANT " & _
                " FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE " & _
                " WHERE DESTINATAIRE.ID_DEST= " & intIdDestinataire & " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                " AND REPERE_DESTINATAIRE.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE  " & _
                " GROUP BY DESTINATAIRE.ID_DEST, " & _
                " DESTINATAIRE.DEST_CODE,DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, " & _
                " DESTINATAIRE.DEST_TEL, DESTINATAIRE.DEST_MAIL, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB, DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CG, " & _
                " DOMICILIATION_DESTINATAIRE.DOD_COMPTE, DOMICILIATION_DESTINATAIRE.DOD_CLERIB, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, REPERE_DESTINATAIRE.DEST_LIBELLE, " & _
                "REPERE_DESTINATAIRE.DEST_REF, REPERE_DESTINATAIRE.DEST_MONTANT " & _
                " ORDER BY DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"

        Else

            ' Requête SQL

            strrequete = "SELECT DESTINATAIRE.ID_DEST, DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS , " & _
            " DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, " & _
            " DESTINATAIRE.DEST_TEL, DESTINATAIRE.DEST_MAIL, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB, " & _
            " DOMICILIATION_DESTINATAIRE.DOD_CG, DOMICILIATION_DESTINATAIRE.DOD_COMPTE, DOMICILIATION_DESTINATAIRE.DOD_CLERIB, DOMICILIATION_DESTINATAIRE.DOD_AGENCE AS DOD_AGENCE, " & _
            " count(SOCIETE_DESTINATAIRE.SOC_CODE) AS NB_SOCIETE " & _
            " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
            " LEFT JOIN SOCIETE_DESTINATAIRE on  SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
            " WHERE DESTINATAIRE.ID_DEST= " & intIdDestinataire & _
            " GROUP BY DESTINATAIRE.ID_DEST, " & _
            " DESTINATAIRE.DEST_CODE,DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_CP, DESTINATAIRE.DEST_VILLE, " & _
            "DESTINATAIRE.DEST_TEL, DESTINATAIRE.DEST_MAIL, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_CB, DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CG, " & _
            "DOMICILIATION_DESTINATAIRE.DOD_COMPTE, DOMICILIATION_DESTINATAIRE.DOD_CLERIB, DOMICILIATION_DESTINATAIRE.DOD_AGENCE " & _
            " ORDER BY DOMICILIATION_DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_AGENCE;"

        End If

        ' Ajout des données
        objTable = Nothing
        ' True only means the query ran. The table may be empty, so callers must check Rows.Count.
        objTable = BaseDeDonnees.RecupererDonneesBase(strrequete, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTable Is Nothing Then Return False
        ' Renvoi du résultat positif
        Return True

    End Function

    ''' <summary>
    ''' Lance la procédure d'initialisation des Combobox de Nom de destinataire
    ''' </summary>
    ''' <param name="objTableCodesDest">La variable par reference dans laquelle on lira les données de la Table</param>
    ''' <param name="combo">Contient l'objet ComboBox du destinataire</param>
    ''' <param name="blnActiverEventCboSelectChanged">Active et desactive l'évènement de selection chez le login</param>
    ''' <param name="blnFiltre">Si Vrai Filtre sur un repere</param>
    ''' <param name="strRepere">Repere sur lequel filtrer</param>
    ''' <remarks></remarks>
    Public Sub PrelevementsRemplirComboDest(ByRef objTableCodesDest As DataTable, ByRef combo As ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False, Optional ByVal strRepere As String = "")
        ' Pas d'évènement pendant cette phase
        blnActiverEventCboSelectChanged = False
        ' Init
        Dim strRequeteSQL As String
        ' Filtered form: only debtors of the selected company that have an account in group
        ' strRepere.
        If blnFiltre Then
            strRequeteSQL = "SELECT DISTINCTROW [DESTINATAIRE].[ID_DEST], [DESTINATAIRE].[DEST_CODE]  " & _
                "FROM DESTINATAIRE, SOCIETE_DESTINATAIRE, REPERE_DESTINATAIRE, DOMICILIATION_DESTINATAIRE " & _
                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                " AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strRepere, "'", "''") & "' " & _
                " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST  " & _
                " AND DOMICILIATION_DESTINATAIRE.DOD_CODE = REPERE_DESTINATAIRE.DOD_CODE  " & _
                " ORDER BY DESTINATAIRE.DEST_CODE ;"
        Else

            ' Unfiltered form: all debtors of the selected company.
            strRequeteSQL = "SELECT DISTINCTROW [DESTINATAIRE].[ID_DEST], [DESTINATAIRE].[DEST_CODE]  " & _
                "FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                " LEFT JOIN SOCIETE_DESTINATAIRE on SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST " & _
                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & gintSocieteSelectionne & _
                " ORDER BY DESTINATAIRE.DEST_CODE ;"

        End If

        ' Ajout des données
        objTableCodesDest = Nothing
        ' The previous table is dropped. The caller's reference receives the new one, or Nothing
        ' on failure.
        objTableCodesDest = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' On failure the combo keeps its previous binding.
        If objTableCodesDest Is Nothing = False Then
            ' Affectation de la source de données au controle ComboBox
            If blnFiltre = False Then
                ' The "Nouveau....." row is only added to a non-empty unfiltered list. ID_DEST 0
                ' marks it as the create-new choice.
                If objTableCodesDest.Rows.Count <> 0 Then
                    ' Ajout d'une ligne vide pour la création d'un nouveau destinataire
                    Dim ligneVierge As DataRow = objTableCodesDest.NewRow()
                    ligneVierge.Item("ID_DEST") = "0"
                    ligneVierge.Item("DEST_CODE") = "Nouveau....."
                    objTableCodesDest.Rows.Add(ligneVierge)
                End If
            End If
            ' The data source is cleared first so the new member names are applied before the
            ' table is bound again.
            combo.DataSource = Nothing
            combo.DisplayMember = "DEST_CODE"
            combo.ValueMember = "ID_DEST"
            combo.DataSource = objTableCodesDest
        End If

        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Lance la procédure d'initialisation de la Combobox de Nom de domiciliation
    ''' </summary>
    ''' <param name="objTableDestinataire">Contient les données de la Table</param>
    ''' <param name="combo">Contient l'objet ComboBox de la domiciliation</param>
    ''' <param name="blnActiverEventCboSelectChanged">Active et desactive l'évènement de selection chez le login</param>
    ''' <param name="blnFiltre">Si Vrai filtre la liste des domiciliations sur le repère</param>
    ''' <remarks></remarks>
    Public Sub PrelevementsRemplirComboCompte(ByRef objTableDestinataire As DataTable, ByRef combo As ComboAlphaNum, ByRef blnActiverEventCboSelectChanged As Boolean, Optional ByVal blnFiltre As Boolean = False)
        ' Pas d'évènement pendant cette phase
        blnActiverEventCboSelectChanged = False

        ' blnActiverEventCboSelectChanged is always turned back on, even when the table is
        ' Nothing.
        If objTableDestinataire Is Nothing = False Then

            Dim intIndice As Integer
            Dim ligneVierge As DataRow

            ' The create-new row with DOD_CODE 0 is only added to the unfiltered list.
            If blnFiltre = False Then
                If objTableDestinataire.Rows.Count <> 0 Then
                    intIndice = 1
                Else
                    intIndice = 0
                End If
                ' Ajout d'une ligne vide pour la création d'un nouveau Compte
                If intIndice = 1 AndAlso objTableDestinataire.Rows(0).Item("DOD_CODE") Is DBNull.Value = False Then
                    ' Not added when the first row has a null DOD_CODE: that row is a debtor with
                    ' no account, coming from the LEFT JOIN.
                    ligneVierge = objTableDestinataire.NewRow()
                    ligneVierge.Item("DOD_CODE") = "0"
                    ligneVierge.Item("DOD_AGENCE") = "Nouveau....."
                    objTableDestinataire.Rows.Add(ligneVierge)
                End If
            End If
            ' Affectation de la source de données au controle ComboBox
            combo.DataSource = Nothing
            ' A debtor without accounts leaves the combo unbound. An empty table is still bound.
            If Not (objTableDestinataire.Rows.Count <> 0 AndAlso objTableDestinataire.Rows(0).Item("DOD_CODE") Is DBNull.Value) Then
                combo.DisplayMember = "DOD_AGENCE"
                combo.ValueMember = "DOD_CODE"
                combo.DataSource = objTableDestinataire
            End If

        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' Test la présence du destinataire dans la base pour une société donnée
    ''' </summary>
    ''' <param name="objTable">renvoi la table par référence</param>
    ''' <param name="IdDest">Identifiant du Destinataire</param>
    ''' <param name="strCodeDest">Code du destinataire à ajouter / Modifier</param>
    ''' <returns>Vrai si le Destinataire existe déjà dans la base</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsTestPresenceBaseDestinataire(ByRef objTable As DataTable, Optional ByVal IdDest As Integer = -1, Optional ByVal strCodeDest As String = Nothing) As Boolean
        ' LEFT JOINs, so a debtor with no account or company still returns one row with nulls.
        Dim strRequeteSQL As String = "SELECT DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                                      "DOMICILIATION_DESTINATAIRE.DOD_AGENCE, SOCIETE_DESTINATAIRE.SOC_CODE " & _
                                      " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST]) " & _
                                      " LEFT JOIN SOCIETE_DESTINATAIRE on SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST "
        ' IdDest -1, the default, searches by code. Any other value searches by identifier and
        ' ignores strCodeDest.
        If IdDest = -1 Then strRequeteSQL &= " WHERE DESTINATAIRE.DEST_CODE  = '" & Replace(strCodeDest, "'", "''") & "' " Else strRequeteSQL &= " WHERE DESTINATAIRE.ID_DEST  = " & IdDest & " "
        strRequeteSQL &= " GROUP BY DESTINATAIRE.ID_DEST, DOMICILIATION_DESTINATAIRE.DOD_CODE, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, SOCIETE_DESTINATAIRE.SOC_CODE ;"
        objTable = Nothing
        objTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        ' True only means the query ran. Presence has to be read from objTable.Rows.Count.
        If objTable Is Nothing Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Ajoute dans le groupe des prélèvements automatiques
    ''' </summary>
    ''' <param name="strNomGroupe">Nom du Groupe à ajouter</param>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsAjouterGroupe(ByVal strNomGroupe As String) As Boolean
        ' A group is kept alive by a placeholder row with ID_DEST and DOD_CODE -100, amount 0 and
        ' DEST_AUTO 0. Other queries exclude ID_DEST -100 for this reason.
        Dim strRequeteSQL As String = "INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP, DEST_FIN_AVP, DEST_TOP_DATE ) " & _
                                      "VALUES ( " & -100 & ", " & -100 & ", '" & Replace(strNomGroupe, "'", "''") & "', '" & 0 & "', 'E', NULL, NULL, " & 0 & ", NULL, NULL, NULL, NULL, NULL );"
        ' Zero rows affected counts as failure.
        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Modifie le nom du groupe des prélèvements automatiques
    ''' </summary>
    ''' <param name="strNouveauGroupe">Nouveau Nom du Groupe</param>
    ''' <param name="strAncienGroupe">Ancien Nom du Groupe</param>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsModifierGroupe(ByVal strNouveauGroupe As String, ByVal strAncienGroupe As String) As Boolean
        ' Renames every row of the group, including its placeholder row.
        Dim strRequeteSQL As String = "UPDATE REPERE_DESTINATAIRE SET DEST_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE DEST_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' Debits keep their group name in PRE_REPERE, so they are renamed too.
        strRequeteSQL = "UPDATE PRELEVEMENT SET PRE_REPERE = '" & Replace(strNouveauGroupe, "'", "''") & "' WHERE PRE_REPERE = '" & Replace(strAncienGroupe, "'", "''") & "';"
        ' When no debit carries the old name, this update affects 0 rows, which is accepted.
        ' Only -1 counts as failure here.
        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Supprimer un destinataire avec tous ses comptes bancaires de la suite
    ''' </summary>
    ''' <param name="IdDestASupprimer">Identifiant du destinataire à suppimer</param>
    ''' <returns>Vrai si la suppression s'est bien déroulée</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerDestinataire(Optional ByVal IdDestASupprimer As Integer = -1) As Boolean
        ' Initialisation des ressources
        Dim intIdDest As Integer
        ' Deletes the selected debtors, or only IdDestASupprimer when it is given.
        Dim objRowView As DataRowView
        Dim objGrid As GridView = DataGrid1.DatagridRecupererView
        Dim strRequeteSQL As String
        Dim objTablePrel As New Data.DataTable
        ' Nbre de ligne sélectionnées
        Dim lstSelection As List(Of Integer) = New List(Of Integer)(objGrid.GetSelectedRows)
        Dim intSelectionNum As Integer
        Dim blnConfirme As Boolean = False
        ' Id de l'élément
        intIdDest = gintIdElementSelectionne
        ' With an explicit identifier, the selection is replaced by a single -1 entry, meaning
        ' "use intIdDest rather than a grid row".
        If Not IdDestASupprimer = -1 Then
            intIdDest = IdDestASupprimer
            ' A one-element list also selects the single-item confirmation messages.
            lstSelection = New List(Of Integer)(New Integer() {-1})
        End If
        ' Message de confirmation
        For Each iNumLigne As Integer In lstSelection
            objRowView = objGrid.GetRow(iNumLigne)
            If Not iNumLigne = -1 Then
                intIdDest = objRowView.Row.Item("ID_DEST")
            End If
            'BUG ID: 6075
            'Vérification avant la suppression du Destnataire si il y a un prélèvement en attente dans la société.
            strRequeteSQL = "SELECT PRELEVEMENT.PRE_NUM FROM PRELEVEMENT WHERE PRELEVEMENT.SOC_CODE = " & gintSocieteSelectionne & _
                                    " And PRELEVEMENT.ID_DEST = " & intIdDest & " And PRELEVEMENT.REP_NUM IS NULL ;"
            ' Debits still pending in the current company (REP_NUM null) block the deletion with
            ' message 8911.
            objTablePrel = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTablePrel Is Nothing Then Return False
            ' Any pending debit stops the whole deletion before anything is removed.
            If objTablePrel.Rows.Count <> 0 Then
                AlerteAfficherMessage(8911, "", "", "")
                Return False
            End If
            'Fin des modifications 6075
            If blnConfirme Then Continue For
            ' Vérification de la présence des destinataires dans d'autres fichiers de données de l'entreprise
            strRequeteSQL = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE FROM REPERE_DESTINATAIRE " & _
                            "WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDest & ";"
            Dim objRecordsetRepere As New DataTable
            objRecordsetRepere = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            If objRecordsetRepere Is Nothing Then Return False
            ' Membership in a group selects the group-aware confirmation message.
            If objRecordsetRepere.Rows.Count <> 0 Then
                Dim strMessageRepere As String = " - "
                Dim intSortie As MsgBoxResult
                If lstSelection.Count > 1 Then
                    intSortie = AlerteAfficherMessage(64201, "", "", "")
                Else
                    intSortie = AlerteAfficherMessage(6420, "", "", "")
                End If
                If intSortie = MsgBoxResult.Yes Then
                    blnConfirme = True
                Else
                    Return False
                End If

            Else
                Dim intSortie As MsgBoxResult
                If lstSelection.Count > 1 Then
                    ' Msg de confirm
                    intSortie = AlerteAfficherMessage(64061, CStr(lstSelection.Count), "", "")
                Else
                    intSortie = AlerteAfficherMessage(6406, "", "", "")
                End If
                If intSortie = MsgBoxResult.Yes Then
                    blnConfirme = True
                Else
                    Return False
                End If
            End If

        Next

        ' Suppression
        For Each intSelectionNum In lstSelection
            objRowView = objGrid.GetRow(intSelectionNum)
            If Not intSelectionNum = -1 Then
                intIdDest = objRowView.Row.Item("ID_DEST")
            End If

            ' The debtor's groups are read before deletion, so groups left empty can be recreated
            ' afterwards.
            strRequeteSQL = "SELECT DISTINCT REPERE_DESTINATAIRE.DEST_REPERE FROM REPERE_DESTINATAIRE " & _
                            "WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDest & ";"
            Dim objRecordsDestRep As New DataTable
            objRecordsDestRep = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            If objRecordsDestRep Is Nothing Then Return False

            ' Suppression des domiciliations de destinataire s'il n'y en a qu'une pour ce destinataire

            ' Test s'il en reste de d'autres
            Dim objTableDomi As DataTable = Nothing
            ' NOMBRE is the number of companies linked to the debtor.
            strRequeteSQL = "SELECT COUNT(SOC_CODE) as NOMBRE FROM SOCIETE_DESTINATAIRE " & _
                            " WHERE SOCIETE_DESTINATAIRE.ID_DEST = " & intIdDest & " ;"
            objTableDomi = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableDomi Is Nothing Then Return False

            ' The question about deleting in every company is only asked for a single selected
            ' debtor linked to more than one company. The short-circuit skips the message
            ' otherwise.
            Dim blnDestSupprime As Boolean = (DirectCast(objTableDomi.Rows(0).Item("NOMBRE"), Integer) > 1 AndAlso lstSelection.Count = 1 AndAlso _
                               AlerteAfficherMessage(69688, "", "", "") = vbYes)

            ' The debtor itself is only deleted when the current company is its only link, or when
            ' the user agreed to delete it everywhere. Otherwise only the current company link
            ' goes.
            If DirectCast(objTableDomi.Rows(0).Item("NOMBRE"), Integer) = 1 OrElse blnDestSupprime Then


                ' Accounts are deleted before the debtor row.
                Dim strRequete As String = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & intIdDest.ToString & ";"
                BaseDeDonnees.ExecuterRequete(strRequete, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' log de suppression du destinataire
                GestionLog.InsertLog(Traduire("Prélèvement"), CodeActionLog.Suppression, TypeElementLog.ELEMENT_DESTINATAIRE, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression du destinataire") & " '" & TransformeCStr(BaseDeDonnees.RecupererDonneeChamp(ModulePrelevement.BDD, "DESTINATAIRE", "DEST_CODE", "ID_DEST = " & intIdDest, "", Nothing), False, True) & "'", True, Nothing, Nothing)

                ' Suppression du destinataire
                strRequete = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & intIdDest.ToString & ";"
                ' The log entry above reads DEST_CODE from DESTINATAIRE, so it has to be written
                ' before this delete.
                BaseDeDonnees.ExecuterRequete(strRequete, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' Suppression dans Repere_Destinataire
                strRequete = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest.ToString & ";"
                ' Also removes the debtor from every group.
                BaseDeDonnees.ExecuterRequete(strRequete, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' A group that no longer has any row gets its placeholder back, so the group name
                ' survives the deletion.
                If objRecordsDestRep.Rows.Count <> 0 Then
                    For i As Integer = 0 To objRecordsDestRep.Rows.Count - 1
                        ' Test la présence du repere pour les autres destinataires / sociétés
                        strRequeteSQL = "SELECT COUNT(ID_DEST) FROM REPERE_DESTINATAIRE " & _
                                        "WHERE DEST_REPERE = '" & Replace(objRecordsDestRep.Rows(i).Item("DEST_REPERE").ToString, "'", "''") & "';"
                        Dim objTable2 As DataTable = Nothing
                        objTable2 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                        ' A failure here returns False after the debtor rows are already gone.
                        If objTable2 Is Nothing Then Return False
                        If objTable2.Rows.Count = 0 Then Return False
                        ' A count of 0 means no debtor and no placeholder is left for that group.
                        If DirectCast(objTable2.Rows(0).Item(0), Integer) = 0 Then PrelevementsAjouterGroupe(CStr(objRecordsDestRep.Rows(i).Item("DEST_REPERE")))
                    Next
                End If
            End If

            ' Suppression des Sociétés du Destinataire
            Dim strRequeteSociete As String = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE ID_DEST = " & intIdDest.ToString & _
                                        If(blnDestSupprime, "", " AND SOC_CODE = " & gintSocieteSelectionne.ToString & ";")
            ' When the debtor was kept, only the current company link is removed. Otherwise every
            ' company link goes.
            BaseDeDonnees.ExecuterRequete(strRequeteSociete, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)
        Next

        ' Rafraichissement datagrid apres suppression
        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function

    ''' <summary>
    ''' Supprime l'enregistrement d'un destinataire de la liste des prélèvements automatiques 
    ''' </summary>
    ''' <param name="intIdDest">Identifiant du destinataire</param>
    ''' <param name="intIdCompte">Identifiant du compte bancaire</param>
    ''' <param name="strRepere">Identifiant du repère à supprimer</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerDestinataireDuGroupe(ByVal intIdDest As Integer, ByVal intIdCompte As Integer, ByVal strRepere As String) As Boolean
        ' Initialisation des ressources
        Dim strRequeteSQL As String
        Dim objRowView As DataRowView
        Dim objGrid As GridView = DataGrid1.DatagridRecupererView

        ' Nbre de lignes sélectionnées
        Dim lstSelection As List(Of Integer) = New List(Of Integer)(objGrid.GetSelectedRows)
        ' Confirmation uses the selection count. For each row the identifiers are taken from the
        ' grid and the arguments are overwritten.
        Dim intSortie As DialogResult
        If lstSelection.Count > 1 Then
            intSortie = AlerteAfficherMessage(64111, CStr(lstSelection.Count), "", "")
        Else
            intSortie = AlerteAfficherMessage(6411, "", "", "")
        End If

        ' Every selected row is removed only on Yes.
        If intSortie = DialogResult.Yes Then
            ' Id de l'élément
            For Each iNumLigne As Integer In lstSelection
                objRowView = objGrid.GetRow(iNumLigne)
                If Not iNumLigne = -1 Then
                    intIdDest = objRowView.Row.Item("ID_DEST")
                    intIdCompte = objRowView.Row.Item("DOD_CODE")
                End If
                ' Suppression de la table repère
                strRequeteSQL = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & intIdDest.ToString & " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString & " AND DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                ' Only this debtor, account and group link is removed. The debtor and the account
                ' stay.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' Test si le groupe est maintenant vide
                strRequeteSQL = "SELECT COUNT(ID_DEST) FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = '" & Replace(strRepere, "'", "''") & "';"
                Dim objTable As New DataTable
                ' The placeholder row counts too, so 0 means the last row of the group was just
                ' deleted.
                objTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                If objTable Is Nothing Then Return False
                If objTable.Rows.Count = 0 Then Return False

                ' The placeholder is recreated so the group still exists once empty.
                If DirectCast(objTable.Rows(0).Item(0), Integer) = 0 Then
                    PrelevementsAjouterGroupe(strRepere)
                End If
            Next

            ' Rafraichissement datagrid apres suppression
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Supprimer un compte bancaire de la suite
    ''' </summary>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerCompte(ByVal intIdCompte As Integer) As Boolean
        ' Deletes one bank account, with its group links.
        Dim strRequeteSQL As String
        ' Debits still pending for this account in the current company block the deletion with
        ' message 8951.
        strRequeteSQL = "SELECT PRELEVEMENT.PRE_NUM FROM PRELEVEMENT WHERE PRELEVEMENT.SOC_CODE = " & gintSocieteSelectionne.ToString & _
                        " And PRELEVEMENT.DOD_CODE = " & intIdCompte.ToString & " And PRELEVEMENT.REP_NUM IS NULL ;"
        Dim objTablePrel As New DataTable
        'BUG ID: 6075
        objTablePrel = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTablePrel Is Nothing Then Return False
        If objTablePrel.Rows.Count <> 0 Then
            AlerteAfficherMessage(8951, "", "", "")
            Return False
        End If
        'Fin de la modification 6075
        Dim intSortie As Integer = 0
        ' Vérification de la présence des comptes bancaires de ce destinataire dans d'autres fichiers de données de l'entreprise
        strRequeteSQL = "SELECT REPERE_DESTINATAIRE.DEST_REPERE FROM REPERE_DESTINATAIRE " & _
                        "WHERE REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString & ";"
        Dim objTableRepere As New DataTable
        ' The groups are read before the delete. They are used for the confirmation text and to
        ' recreate placeholders afterwards.
        objTableRepere = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableRepere Is Nothing Then Return False
        ' The user is only asked when the account is in at least one group. The text lists the
        ' groups as " - A - B - ".
        If objTableRepere.Rows.Count <> 0 Then
            Dim strMessageRepere As String = " - "

            For Each Ligne As DataRow In objTableRepere.Rows
                strMessageRepere &= Ligne.Item("DEST_REPERE").ToString & " - "
            Next
            ' Message de confirmation
            intSortie = AlerteAfficherMessage(6423, strMessageRepere, "", "")
            ' Any answer other than Yes cancels the deletion.
            If Not intSortie = MsgBoxResult.Yes Then Return False
        End If

        ' Récupération du RIB à supprimer
        Dim strLogRib As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOD_CB+DOD_CG+DOD_COMPTE+DOD_CLERIB AS RIB, DEST_CODE FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE WHERE DOD_CODE = " & intIdCompte & " AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST", ModulePrelevement.BDD, Nothing, True, -1, Nothing, Nothing)
        ' Suppression de la table Domiciliation_Destinataire
        strRequeteSQL = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte.ToString & ";"
        ' The RIB and debtor code for the log were read just above, because they are no longer
        ' there after this delete.
        BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)
        ' log de suppression du compte bancaire
        If Not strLogRib Is Nothing Then GestionLog.InsertLog(Traduire("Prélèvement"), CodeActionLog.Suppression, TypeElementLog.ELEMENT_GROUPE_PRELEVEMENT, "", True, Nothing, True, Nothing, Nothing, Traduire("Suppression du compte") & " '" & TransformeCStr(strLogRib.Item(0), False, True) & "' " & Traduire("du destinataire") & " '" & TransformeCStr(strLogRib.Item(1), False, True) & "'", True, Nothing, Nothing)
        ' Suppression dans Repere_Destinataire
        strRequeteSQL = "DELETE * FROM REPERE_DESTINATAIRE WHERE DOD_CODE = " & intIdCompte.ToString & ";"
        ' Group links of the account are deleted after the account itself.
        BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        If objTableRepere.Rows.Count <> 0 Then
            For i As Integer = 0 To objTableRepere.Rows.Count - 1
                strRequeteSQL = "SELECT COUNT(ID_DEST) FROM REPERE_DESTINATAIRE " & _
                                "WHERE DEST_REPERE = '" & Replace(objTableRepere.Rows(i).Item("DEST_REPERE").ToString, "'", "''") & "';"
                Dim objTable As DataTable = Nothing
                objTable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                If objTable Is Nothing Then Return False
                If objTable.Rows.Count = 0 Then Return False
                ' A group left with no row gets its placeholder back.
                If DirectCast(objTable.Rows(0).Item(0), Integer) = 0 Then
                    PrelevementsAjouterGroupe(CStr(objTableRepere.Rows(i).Item("DEST_REPERE")))
                End If
            Next
        End If

        ' Rafraichissement datagrid apres suppression
        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Return True
    End Function

    ''' <summary>
    ''' Supprime un prélèvement dans le groupe des prélèvements automatiques
    ''' </summary>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerPrelevement() As Boolean
        Dim intSelectionNum As Integer
        Dim lngIdSelectione As Integer
        Dim objRowView As DataRowView
        Dim objGrid As GridView = DataGrid1.DatagridRecupererView
        Dim strRequeteSQL As String
        ' Nbre de ligne sélectionnées
        Dim lstSelection As List(Of Integer) = New List(Of Integer)(objGrid.GetSelectedRows)
        ' Message de confirmation
        Dim intSortie As MsgBoxResult

        ' One confirmation covers the whole selection. 64011 shows the count.
        If lstSelection.Count > 1 Then
            intSortie = AlerteAfficherMessage(64011, CStr(lstSelection.Count), "", "")
        Else
            intSortie = AlerteAfficherMessage(6401, "", "", "")
        End If


        ' Suppression des prelevement
        If intSortie = MsgBoxResult.Yes Then
            ' Each selected debit is deleted by PRE_NUM. A debit already in a remittance is
            ' deleted as well.
            For Each intSelectionNum In lstSelection

                ' Récupération identifiant domiciliation banque destinataire
                objRowView = objGrid.GetRow(intSelectionNum)
                If Not intSelectionNum = -1 Then
                    lngIdSelectione = objRowView.Row.Item("PRE_NUM")
                End If

                ' Suppression de la table prelevement
                strRequeteSQL = "DELETE * FROM PRELEVEMENT WHERE PRE_NUM = " & lngIdSelectione & ";"
                ' The result of each delete is not checked.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

            Next
            ' Rafraichissement datagrid apres suppression
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Supprime des prélèvements groupés
    ''' </summary>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerGroupe() As Boolean
        Dim intSortie As MsgBoxResult

        intSortie = AlerteAfficherMessage(6424, "", "", "")

        ' Every row with this group name is deleted, placeholder included. Debits keep their
        ' PRE_REPERE value.
        If intSortie = MsgBoxResult.Yes Then

            ' The group name is element 0 of the current search criteria.
            Dim tbElement() As Object = Recherche.RechercheRecupererElementRecherche()
            Dim strRequeteSQL As String

            ' Single quotes are doubled before the name is put into the SQL string.
            strRequeteSQL = "DELETE * FROM REPERE_DESTINATAIRE WHERE DEST_REPERE = '" & Replace(tbElement(0).ToString, "'", "''") & "';"
            BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

            ' Rafraichissement datagrid apres suppression
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Supprime une remise pour une période donnée
    ''' </summary>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsSupprimerRemise() As Boolean
        Dim intSelectionNum As Integer
        Dim lngIdSelectione As Integer
        Dim objRowView As DataRowView
        Dim objGrid As GridView = DataGrid1.DatagridRecupererView

        ' Nbre de ligne sélectionnées
        Dim lstSelection As List(Of Integer) = New List(Of Integer)(objGrid.GetSelectedRows)

        ' Message de confirmation
        Dim intSortie As MsgBoxResult
        ' With rows selected, 64401 shows their count. Otherwise the generic 6440 message is used.
        If Not lstSelection.Count = 0 Then
            ' Msg de confirm
            intSortie = AlerteAfficherMessage(64401, CStr(lstSelection.Count), "", "")
        Else
            intSortie = AlerteAfficherMessage(6440, "", "", "")
        End If

        ' Suppression des prelevement
        If intSortie = MsgBoxResult.Yes Then
            ' The remittance's debits are deleted, not sent back to pending.
            ' PrelevementsCorrigerRemise is the routine that puts them back.
            For Each intSelectionNum In lstSelection

                ' Récupération identifiant domiciliation banque destinataire
                objRowView = objGrid.GetRow(intSelectionNum)
                If Not intSelectionNum = -1 Then
                    lngIdSelectione = objRowView.Row.Item("REP_NUM")
                End If

                ' Suppression de la table prelevement
                Dim strRequeteSQL As String = "DELETE * FROM PRELEVEMENT WHERE REP_NUM = " & lngIdSelectione & ";"
                ' Debits go before the remittance row.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' Suppression de la table remise_prelevement
                Dim strRequeteSQL2 As String = "DELETE * FROM REMISE_PRELEVEMENT WHERE REP_NUM = " & lngIdSelectione & ";"
                ' The remittance row is deleted after its debits.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL2, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

            Next

            ' Rafraichissement datagrid apres suppression
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Suppression des remise, prelevement de l'historique n'ayant plus leur utilité
    ''' </summary>
    ''' <param name="intIdCompte">Identifiant du compte à purger (toutes les remises si intIdCompte = 0)</param>
    ''' <remarks></remarks>
    Public Sub PrelevementsPurgerHistorique(Optional ByVal intIdCompte As Integer = 0)

        Dim strRequeteSQL As String
        Dim Table As DataTable
        ' A positive account identifier purges every remittance of that account, whatever its age.
        If intIdCompte > 0 Then
            ' Filters on DOS_CODE of REMISE_PRELEVEMENT.
            strRequeteSQL = "SELECT REP_NUM FROM REMISE_PRELEVEMENT WHERE DOS_CODE = " & intIdCompte & ";"
        Else
            ' Otherwise only remittances older than gintDureeHistorique days are purged.
            strRequeteSQL = "SELECT REP_NUM FROM REMISE_PRELEVEMENT WHERE DateDiff('d', REP_DATE, Date()) > " & gintDureeHistorique & ";"
        End If

        Table = New DataTable
        Table = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If Table Is Nothing Then Exit Sub
        If Table.Rows.Count <> 0 Then
            Dim intIndice As Integer
            ' One DELETE per remittance, kept in two arrays so that each table is cleared in its
            ' own transaction.
            Dim stRequeteSuppREMISE_PRELEVEMENTtb() As String = New String(Table.Rows.Count - 1) {}
            Dim stRequeteSuppPRELEVEMENTtb() As String = New String(Table.Rows.Count - 1) {}

            intIndice = 0
            For intIndice = 0 To Table.Rows.Count - 1
                ' Requete Suppression Prelevement
                stRequeteSuppPRELEVEMENTtb(intIndice) = "DELETE * FROM PRELEVEMENT WHERE REP_NUM = " & Table.Rows(intIndice).Item("REP_NUM").ToString & ";"
                ' Requete Suppression Remise
                stRequeteSuppREMISE_PRELEVEMENTtb(intIndice) = "DELETE * FROM REMISE_PRELEVEMENT WHERE REP_NUM = " & Table.Rows(intIndice).Item("REP_NUM").ToString & ";"
            Next
            ' Debits are removed first, then the remittances, in two separate transactions. A
            ' failure of the second leaves remittances without debits.
            BaseDeDonnees.ExecuterTransaction(stRequeteSuppPRELEVEMENTtb, ModulePrelevement.BDD)
            BaseDeDonnees.ExecuterTransaction(stRequeteSuppREMISE_PRELEVEMENTtb, ModulePrelevement.BDD)
        End If
    End Sub

    ''' <summary>
    ''' Purger la base de tous les prélèvements
    ''' </summary>
    ''' <returns>Vrai si réussite</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsPurgerBases() As Boolean

        Dim strRequeteSQL As String
        Dim Table As DataTable

        ' Suppression des sociétés_destinataires

        ' Supprimer les destinataires qui ont comme société la société actuelles
        strRequeteSQL = "DELETE * FROM SOCIETE_DESTINATAIRE WHERE SOC_CODE = " & gintSocieteSelectionne.ToString & ";"
        ' Only -1 counts as failure here. Zero rows deleted is accepted.
        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False

        ' Vérifie qu'il n'y a pas de destinataire n'ayant aucune société (donc trainant après une suppression)

        strRequeteSQL = "SELECT DISTINCTROW DESTINATAIRE.ID_DEST FROM DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST WHERE SOCIETE_DESTINATAIRE.ID_DEST Is Null;"
        ' Debtors left without any company after the delete above.
        Table = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        If Table Is Nothing Then Return False

        ' supprimer les destinataires qui pourraient être sans société
        Dim intIndice As Integer
        ' With no orphan debtor, these arrays are empty (upper bound -1) and the transactions get
        ' nothing to run.
        Dim stRequetetb() As String = New String(Table.Rows.Count - 1) {}
        Dim stRequetetb2() As String = New String(Table.Rows.Count - 1) {}
        Dim stRequetetb3() As String = New String(Table.Rows.Count - 1) {}

        For intIndice = 0 To Table.Rows.Count - 1
            stRequetetb(intIndice) = "DELETE * FROM DESTINATAIRE WHERE ID_DEST = " & Table.Rows(intIndice).Item("ID_DEST").ToString & ";"
            stRequetetb2(intIndice) = "DELETE * FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & Table.Rows(intIndice).Item("ID_DEST").ToString & ";"
            stRequetetb3(intIndice) = "DELETE * FROM REPERE_DESTINATAIRE WHERE ID_DEST = " & Table.Rows(intIndice).Item("ID_DEST").ToString & ";"
        Next

        ' Debtor rows first, then accounts, then group links, each in its own transaction.
        BaseDeDonnees.ExecuterTransaction(stRequetetb, ModulePrelevement.BDD)
        BaseDeDonnees.ExecuterTransaction(stRequetetb2, ModulePrelevement.BDD)
        BaseDeDonnees.ExecuterTransaction(stRequetetb3, ModulePrelevement.BDD)
        ' Suppression des prélèvements réglés
        strRequeteSQL = "DELETE * FROM PRELEVEMENT WHERE SOC_CODE = " & gintSocieteSelectionne.ToString & ";"
        ' Every debit of the current company is deleted, whether it is in a remittance or not.
        If BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing) = -1 Then Return False
        Return True
    End Function

#End Region

#Region "Remise de prélèvement"
    ''' <summary>
    ''' Corrige les remises de prélèvements non annulées
    ''' </summary>
    ''' <returns>Vrai ou faux suivant la réussite ou non de la correction</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsCorrigerRemise() As Boolean
        ' Undoes remittance gintIdElementSelectionne and sends its debits back to pending.
        Dim intSortie As Integer
        intSortie = AlerteAfficherMessage(6701, "", "", "")

        ' 6 is the value of MsgBoxResult.Yes.
        If intSortie = 6 Then

            Dim objTable1 As DataTable
            Dim strRequeteSQL As String
            ' Compte si il y a eu la suppression d'un compte pour pas créer d'incohérence
            strRequeteSQL = "Select count(prelevement.PRE_NUM) AS NOMBRE " & _
                            "FROM prelevement LEFT JOIN DOMICILIATION_destinataire ON prelevement.DOD_CODE = DOMICILIATION_destinataire.DOD_CODE " & _
                            "WHERE (DOMICILIATION_destinataire.DOD_CODE) Is Null AND prelevement.REP_NUM = " & gintIdElementSelectionne.ToString & ";"

            objTable1 = New DataTable
            ' Counts debits of this remittance whose account no longer exists (null after the LEFT
            ' JOIN).
            objTable1 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTable1 Is Nothing Then Return False
            If objTable1.Rows.Count = 0 Then Return False

            ' The correction is refused when any such debit exists, because it would become
            ' pending with no account.
            If DirectCast(objTable1.Rows(0).Item("NOMBRE"), Integer) > 0 Then
                AlerteAfficherMessage(8821, "", "", "")
            Else
                ' REP_NUM null makes the debits pending again. PRE_MAIL is set back to '0'.
                strRequeteSQL = "UPDATE prelevement SET REP_NUM = NULL, " & _
                                " PRE_MAIL = '0' " & _
                                " WHERE REP_NUM = " & gintIdElementSelectionne.ToString & ";"
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                ' Suppression de la table remise prélèvement correspondante
                strRequeteSQL = "DELETE * FROM REMISE_prelevement WHERE REP_NUM = " & gintIdElementSelectionne.ToString & ";"
                ' The remittance row goes after its debits are unlinked.
                BaseDeDonnees.ExecuterRequete(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

                GestionLog.InsertLog(Traduire("Prélèvement"), CodeActionLog.LogCorrectionRemise, TypeElementLog.ELEMENT_PRELEVEMENT, "", True, Nothing, True, Nothing, Nothing, Traduire("Correction d'une remise de prélèvement") & ".", True, Nothing, Nothing)

                ' Rafraichissement datagrid apres correction
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
        End If
        ' Also True when the user declined or the correction was refused. Only a query failure
        ' returns False.
        Return True

    End Function

    ''' <summary>
    ''' Test des prelevements à transformer en remise
    ''' </summary>
    ''' <returns>Vrai si tout se passe bien</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsTestAvantRemise() As Boolean
        ' Checks the grid's debits before they are turned into a remittance. False stops the
        ' remittance.
        Dim intIndice As Integer
        Dim intResult As Boolean
        Dim blnSortie As Boolean = True

        Dim objDataTableAvant = New DataTable
        Dim objDataTableBase = New DataTable
        Dim Ligne As Integer = 0

        objDataTableAvant = DataGrid1.DataGridRecupererTable
        ' Takes the company-level lock for the pending-debit remittance first. If it cannot be
        ' taken, message 8804 is shown.
        intResult = BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, Nothing, Nothing, gintSocieteSelectionne, -1, Nothing, ListeTypeElement.TYPE_REMISE_PREL_PRELEVEMENT_EN_ATTENTE, -1)
        If intResult = False Then
            ' Msg de confirm
            AlerteAfficherMessage(8804, "", "", "")
            Return False
        End If

        ' Stops with message 8806 if any of the grid's PRE_NUM values is locked.
        intResult = BaseDeDonnees.ConnexionVerifierVerrouillageElements(ListeTypeElement.TYPE_PREL, objDataTableAvant, "PRE_NUM", gintSocieteSelectionne)
        If intResult = False Then
            AlerteAfficherMessage(8806, "", "", "")
            Return False
        End If

        ' Enregistrement des données dans la base dans la table prelevement

        Dim strRequeteSQL As String = "SELECT PRE_NUM, DEST_CODE, PRE_RS, PRE_MONTANT, PRE_EXECUTION, PRE_LIBELLE," & _
        " PRE_REF, PRE_AGENCE, PRE_CG, PRE_COMPTE, PRE_CB, REP_NUM FROM PRELEVEMENT WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
        ' Current database state of every debit of the company, to compare with the grid.
        objDataTableBase = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        Dim objDataTableView As DataView
        objDataTableView = New DataView(objDataTableBase)
        ' The column order of Sort must match the order objLigne is filled in below, because Find
        ' compares the keys by position.
        objDataTableView.Sort = "PRE_NUM, DEST_CODE, PRE_RS, PRE_MONTANT, PRE_EXECUTION, PRE_LIBELLE," & _
        " PRE_REF, PRE_AGENCE, PRE_CG, PRE_COMPTE, PRE_CB"
        Dim objLigneFiltreTable As Integer
        ' Eleven keys, indexes 0 to 10, the same columns as Sort.
        Dim objLigne(10) As Object

        Dim strRequeteRibAvecMandatRCUR As String = ""
        Dim objDTRib As DataTable = Nothing
        Dim lignes() As DataRow = Nothing
        Dim resultSortieMessage As DialogResult = DialogResult.None

        '$8711
        If AccesModule.NumeroSerie.SEPADebitDirect Then
            ' Only when the SEPA module is enabled: accounts of the company whose mandate is in
            ' state RCUR.
            strRequeteRibAvecMandatRCUR = "SELECT * FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, MANDAT, SOCIETE_DESTINATAIRE WHERE " & _
                   " SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND " & _
                   " DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST AND " & _
                   " MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE AND " & _
                   " MANDAT.ETAT_MANDAT='RCUR' AND " & _
                   " SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ";"
            objDTRib = BaseDeDonnees.RecupererDonneesBase(strRequeteRibAvecMandatRCUR, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        End If



        ' Each grid row must still exist in the database with the same 11 values and must not be
        ' in a remittance yet.
        For intIndice = 0 To objDataTableAvant.Rows.Count - 1
            objLigne(0) = objDataTableAvant.Rows(intIndice).Item("PRE_NUM")
            objLigne(1) = objDataTableAvant.Rows(intIndice).Item("DEST_CODE")
            objLigne(2) = objDataTableAvant.Rows(intIndice).Item("PRE_RS")
            objLigne(3) = objDataTableAvant.Rows(intIndice).Item("PRE_MONTANT")
            objLigne(4) = objDataTableAvant.Rows(intIndice).Item("PRE_EXECUTION")
            objLigne(5) = objDataTableAvant.Rows(intIndice).Item("PRE_LIBELLE")
            objLigne(6) = objDataTableAvant.Rows(intIndice).Item("PRE_REF")
            objLigne(7) = objDataTableAvant.Rows(intIndice).Item("PRE_AGENCE")
            objLigne(8) = objDataTableAvant.Rows(intIndice).Item("PRE_CG")
            objLigne(9) = objDataTableAvant.Rows(intIndice).Item("PRE_COMPTE")
            objLigne(10) = objDataTableAvant.Rows(intIndice).Item("PRE_CB")
            ' -1 when no database row has exactly these values. This covers a debit changed or
            ' deleted since the grid was loaded.
            objLigneFiltreTable = objDataTableView.Find(objLigne)
            If objLigneFiltreTable >= 0 Then
                ' A REP_NUM means the debit is already in another remittance (message 8814).
                If objDataTableView.Item(objLigneFiltreTable).Item("REP_NUM") Is DBNull.Value = False Then
                    AlerteAfficherMessage(8814, "", "", "")
                    Return False
                End If
            Else
                ' Message 8810: the debit was changed or deleted in the meantime.
                AlerteAfficherMessage(8810, "", "", "")
                Return False
            End If

            '$8711
            'Verification prélèvement RIB destinataire a un mandat 
            If Not IsNothing(objDTRib) Then
                ' The RIB parts are converted to a French IBAN and searched among the RCUR
                ' mandates. The grid's table must have a PRE_CLERIB column.
                lignes = objDTRib.Select("DOD_IBAN='" & DebitDirect.SEPAConvertirRIB(objDataTableAvant.Rows(intIndice).Item("PRE_CB").ToString _
                                                                          & objDataTableAvant.Rows(intIndice).Item("PRE_CG").ToString _
                                                                          & objDataTableAvant.Rows(intIndice).Item("PRE_COMPTE").ToString _
                                                                          & objDataTableAvant.Rows(intIndice).Item("PRE_CLERIB").ToString, "FR") & "'")

                ' Asked at most once per check. Once answered, later matches are ignored, and No
                ' aborts.
                If lignes.Length > 0 AndAlso resultSortieMessage = DialogResult.None Then
                    resultSortieMessage = AlerteAfficherMessage(6939, "", "", "")

                    If resultSortieMessage = DialogResult.No Then
                        Return False
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Test des prélèvements à transformer en remise
    ''' </summary>
    ''' <returns>Vrai si tout se passe bien</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsTestAvantRemisePrelGroupes() As Boolean
        ' blinValid : true si le test ne rencontre en défaut
        Dim blnValid As Boolean = True
        Dim intDerniereLigne, j As Integer
        Dim blnSortie As Boolean = True
        Dim strRequeteSQL As String
        Dim intResult As Boolean
        Dim intretour As Integer
        Dim Ligne As Integer = 0
        ' déclaration des ressources internes
        Dim objDataTableAvant = New DataTable
        Dim objDataTableApres = New DataTable
        Dim objDataTableBase = New DataTable
        Dim objDataView As DataView
        Dim Key() As Object
        Dim objDTRib As DataTable = Nothing
        Dim lignes() As DataRow = Nothing
        Dim resultSortieMessage As DialogResult = DialogResult.None

        ' Ajout pour n'affecter que
        objDataTableAvant = DataGrid1.DataGridRecupererTable
        ' Works on a copy, so removing zero amounts leaves the grid's own table untouched.
        objDataTableApres = objDataTableAvant.Copy

        ' sup des montants 0
        intDerniereLigne = objDataTableApres.Rows.Count - 1
        ' A VB For evaluates its upper bound once. The shrinking intDerniereLigne and the Exit For
        ' below stop the loop instead.
        For Ligne = 0 To intDerniereLigne
            If CDbl(objDataTableApres.Rows(Ligne)("PRE_MONTANT")) = 0 Then
                objDataTableApres.Rows(Ligne).Delete()
                objDataTableApres.AcceptChanges()
                ' AcceptChanges removes the deleted row at once and the next row moves to this
                ' index. Stepping back checks that index again.
                Ligne -= 1
                intDerniereLigne -= 1
            End If
            ' Stops after the current last row. Also stops when every row was deleted, since both
            ' values reach -1.
            If intDerniereLigne = Ligne Then Exit For
        Next
        ' s'il n'y a que des montants car, sortir court
        If objDataTableApres.Rows.Count <= 0 Then
            ' Msg de confirm
            AlerteAfficherMessage(8417, "", "", "")
            Return False
        End If

        ' Enregistrement des données dans la base dans la table prelevement

        strRequeteSQL = "SELECT ID_DEST, DOD_CODE, DEST_REPERE FROM REPERE_DESTINATAIRE;"

        objDataTableBase = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)


        ' Every link between debtor, account and group, with no company filter.
        objDataView = New DataView(objDataTableBase)
        ' Find in the loop below gives its keys in this same order.
        objDataView.Sort = "ID_DEST, DOD_CODE, DEST_REPERE"

        ' Three keys, indexes 0 to 2.
        ReDim Key(2)

        Dim strRequeteRibAvecMandatRCUR As String = ""

        '$8711
        If AccesModule.NumeroSerie.SEPADebitDirect Then
            strRequeteRibAvecMandatRCUR = "SELECT * FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, MANDAT, SOCIETE_DESTINATAIRE WHERE " & _
                     " SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND " & _
                     " DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST AND " & _
                     " MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE AND " & _
                     " MANDAT.ETAT_MANDAT='RCUR' AND " & _
                     " SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ";"
            objDTRib = BaseDeDonnees.RecupererDonneesBase(strRequeteRibAvecMandatRCUR, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Boucle l'ensemble du filtre positif
        For Ligne = 0 To objDataTableApres.Rows.Count - 1

            ' Set de la clé de recherche
            Key(0) = objDataTableApres.Rows(Ligne)(16)
            ' Grid columns 16, 22 and 7 are read as ID_DEST, DOD_CODE and DEST_REPERE, by position
            ' in the grid's table.
            Key(1) = objDataTableApres.Rows(Ligne)(22)
            Key(2) = objDataTableApres.Rows(Ligne)(7)

            ' si ligne en cours
            j = objDataView.Find(Key)
            ' The debtor is no longer linked to that account in that group (message 8123).
            If j < 0 Then
                AlerteAfficherMessage(8123, "", "", "")
                Return False
            End If

            'Verification prélèvement RIB destinataire a un mandat 
            If Not IsNothing(objDTRib) Then

                lignes = objDTRib.Select("DOD_IBAN='" & DebitDirect.SEPAConvertirRIB(objDataTableApres.Rows(Ligne).Item("PRE_CB").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_CG").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_COMPTE").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_CLERIB").ToString, "FR") & "'")

                If lignes.Length > 0 AndAlso resultSortieMessage = DialogResult.None Then
                    resultSortieMessage = AlerteAfficherMessage(6939, "", "", "")

                    If resultSortieMessage = DialogResult.No Then
                        Return False
                    End If
                End If
            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' Test des prelevements à transformer en remise, cas des prelev nés de la gen auto
    ''' </summary>
    ''' <returns>Vrai si tout se passe bien</returns>
    ''' <remarks></remarks>
    Public Function PrelevementsTestAvantRemiseGenerationAuto() As Boolean
        ' blinValid : true si le test ne rencontre en défaut
        Dim blnValid As Boolean = True
        Dim strRequeteSQL As String

        Dim intResult As Boolean
        Dim Ligne As Integer
        Dim intDerniereLigne As Integer
        Dim i As Integer
        ' déclaration des ressources internes
        Dim objDataTableAvant = New DataTable
        Dim objDataTableApres = New DataTable
        Dim objDataTableTop = New DataTable

        Dim objDTRib As DataTable = Nothing
        Dim lignes() As DataRow = Nothing
        Dim resultSortieMessage As DialogResult = DialogResult.None

        i = 0

        objDataTableAvant = DataGrid1.DataGridRecupererTable
        ' A copy again, so the zero-amount removal does not touch the grid.
        objDataTableApres = objDataTableAvant.Copy
        ' sup des montants 0

        intDerniereLigne = objDataTableApres.Rows.Count - 1
        ' Same zero-amount removal as in PrelevementsTestAvantRemisePrelGroupes.
        For Ligne = 0 To intDerniereLigne
            If CDbl(objDataTableApres.Rows(Ligne)("PRE_MONTANT")) = 0 Then
                objDataTableApres.Rows(Ligne).Delete()
                objDataTableApres.AcceptChanges()
                Ligne -= 1
                intDerniereLigne -= 1
            End If
            If intDerniereLigne = Ligne Then Exit For
        Next
        ' s'il n'y a que des montants car, sortir court
        If objDataTableApres.Rows.Count <= 0 Then
            ' Msg de confirm
            AlerteAfficherMessage(8417, "", "", "")
            Return False
        End If

        intResult = 0

        Dim strRequeteRibAvecMandatRCUR As String = ""

        '$8711
        If AccesModule.NumeroSerie.SEPADebitDirect Then
            strRequeteRibAvecMandatRCUR = "SELECT * FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, MANDAT, SOCIETE_DESTINATAIRE WHERE " & _
                     " SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND " & _
                     " DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST AND " & _
                     " MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE AND " & _
                     " MANDAT.ETAT_MANDAT='RCUR' AND " & _
                     " SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ";"
            objDTRib = BaseDeDonnees.RecupererDonneesBase(strRequeteRibAvecMandatRCUR, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        End If
        ' Boucle l'ensemble du filtre positif


        For Ligne = 0 To objDataTableApres.Rows.Count - 1

            ' Grid columns 16, 22 and 7 give debtor, account and group. Only automatic links
            ' (DEST_AUTO -1) are searched.
            strRequeteSQL = "SELECT DEST_TOP_DATE from REPERE_DESTINATAIRE  WHERE ID_DEST = " & objDataTableApres.Rows(Ligne).Item(16).ToString & " AND DOD_CODE = " & objDataTableApres.Rows(Ligne).Item(22).ToString & "  AND DEST_REPERE = '" & Replace(objDataTableApres.Rows(Ligne).Item(7).ToString, "'", "''") & "'  AND DEST_AUTO = -1 ;"

            objDataTableTop = Nothing
            objDataTableTop = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)


            ' No automatic link left for that row (message 8104).
            If objDataTableTop.Rows.Count = 0 Then
                AlerteAfficherMessage(8104, "", "", "")
                Return False
            End If

            ' A null DEST_TOP_DATE skips the date comparison.
            If Not objDataTableTop.Rows(0).Item(0) Is DBNull.Value Then
                If DirectCast(objDataTableTop.Rows(0).Item(0), Date) >= DirectCast(objDataTableApres.Rows(Ligne).Item(6), Date) Then
                    AlerteAfficherMessage(8814, "", "", "")
                    Return False
                End If
            End If

            '$8711
            'Verification prélèvement RIB destinataire a un mandat 
            If Not IsNothing(objDTRib) Then

                lignes = objDTRib.Select("DOD_IBAN='" & DebitDirect.SEPAConvertirRIB(objDataTableApres.Rows(Ligne).Item("PRE_CB").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_CG").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_COMPTE").ToString _
                                                                          & objDataTableApres.Rows(Ligne).Item("PRE_CLERIB").ToString, "FR") & "'")

                If lignes.Length > 0 AndAlso resultSortieMessage = DialogResult.None Then
                    resultSortieMessage = AlerteAfficherMessage(6939, "", "", "")

                    If resultSortieMessage = DialogResult.No Then
                        Return False
                    End If
                End If
            End If
        Next


        Return True
    End Function

    ''' <summary>
    ''' Writes the remittance file and settles a conflict with an existing file of the same name.
    ''' strDonneesSociete needs exactly 6 entries: 0 file name, 1 company name, 3, 4 and 5 header
    ''' fields. blnAnnulation is set to True only when the user cancels the conflict dialog.
    ''' </summary>
    Public Function PrelevementsGestionRemise(ByVal intIdCompte As Integer, ByVal TableATraiter As DataTable, ByVal strDonneesSociete() As String, ByVal strTypePrelevement As String, ByVal strNumEmeteur As String, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing, Optional ByVal blnPoserQuestion As Boolean = True, Optional ByVal blnAddPieceJointe As Boolean = False, Optional ByVal strPathPieceJointe As String = Nothing, Optional ByVal strCommentairePieceJointe As String = Nothing, Optional ByRef blnAnnulation As Boolean = False) As Boolean
        ' Exit Function returns False, the default value.
        If strDonneesSociete.Length <> 6 Then Exit Function

        Dim FichierRemise As GestionFichier
        Dim blnDebit, blnResultat As Boolean

        ' Nom de fichier
        If gstrNomFichierRemise Is Nothing Then gstrNomFichierRemise = strDonneesSociete(0) & ".AVP"

        ' The header, detail and total writers each open their own GestionFichier from
        ' gstrCheminRemises and gstrNomFichierRemise. They all write to whatever those globals
        ' name at that moment.
        FichierRemise = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)

        blnDebit = True

        Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise()

        ' An existing file either triggers the conflict dialog or, with blnPoserQuestion False, is
        ' appended to.
        If FichierRemise.TestFichierExist() Then

            If blnPoserQuestion = True Then
                ' avec le formulaire : FormConflitCreationRemise, on choisit de modifier
                ' la remise en cours, de créer une nouvelle remise ou d'annuler 
                Dim listeRemise As String
                listeRemise = Nothing
                Using objForm As New FormConflitCreationRemise(gstrNomFichierRemise, True)
                    ' With IsAuto the dialog is not shown and ChoixRemise is read as it is.
                    If objForm.IsAuto = False Then objForm.ShowDialog()

                    listeRemise = objForm.ChoixRemise

                    ' The global is changed so the header, detail and total writers also use the
                    ' new name.
                    If listeRemise = "CREATE" Then gstrNomFichierRemise = objForm.NouveauNomFichier
                End Using


                ' Nothing means the user cancelled.
                If listeRemise Is Nothing Then
                    blnAnnulation = True
                    Return False
                Else
                    ' "ADD" appends to the existing file, which is restored from its backup if
                    ' writing fails.
                    If listeRemise = "ADD" Then
                        blnDebit = True
                    Else
                        ' "DELETE" writes the file as a new one, which is deleted if writing
                        ' fails.
                        If listeRemise = "DELETE" Then
                            blnDebit = False
                        Else

                            ' Fichier Remise
                            FichierRemise = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                            Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise()

                            ' "CREATE": a file with the new name is created and written as new.
                            FichierRemise.CreerFichier()
                            blnResultat = PrelevementsCreerRemise(FichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypePrelevement, strNumEmeteur, DateDeRemise, strReferenceRemise, False)

                            '#CA element créé
                            If blnResultat Then
                                'X18 
                                ' Gestion ajout piece Jointe
                                If blnAddPieceJointe Then
                                    TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                                End If

                            End If
                            ' #CA Fin

                            Return blnResultat

                        End If
                    End If
                End If
            Else
                ' Without a question an existing file is always appended to.
                blnDebit = True
            End If

            If blnDebit Then

                ' True for blnRemiseExistante: on failure the previous content is restored rather
                ' than the file deleted.
                blnResultat = PrelevementsCreerRemise(FichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypePrelevement, strNumEmeteur, DateDeRemise, strReferenceRemise, True)

                '#CA element modifié avec succès
                If blnResultat Then
                    'X18 
                    ' Gestion ajout piece Jointe
                    If blnAddPieceJointe Then
                        TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If

                End If
                ' #CA Fin

                Return blnResultat

            Else

                ' Written as a new file.
                blnResultat = PrelevementsCreerRemise(FichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypePrelevement, strNumEmeteur, DateDeRemise, strReferenceRemise, False)

                '#CA element créé
                If blnResultat Then
                    'X18 
                    ' Gestion ajout piece Jointe
                    If blnAddPieceJointe Then
                        TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If

                End If
                ' #CA Fin

                Return blnResultat

            End If

        Else

            ' Fichier Remise
            FichierRemise.CreerFichier()
            ' No file yet: created and written as new.
            blnResultat = PrelevementsCreerRemise(FichierRemise, TableATraiter, strDonneesSociete, intIdCompte, strTypePrelevement, strNumEmeteur, DateDeRemise, strReferenceRemise, False)

            '#CA element créé
            If blnResultat Then
                'X18 
                ' Gestion ajout piece Jointe
                If blnAddPieceJointe Then
                    TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                End If

            End If
            ' #CA Fin

            Return blnResultat
        End If

    End Function

    ''' <summary>
    ''' Fonction de création de la remise au format Cyberlettre +
    ''' </summary>
    ''' <param name="FichierRemise">Remise de prélèvement à créer</param>
    ''' <param name="intIdCompte">Identifiant du compte bancaire</param>
    ''' <param name="strTypePrelevement">Code du type de prélèvement</param>
    ''' <param name="strNumEmeteur">Numéro de l'émetteur</param>
    ''' <param name="DateDeRemise">Date à laquelle est créée la remise</param>
    ''' <returns>Vrai ou Faux</returns>
    ''' <remarks></remarks>
    Private Function PrelevementsCreerRemise(ByRef FichierRemise As GestionFichier, ByVal TableATraiter As DataTable, ByVal strDonneesSociete() As String, ByVal intIdCompte As Integer, ByVal strTypePrelevement As String, ByVal strNumEmeteur As String, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing, Optional ByVal blnRemiseExistante As Boolean = False) As Boolean
        ' Header, detail, then total, each only if the previous step succeeded. The order matters
        ' because the total record writes the sum built by the detail step.
        Dim blnResultat As Boolean = True
        Dim strMessage As String = Nothing
        ' Creation du fichier de remise
        Try
            ' An existing file is not created again, so appended records follow its previous
            ' content.
            If Not blnRemiseExistante Then
                If Not FichierRemise.CreerFichier() Then
                    AlerteAfficherMessage(8400, FichierRemise.RecupererCheminFichierRemise(), "", "")
                    ' Abandon dans cette situation
                    Return False
                End If
            End If

            ' Creation de l'entete 
            If blnResultat Then blnResultat = PrelevementsCreerEnteteRemise(strDonneesSociete, intIdCompte, strTypePrelevement, strNumEmeteur, DateDeRemise, strReferenceRemise)

            ' Creation du détail de la remise
            If blnResultat Then blnResultat = PrelevementsCreerDetailRemise(TableATraiter, strTypePrelevement, strNumEmeteur)

            ' Creation du total de la remise
            If blnResultat Then blnResultat = PrelevementsCreerTotalRemise(strTypePrelevement, strNumEmeteur)

        Catch ex As Exception
            ' An exception becomes False, and its message goes into the cleanup alert.
            blnResultat = False
            strMessage = ex.Message
        Finally
            ' Cleanup runs for both a False step and an exception. strMessage stays Nothing when
            ' no exception occurred.
            If Not blnResultat Then
                dblTotalRemise = 0

                ' A new file is deleted. 8408 is shown if deleting fails, 8407 if it works.
                If Not blnRemiseExistante Then
                    If Not FichierRemise.SupprimeFichier() Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise(), strMessage, "")

                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise(), strMessage, "")
                    End If
                Else
                    ' An existing file is restored from its backup. 8410 is shown if restoring
                    ' fails, 8409 if it works.
                    If Not FichierRemise.RestaurerSauvegardeFichier() Then
                        AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise(), strMessage, "")
                    Else
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strMessage, "")
                    End If
                End If
            End If
        End Try

        Return blnResultat
    End Function

    ''' <summary>
    ''' Cree l'entete de la remise
    ''' </summary>
    ''' <param name="strDonneesSociete">Tableau contenant les données de la société pour la création de la remise</param>
    ''' <param name="intIdCompte">Identifiant du compte bancaire</param>
    ''' <param name="strTypePrelevement">Code du type de prélèvement</param>
    ''' <param name="strNumEmeteur">Numéro de l'émetteur</param>
    ''' <param name="DateDeRemise">Date à laquelle est créée la remise</param>
    ''' <returns>Vrai ou Faux</returns>
    ''' <remarks></remarks>
    Private Function PrelevementsCreerEnteteRemise(ByVal strDonneesSociete() As String, ByVal intIdCompte As Integer, ByVal strTypePrelevement As String, ByVal strNumEmeteur As String, ByVal DateDeRemise As Date, Optional ByVal strReferenceRemise As String = Nothing) As Boolean
        ' Writes the "03" header record. The padded widths after the type code add up to 158
        ' characters.
        Dim FichierRemise As GestionFichier = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim strLigne As String = ""

        ' Exit Function returns False.
        If strDonneesSociete.Length <> 6 Then Exit Function

        ' Debut du corps de l'entete
        strLigne &= "03"
        ' The type code is written unpadded, so its length shifts every later column.
        strLigne &= strTypePrelevement
        strLigne = strLigne & ComblerString("", False, " ", 8) ' 8 espaces
        strLigne = strLigne & ComblerString(strNumEmeteur, False, " ", 6) ' 6 espaces
        strLigne = strLigne & ComblerString("", False, " ", 7) ' 7 espaces
        ' Day and month plus the last digit of the year: day 05, month 03 and a year ending in 7
        ' give "05037".
        strLigne = strLigne & ComblerString(Format(DateDeRemise, "ddMM") & Right(DateDeRemise.Year, 1), False, " ", 5) ' 5 espaces
        strLigne = strLigne & ComblerString(strDonneesSociete(1), False, " ", 24) ' 24 espaces
        strLigne = strLigne & ComblerString(strReferenceRemise, False, " ", 7) ' 7 espaces
        strLigne = strLigne & ComblerString("", False, " ", 17) ' 17 espaces
        strLigne = strLigne & ComblerString("", False, " ", 2) ' 2 espaces
        strLigne = strLigne & "E"
        strLigne = strLigne & ComblerString("", False, " ", 5) ' 5 espaces
        strLigne = strLigne & ComblerString(strDonneesSociete(4), False, " ", 5) ' 5 espaces
        ' Filled with "0" rather than spaces, unlike the text fields.
        strLigne = strLigne & ComblerString(strDonneesSociete(5), True, "0", 11) ' 11 espaces
        strLigne = strLigne & ComblerString("", False, " ", 16) ' 16 espaces
        strLigne = strLigne & ComblerString("", False, " ", 31) ' 31 espaces
        ' Entries 3, 4 and 5 are placed in fixed columns. Entry 2 is not used in the header.
        strLigne = strLigne & ComblerString(strDonneesSociete(3), False, " ", 5) ' 5 espaces
        strLigne = strLigne & ComblerString("", False, " ", 6) ' 6 espaces

        'Creation du fichier de remise
        If Not FichierRemise.EcrireFichier(strLigne) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Fonction de création du détail de la remise
    ''' </summary>
    ''' <param name="strTypePrelevement">Code du type de prélèvement</param>
    ''' <param name="strNumEmeteur">Numéro de l'émetteur</param>
    ''' <returns>Vrai ou Faux</returns>
    ''' <remarks></remarks>
    Private Function PrelevementsCreerDetailRemise(ByVal TableATraiter As DataTable, ByVal strTypePrelevement As String, ByVal strNumEmeteur As String) As Boolean
        ' Writes one "06" record per row of TableATraiter, in table order.
        Dim FichierRemise As GestionFichier = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim strResultat As Boolean = False
        Dim strLigne As String
        Dim objLigneDeTable As DataRow


        For Each objLigneDeTable In TableATraiter.Rows

            ' Starts each record from an empty line.
            strLigne = Nothing
            strLigne &= "06"
            strLigne &= strTypePrelevement
            strLigne = strLigne & ComblerString("", False, " ", 8) ' 8 espaces
            strLigne = strLigne & ComblerString(strNumEmeteur, False, " ", 6) ' 6 espaces
            ' Null reference and label are replaced by "" in the caller's table itself, not only
            ' in the written line.
            If objLigneDeTable.Item("PRE_REF") Is DBNull.Value Then objLigneDeTable.Item("PRE_REF") = ""
            strLigne = strLigne & ComblerString(objLigneDeTable.Item("PRE_REF"), False, " ", 12) ' 12 espaces
            ' Modif pour 2001
            strLigne = strLigne & ComblerString(objLigneDeTable.Item("PRE_RS"), False, " ", 24) ' raison sociale
            strLigne = strLigne & ComblerString(objLigneDeTable.Item("PRE_AGENCE"), False, " ", 24) ' Agence
            ' PRE_CG, and PRE_CB below, are appended without padding. The columns only line up if
            ' these values already have their full length.
            strLigne = strLigne & ComblerString("", False, " ", 8) & objLigneDeTable.Item("PRE_CG").ToString ' 8 espaces(2 code Banque 5 code guichet 1 clé RIB)
            ' The account number is filled with "0" up to 11 characters.
            strLigne = strLigne & ComblerString(objLigneDeTable.Item("PRE_COMPTE"), True, "0", 11) ' Numéro de Compte
            ' Fin Modif pour 2001
            strLigne = strLigne & ComblerString(FormaterMontantRemise(CDbl(objLigneDeTable.Item("PRE_MONTANT")), 2), True, "0", 16) ' 16 espaces
            If objLigneDeTable.Item("PRE_LIBELLE") Is DBNull.Value Then objLigneDeTable.Item("PRE_LIBELLE") = ""
            strLigne = strLigne & ComblerString(objLigneDeTable.Item("PRE_LIBELLE"), False, " ", 31) ' 31 espaces
            ' Ajout du Code Banque
            strLigne = strLigne & objLigneDeTable.Item("PRE_CB").ToString
            strLigne = strLigne & ComblerString("", False, " ", 6) ' 6 espaces

            ' The total adds the same formatted amounts that are written in the records, so the
            ' "08" line matches them.
            dblTotalRemise = dblTotalRemise + FormaterMontantRemise(CDbl(objLigneDeTable.Item("PRE_MONTANT")), 2)

            'Creation du fichier de remise
            If Not FichierRemise.EcrireFichier(strLigne) Then
                ' The write result is recorded for each record, and writing goes on with the next
                ' rows.
                strResultat = True
            End If

        Next

        ' One failed write makes the whole step fail.
        If strResultat Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Fonction de création du total de la remise
    ''' </summary>
    ''' <param name="strTypePrelevement">Code du type de prélèvement</param>
    ''' <param name="strNumEmeteur">Numéro de l'émetteur</param>
    ''' <returns>Vrai ou Faux</returns>
    ''' <remarks></remarks>
    Private Function PrelevementsCreerTotalRemise(ByVal strTypePrelevement As String, ByVal strNumEmeteur As String) As Boolean

        ' Writes the "08" total record with the same layout as a detail record. Only the amount
        ' field is filled.
        Dim FichierRemise As GestionFichier = New GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
        Dim strLigne As String = Nothing

        strLigne &= "08"
        strLigne &= strTypePrelevement
        strLigne = strLigne & ComblerString("", False, " ", 8) ' 8 espaces
        strLigne = strLigne & ComblerString(strNumEmeteur, False, " ", 6) ' 6 espaces
        strLigne = strLigne & ComblerString("", False, " ", 12) ' 12 espaces
        strLigne = strLigne & ComblerString("", False, " ", 24) ' 24 espaces
        strLigne = strLigne & ComblerString("", False, " ", 24) ' 24 espaces
        strLigne = strLigne & ComblerString("", False, " ", 8) ' 8 espaces
        strLigne = strLigne & ComblerString("", False, " ", 5) ' 5 espaces
        strLigne = strLigne & ComblerString("", False, " ", 11) ' 11 espaces
        ' The amount is written as dblTotalRemise.ToString, filled with "0" up to 16 characters.
        strLigne = strLigne & ComblerString(dblTotalRemise.ToString, True, "0", 16) ' 16 espaces
        strLigne = strLigne & ComblerString("", False, " ", 31) ' 31 espaces
        strLigne = strLigne & ComblerString("", False, " ", 5) ' 5 espaces
        strLigne = strLigne & ComblerString("", False, " ", 6) ' 6 espaces
        ' Reset after the total record so the next remittance starts from 0.
        dblTotalRemise = 0

        'Creation du fichier de remise
        If Not FichierRemise.EcrireFichier(strLigne) Then
            Return False
        Else
            Return True
        End If

    End Function

#End Region

#Region "PurgeMaintenance"
    ''' <summary>
    ''' Removes group links whose account no longer exists, then recreates the placeholder of any
    ''' group that vanished. Each step is logged in lstRapport.
    ''' </summary>
    Public Sub MaintenancePrelevement(ByVal lstRapport As System.Text.StringBuilder)

        Dim Table As DataTable
        Dim Vue As DataView
        Dim nb As Integer
        Dim reqInsert As List(Of String)

        lstRapport.AppendLine(Now.ToString & " - Maintenance des bases du Module de Prélèvement")

        '-------------------------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------

        ' Chargement de la table des mensualités
        Table = BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT DEST_REPERE FROM REPERE_DESTINATAIRE", ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Suppression des données où il n'y a plus de compte en reférence
        nb = BaseDeDonnees.ExecuterRequete("DELETE FROM REPERE_DESTINATAIRE WHERE DOD_CODE NOT IN (SELECT DOD_CODE FROM DOMICILIATION_DESTINATAIRE)", ModulePrelevement.BDD, True, Nothing, True, -1, Nothing)

        ' nb is the number of deleted links. Placeholder rows carry DOD_CODE -100, so they are
        ' deleted too unless an account has that code, and are recreated below.
        If nb > 0 Then
            lstRapport.AppendLine(Now.ToString & " - Suppression de " & nb & " donnée" & Pluriel(nb, False) & " périmée" & Pluriel(nb, False))
        Else
            lstRapport.AppendLine(Now.ToString & " - Aucune suppression de données")
        End If

        '-------------------------------------------------------------------------------------------------------
        '-------------------------------------------------------------------------------------------------------

        ' Chargement de la liste des groupes de prélèvements
        Vue = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DISTINCT DEST_REPERE FROM REPERE_DESTINATAIRE", ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing), "", "DEST_REPERE", DataViewRowState.CurrentRows)

        ' Le tables sont elles identiques ?
        reqInsert = New List(Of String)
        ' Table holds the group names loaded before the delete and Vue the names after it. A name
        ' missing from Vue gets a new placeholder row. All inserts run in one transaction, which
        ' is empty when nothing is missing.
        For Each Row As DataRow In Table.Rows
            ' Vue is sorted on DEST_REPERE, which Find requires.
            If Vue.Find(Row.Item("DEST_REPERE")) = -1 Then
                ' Recréation d'un groupe qui manquerait
                reqInsert.Add("INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_MONNAIE, DEST_LIBELLE, DEST_REF, DEST_AUTO, DEST_PERIODICITE, DEST_PREMIER_AVP, DEST_NB_AVP, DEST_FIN_AVP, DEST_TOP_DATE ) " & _
                                      "VALUES ( " & -100 & ", " & -100 & ", '" & TransformeCStr(Row.Item("DEST_REPERE"), False, True) & "', '" & 0 & "', 'E', NULL, NULL, " & 0 & ", NULL, NULL, NULL, NULL, NULL );")
            End If
        Next

        ' Execution en transaction
        BaseDeDonnees.ExecuterTransaction(reqInsert, ModulePrelevement.BDD, Nothing)

    End Sub

#End Region

#End Region

End Module
