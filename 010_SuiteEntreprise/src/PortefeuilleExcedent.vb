' Keeps a portfolio of SICAV placement solutions, split by group id, together with the operations
' pending on them. The DataTable constructor loads the solutions. PlacerMonArgentAuMieux buys or
' sells units for one group and may add one term deposit, and the Update, Replace and Supprimer
' methods let callers edit the pending operations. Placement snapshots the group's holdings,
' changes NbDispo in place, then diffs against the snapshot in BuildOperations to record
' subscriptions and redemptions. Operations keep accumulating in listOperation until
' CleanOperations, and Save reloads the solutions from the PORTEFEUILLE_SOLUTION table, applies
' the pending SICAV operations and saves each solution.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Public Class PortefeuilleExcedent

    Private strCompteTitre As String 'Compte titre associé
    Private listSolutionPlacement As New List(Of SolutionPlacement) 'Liste des solutions de placement associées au portefeuille

    ''' <summary>
    ''' Filled only by the DataTable constructor, with a Clone of each loaded solution, so later
    ''' NbDispo changes on the live list do not reach these copies.
    ''' </summary>
    Private listSolutionPlacementOrigin As New List(Of SolutionPlacement)

    Private listDepotATerme As New List(Of DepotATerme)

    ''' <summary>
    ''' Set to True only when the constructor received a table that passed IsValid; exposed through
    ''' AEteConstruitDepuisUneTable.
    ''' </summary>
    Private blnAEteConstruitDepuisUneTable As Boolean = False

    Private dtSource As System.Data.DataTable = Nothing
    ''' <summary>
    ''' Records the direction of the last price sort done by TriListPrix; a list with fewer than two
    ''' items leaves it unchanged.
    ''' </summary>
    Private lastTri As Tri = Tri.None

    ''' <summary>
    ''' Mixes OperationExcedent (SICAV buys and sells) and OperationDepot (term deposits), told
    ''' apart by exact runtime type; nothing here clears it except CleanOperations, so repeated
    ''' placements append to it.
    ''' </summary>
    Private listOperation As New List(Of Operation)

    ''' <summary>
    ''' Market value NbDispo × Prix summed over all loaded solutions, computed once in the
    ''' constructor and never refreshed afterwards.
    ''' </summary>
    Private decEncours As Decimal = 0

    ''' <summary>
    ''' Keyed by group id: the amount last passed to PlacerMonArgentAuMieux for that group,
    ''' overwritten on each call.
    ''' </summary>
    Private decSommeDisponibleDepart As New Hashtable
    ''' <summary>
    ''' Snapshot of one group's holdings taken at the start of PlacerMonArgentAuMieux;
    ''' BuildOperations compares the live list against it, so it must be set before BuildOperations
    ''' runs.
    ''' </summary>
    Private saveMiniPort As MiniPortefeuille = Nothing
    ''' <summary>
    ''' Keyed by group id: the leftover amount computed at the end of PlacerMonArgentAuMieux, read
    ''' back through the default property SommeDisponible.
    ''' </summary>
    Private decSommeDisponiblePourPlacement As New Hashtable


    Public Sub New()
        blnAEteConstruitDepuisUneTable = False
        strCompteTitre = ""
        dtSource = Nothing
    End Sub


    ''' <summary>
    ''' Builds one SolutionPlacement per row, so the table must carry the eight columns IsValid
    ''' checks. An invalid or Nothing table leaves an empty portfolio with the flag False and raises
    ''' no error.
    ''' </summary>
    Public Sub New(ByVal dt As System.Data.DataTable)

        If IsValid(dt) = True Then
            Dim dtDetailsTable As System.Data.DataTable = RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            For Each objRow As System.Data.DataRow In dt.Rows
                Dim objSolution As New SolutionPlacement(objRow)


                listSolutionPlacement.Add(objSolution)
                listSolutionPlacementOrigin.Add(objSolution.Clone)

            Next
            ' Encours is summed before CleanSolutionDePlacement merges expired solutions; merging
            ' only moves units between entries, so the total value stays the same when prices
            ' match.
            decEncours = 0
            For Each objS As SolutionPlacement In listSolutionPlacement
                decEncours += objS.NbDispo * objS.Prix
            Next

            dtSource = dt
            blnAEteConstruitDepuisUneTable = True
            ' Cleaning runs after dtSource and the flag are set, so every portfolio built from a
            ' table starts with expired non-rentable solutions already merged.
            CleanSolutionDePlacement()
        Else
            listSolutionPlacement = New List(Of SolutionPlacement)
            strCompteTitre = ""
            blnAEteConstruitDepuisUneTable = False
            dtSource = Nothing
        End If
    End Sub

#Region "Géré | Visibilité"
    ''' <summary>
    ''' The three overloads chain from row to table to column collection; a Nothing row, or a row
    ''' with no table, gives False before any column is checked.
    ''' </summary>
    Public Shared Function IsValid(ByVal dr As System.Data.DataRow) As Boolean
        If dr Is Nothing Then Return False
        If dr.Table Is Nothing Then Return False

        Return IsValid(dr.Table.Columns)
    End Function

    Public Shared Function IsValid(ByVal dt As System.Data.DataTable) As Boolean
        If dt Is Nothing Then Return False

        Return IsValid(dt.Columns)
    End Function

    Public Shared Function IsValid(ByVal columns As System.Data.DataColumnCollection) As Boolean
        ' Only the presence of the column names is checked, not their types or values; an empty
        ' table with these columns is valid.
        Dim Required As String() = {"ID_SICAV", "NOM_SICAV", "PRIX", "CODE_VALEUR", "TAUX", "FRAIS", "NOTE_R", "NB_DISPO"}
        For Each strRequired As String In Required
            If columns.Contains(strRequired) = False Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Builds a fresh table in the layout for the requested kind and fills it with operations whose
    ''' runtime type is exactly OperationExcedent or OperationDepot. Subclasses therefore do not
    ''' match, and any other kind returns Nothing.
    ''' </summary>
    Public Function OperationsToDataTable(ByVal typePlacement As PlacementExcedent.TypePlacementExcedent) As System.Data.DataTable
        Dim dt As System.Data.DataTable
        Select Case typePlacement
            Case PlacementExcedent.TypePlacementExcedent.Sicav
                dt = New System.Data.DataTable
                dt.Columns.Add(New DataColumn("ID_SICAV"))
                dt.Columns.Add(New DataColumn("NOM_SICAV"))
                dt.Columns.Add(New DataColumn("PRIX", GetType(Decimal)))
                dt.Columns.Add(New DataColumn("TYPE_OPE"))
                dt.Columns.Add(New DataColumn("NB_ACHAT"))
                dt.Columns.Add(New DataColumn("CODE_VALEUR"))
                dt.Columns.Add(New DataColumn("MONTANT", GetType(Decimal)))
                dt.Columns.Add(New DataColumn("FRAIS", GetType(Decimal)))
                dt.Columns.Add(New DataColumn("ID_GROUPE", GetType(Integer)))

                For Each ope As Operation In listOperation
                    If ope.GetType Is GetType(OperationExcedent) Then
                        ' Each operation fills a row shaped by the table passed in, so the column
                        ' names above must match what ToDataRow writes.
                        dt.Rows.Add(ope.ToDataRow(dt, False))
                    End If

                Next

                Return dt
            Case PlacementExcedent.TypePlacementExcedent.DepotTerme
                dt = New System.Data.DataTable
                dt.Columns.Add(New DataColumn("ID_DEPOT"))
                dt.Columns.Add(New DataColumn("TYPE_DEPOT"))
                dt.Columns.Add(New DataColumn("CAPITAL", GetType(Decimal)))
                dt.Columns.Add(New DataColumn("DUREE", GetType(Integer)))
                dt.Columns.Add(New DataColumn("DATE_DEBUT", GetType(Date)))
                dt.Columns.Add(New DataColumn("TAUX", GetType(Decimal)))
                dt.Columns.Add(New DataColumn("MODE_VERSEMENT", GetType(Integer)))
                dt.Columns.Add(New DataColumn("DUREE_PAS"))
                dt.Columns.Add(New DataColumn("ID_GROUPE", GetType(Integer)))

                For Each ope As Operation In listOperation
                    If ope.GetType Is GetType(OperationDepot) Then
                        dt.Rows.Add(ope.ToDataRow(dt, False))
                    End If

                Next

                Return dt
            Case Else
                Return Nothing
        End Select
    End Function


#End Region

#Region "Gestion Placement de l'argent"


    ''' <summary>
    ''' Places or withdraws money for the group whose id is in drv("ID"). The row view must also
    ''' hold the distribution, minimum amount, minimum duration and DOS_CPT_PLACEMENT columns read
    ''' below. A positive sum buys SICAV units, while zero or a negative sum sells them. Term
    ''' deposits are then tried with the DAT share, and the resulting operations are appended to
    ''' listOperation.
    ''' </summary>
    Public Sub PlacerMonArgentAuMieux(ByVal decSommeDisponible As Decimal, ByRef drv As System.Data.DataRowView)
        'Appel a la méthode pour placer l'argent du portefeuille
        Dim intIdGroupe As Integer = drv("ID").ToString


        ' Add fails on a key that is already present, so an existing key is overwritten instead;
        ' the same pattern is used for decSommeDisponiblePourPlacement at the end.
        If decSommeDisponibleDepart.ContainsKey(intIdGroupe) = False Then
            decSommeDisponibleDepart.Add(intIdGroupe, decSommeDisponible)
        Else
            decSommeDisponibleDepart(intIdGroupe) = decSommeDisponible
        End If




        'la premiere fois on sauvegarde la solution de départ
        saveMiniPort = ToMiniPorteFeuille(intIdGroupe)


        ' Any value other than "POURCENTAGE" leaves all three shares equal to the full sum. With
        ' POURCENTAGE, 10000 at 60 % SICAV and 40 % DAT gives 6000 and 4000, and the BMT share
        ' stays at 10000.
        Dim strTypeReparition As String = drv("TYPE_REPARTITION").ToString

        Dim decSommeDisponibleSicav As Decimal = decSommeDisponible
        Dim decSommeDisponibleBMT As Decimal = decSommeDisponible
        Dim decSommeDisponibleDAT As Decimal = decSommeDisponible

        Select Case strTypeReparition
            Case "POURCENTAGE"
                decSommeDisponibleSicav = decSommeDisponible * (TransformeCDec(drv("PRC_REPARTITION_SICAV"), 0) / 100)
                decSommeDisponibleDAT = decSommeDisponible * (TransformeCDec(drv("PRC_REPARTITION_DAT_BMT_CDN"), 0) / 100)

        End Select

        ' A negative sum is carried only by the SICAV share. Zeroing the DAT share keeps the
        ' term-deposit block below from running as long as the minimums are not negative.
        If decSommeDisponible < 0 Then

            decSommeDisponibleSicav = decSommeDisponible
            decSommeDisponibleBMT = 0D
            decSommeDisponibleDAT = 0D


        End If
        ' Zero goes to the selling branch, where nothing can be sold, so no units change.
        If decSommeDisponible > 0 Then
            ' TriListPrix(True) swaps whenever the earlier price is lower, which leaves the list
            ' in descending order. The greedy buy therefore fills the dearest parts first.
            ' Example: 6000 with prices 2500, 1000 and 300 buys 2 at 2500, then 1 at 1000, and
            ' leaves 0.
            TriListPrix(True) 'on trie la liste du + cher au - cher
            For Each sol As SolutionPlacement In listSolutionPlacement
                If sol.IdGroupe = intIdGroupe Then
                    ' Math.Floor returns a Decimal that is narrowed to Integer here; a solution
                    ' priced at zero raises a division-by-zero error.
                    Dim intNbAChat As Integer = Math.Floor(decSommeDisponibleSicav / sol.Prix)
                    If intNbAChat > 0 Then
                        decSommeDisponibleSicav -= sol.Prix * intNbAChat
                        With sol
                            .NbDispo += intNbAChat
                        End With
                    End If
                End If

            Next


        Else


            ' Sorting ascending sells the cheapest parts first. The sign is flipped so the share
            ' becomes the amount still to raise.
            TriListPrix(False) 'on trie la liste du - cher au + cher
            decSommeDisponibleSicav *= -1
            For Each sol As SolutionPlacement In listSolutionPlacement
                If sol.IdGroupe = intIdGroupe Then
                    Dim intNbAVendre As Integer = Math.Floor(decSommeDisponibleSicav / sol.Prix)

                    If intNbAVendre > 0 Then
                        ' The sale is capped at the units held. Example: raising 1300 at price 300
                        ' with 2 units held sells 2, and 700 is still needed.
                        decSommeDisponibleSicav -= sol.Prix * (If(intNbAVendre > sol.NbDispo, sol.NbDispo, intNbAVendre))
                        With sol
                            .NbDispo -= If(intNbAVendre > sol.NbDispo, sol.NbDispo, intNbAVendre)
                        End With


                    End If
                End If
            Next

            ' Second pass: if money is still needed and a part costs more than that remainder, one
            ' unit of the first such part in ascending order is sold. The remaining amount is not
            ' reduced by that sale.
            For Each sol As SolutionPlacement In listSolutionPlacement
                If sol.IdGroupe = intIdGroupe Then

                    If decSommeDisponibleSicav > 0 AndAlso sol.Prix > decSommeDisponibleSicav AndAlso sol.NbDispo > 0 Then

                        'on garde l'argent car on peut pas rien vendre

                        Dim intNbAGarder As Integer = 1
                        With sol
                            .NbDispo -= intNbAGarder
                        End With

                        Exit For

                    End If
                End If
            Next


        End If

        'Gestion
        'Placer son argent dans un Depot à terme 
        'Ici il y a plusieurs possibilité : BMT , CDN et DAT

        Dim decCDNMontantMin As Decimal = TransformeCDec(drv("CDN_MONTANT_MIN"), 0)
        ' Minimum durations are converted to days through Trésorerie.NbPasToJour from each
        ' product's duration and step columns.
        Dim intCDNNbJourMin As Integer = Trésorerie.NbPasToJour(drv("CDN_DUREE_MIN"), (drv("CDN_DUREE_PAS")))

        Dim decBMTMontantMin As Decimal = TransformeCDec(drv("BMT_MONTANT_MIN"), 0D)

        Dim intBMTNbJourMin As Integer = Trésorerie.NbPasToJour(drv("BMT_DUREE_MIN"), (drv("BMT_DUREE_PAS")))

        Dim decDATMontantMin As Decimal = TransformeCDec(drv("DAT_MONTANT_MIN"), 0)
        Dim intDATNbJourMin As Integer = Trésorerie.NbPasToJour(drv("DAT_DUREE_MIN"), (drv("DAT_DUREE_PAS")))

        Dim decLimit As Decimal = Trésorerie.LimiteSoldeDosCode(drv("DOS_CPT_PLACEMENT"))

        Dim objDep As DepotATerme = Nothing


        ' The forecast is looked at only when the DAT share exceeds at least one of the three
        ' minimums.
        If decSommeDisponibleDAT > decCDNMontantMin OrElse decSommeDisponibleDAT > decBMTMontantMin OrElse decSommeDisponibleDAT > decDATMontantMin Then


            Dim dtPrevient As System.Data.DataTable

            'Calcul du Nbe de jour avant l'échéance
            Dim intNbJour As Integer = 0

            Dim dblx As Boolean = False

            ' The account code is formatted as an invariant-culture Decimal so the SQL text never
            ' receives a comma decimal separator. Only forecast entries dated after now are read,
            ' in value-date order.
            dtPrevient = RecupererDonneesBase("SELECT * FROM ECRITURE WHERE DOS_CODE = " & CDec(drv("DOS_CPT_PLACEMENT")).ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND ECR_PREV = True AND ECR_DATEVAL > " & TurboDLL.General.FormaterDate(Now, False) & " ORDER BY ECR_DATEVAL ASC", ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            ' Starting from the first entry's date means the first row never counts as a change of
            ' date. With no rows the loop does not run, dblx stays False and the DAT share is
            ' unchanged.
            Dim dateEcheance As Date = If(dtPrevient.Rows.Count > 0, dtPrevient.Rows.Item(0)("ECR_DATEVAL"), Date.MinValue)

            Dim decEntre As Decimal
            decEntre = decSommeDisponibleDAT
            Dim decEventuellementEntre As Decimal = decSommeDisponibleDAT
            ' Walks the forecast entries grouped by value date. Amounts on the current date
            ' are added to decEntre exactly as stored, so outgoing entries must be negative to
            ' lower it. At each change of date, if the running total is below decLimit the
            ' walk stops and dblx is set. Otherwise intNbJour becomes the number of days from
            ' today to the new date.
            For Each dr As System.Data.DataRow In dtPrevient.Rows
                If TransformeCDateTime(dr.Item("ECR_DATEVAL")).Date <> dateEcheance.Date Then
                    If decEntre < decLimit Then
                        dblx = True
                        Exit For
                    End If

                    intNbJour = (TransformeCDateTime(dr.Item("ECR_DATEVAL")).Date - Now.Date).Days
                    dateEcheance = TransformeCDateTime(dr.Item("ECR_DATEVAL")).Date
                    decEventuellementEntre = decSommeDisponibleDAT
                End If
                decEntre += TransformeCDec(dr.Item("ECR_MONTANT_TRANSMIS"), 0D)
            Next


            ' Example with a share of 5000 and a limit of 1000, and entries of -1000 on D1, -3500
            ' on D2 and any amount on D3. At D2 the total 4000 passes, intNbJour becomes the days
            ' to D2 and the total drops to 500. At D3, 500 is below 1000, so dblx is set and the
            ' share reverts to 5000.
            If dblx = True Then
                decSommeDisponibleDAT = decEventuellementEntre
            Else
                decSommeDisponibleDAT = decEntre

            End If

            ' When the walk did not stop, only the amount has to exceed the minimum. Otherwise a
            ' positive term is also needed, longer than the product's minimum days and accepted by
            ' the Trésorerie date check; for DAT, that check passes on any non-zero result.
            Dim blnPeutFaireCDN As Boolean = decSommeDisponibleDAT > decCDNMontantMin AndAlso (dblx = False OrElse (intNbJour > 0 AndAlso intCDNNbJourMin < intNbJour AndAlso Trésorerie.IsDateCDNValide(intNbJour) = True))

            Dim blnPeutFaireBMT As Boolean = decSommeDisponibleDAT > decBMTMontantMin AndAlso (dblx = False OrElse (intNbJour > 0 AndAlso intBMTNbJourMin < intNbJour AndAlso Trésorerie.IsDateBMTValide(intNbJour) = True))

            Dim blnPeutFaireDAT As Boolean = decSommeDisponibleDAT > decDATMontantMin AndAlso (dblx = False OrElse (intNbJour > 0 AndAlso intDATNbJourMin < intNbJour AndAlso Trésorerie.IsDateDATValide(intNbJour) <> 0))

            ' Without a stop, BMT is preferred, then DAT, both for a fixed 5 "AN"; CDN is never
            ' chosen in this branch.
            If dblx = False Then
                'on va chercher à placer en BMT
                If blnPeutFaireBMT = True Then

                    objDep = New DepotATerme(intIdGroupe, decSommeDisponibleDAT, 5, "AN", DepotATerme.TypeDepotTerme.BMT)

                ElseIf blnPeutFaireDAT = True Then

                    objDep = New DepotATerme(intIdGroupe, decSommeDisponibleDAT, 5, "AN", DepotATerme.TypeDepotTerme.DAT)

                End If
            Else
                Dim strMode As String = "JOUR"
                ' Terms from 32 to 1859 days become whole months of 31 days (40 days gives 1
                ' MOIS). Shorter or longer terms stay in days.
                If intNbJour > 31 AndAlso intNbJour < 1860 Then
                    intNbJour = Math.Floor(intNbJour / 31)
                    strMode = "MOIS"
                End If

                ' CDN is used only when BMT is not possible; otherwise BMT wins over DAT.
                If blnPeutFaireCDN = True AndAlso blnPeutFaireBMT = False Then

                    objDep = New DepotATerme(intIdGroupe, decSommeDisponibleDAT, intNbJour, strMode, DepotATerme.TypeDepotTerme.CDN)

                ElseIf blnPeutFaireBMT Then

                    objDep = New DepotATerme(intIdGroupe, decSommeDisponibleDAT, intNbJour, strMode, DepotATerme.TypeDepotTerme.BMT)


                ElseIf blnPeutFaireDAT = True Then

                    objDep = New DepotATerme(intIdGroupe, decSommeDisponibleDAT, intNbJour, strMode, DepotATerme.TypeDepotTerme.DAT)


                End If

            End If



        End If

        ' The SICAV operations are derived from the unit changes made above, before the deposit
        ' operation is appended.
        BuildOperations(intIdGroupe)

        If objDep IsNot Nothing Then
            listOperation.Add(New OperationDepot(objDep))
        End If

        ' Stores the BMT share minus the final DAT amount plus what is left of the SICAV share;
        ' SommeDisponible returns this value for the group.
        decSommeDisponible = decSommeDisponibleBMT - decSommeDisponibleDAT + decSommeDisponibleSicav

        If decSommeDisponiblePourPlacement.ContainsKey(intIdGroupe) = False Then
            decSommeDisponiblePourPlacement.Add(intIdGroupe, decSommeDisponible)
        Else
            decSommeDisponiblePourPlacement(intIdGroupe) = decSommeDisponible
        End If
    End Sub

#End Region

#Region "Structure de Comparaison"


    ''' <summary>
    ''' Copies the group's current solutions, then adds with zero units every solution returned for
    ''' the group by RecupererToutesSolutionsPlacementRenseignees whose Id is not anywhere in the
    ''' live list, whatever its group.
    ''' </summary>
    Private Function ToMiniPorteFeuille(ByVal intIdGroupe As Integer) As MiniPortefeuille
        Dim miniTmp As New MiniPortefeuille

        For Each sol As SolutionPlacement In listSolutionPlacement
            If sol.IdGroupe = intIdGroupe Then
                miniTmp.ListMiniSolution.Add(New MiniSolution(sol.Id, sol.Prix, sol.NbDispo))
            End If
        Next


        For Each sol As SolutionPlacement In SolutionPlacement.RecupererToutesSolutionsPlacementRenseignees(intIdGroupe, -1, "")
            Dim blnx As Boolean = False
            For Each s As SolutionPlacement In listSolutionPlacement
                If s.Id = sol.Id Then
                    blnx = True
                    Exit For
                End If
            Next
            If blnx = False Then
                miniTmp.ListMiniSolution.Add(New MiniSolution(sol.Id, sol.Prix, 0))
            End If
        Next

        Return miniTmp
    End Function

    ''' <summary>
    ''' For each live solution, takes the first snapshot entry with the same Id and a different unit
    ''' count. It records the absolute difference as a Souscription when units rose and as a Rachat
    ''' when they fell. Example: 3 units in the snapshot and 5 now gives a Souscription of 2.
    ''' saveMiniPort must be set before this runs.
    ''' </summary>
    Private Sub BuildOperations(ByVal intIdGroupe As Integer)
        For Each sol As SolutionPlacement In listSolutionPlacement
            For Each minisol As MiniSolution In saveMiniPort.ListMiniSolution
                If sol.Id = minisol.Id AndAlso sol.NbDispo <> minisol.NbDispo Then

                    listOperation.Add(New OperationExcedent(sol.Id, Math.Abs(sol.NbDispo - minisol.NbDispo), sol.Prix, IIf(minisol.NbDispo = sol.NbDispo, "Aucune opération", IIf(minisol.NbDispo < sol.NbDispo, "Souscription", "Rachat").ToString).ToString, sol.IdGroupe))
                    Exit For
                End If

            Next
        Next

    End Sub

#End Region
#Region "Classes pour Comparaison View"


    ''' <summary>
    ''' Lightweight holding snapshot used only for comparison. Clone copies each MiniSolution, so
    ''' the copy does not share entries with the source.
    ''' </summary>
    Private Class MiniPortefeuille
        Private listMiniSol As New List(Of MiniSolution)

        Public Function Clone() As MiniPortefeuille
            Dim miniTmp As New MiniPortefeuille

            For Each miniSol As MiniSolution In listMiniSol
                miniTmp.ListMiniSolution.Add(miniSol.Clone)
            Next

            Return miniTmp
        End Function

        Public Property ListMiniSolution As List(Of MiniSolution)
            Get
                Return listMiniSol
            End Get
            Set(ByVal value As List(Of MiniSolution))
                listMiniSol = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Stores only Id, price and unit count, so a later change to a SolutionPlacement leaves the
    ''' snapshot untouched.
    ''' </summary>
    Private Class MiniSolution
        Private strId As String
        Private decPrix As Decimal
        Private intNbDispo As Integer

        Public Sub New(ByVal strIdPP As String, ByVal decPrixPP As Decimal, ByVal intNbDispoPP As Integer)
            strId = strIdPP
            decPrix = decPrixPP
            intNbDispo = intNbDispoPP
        End Sub
        Public Function Clone() As MiniSolution
            Return New MiniSolution(strId, decPrix, intNbDispo)
        End Function

        Public Property Id As String
            Get
                Return strId

            End Get
            Set(ByVal value As String)
                strId = value
            End Set
        End Property

        Public Property Prix As Decimal
            Get
                Return decPrix

            End Get
            Set(ByVal value As Decimal)
                decPrix = value
            End Set
        End Property

        Public Property NbDispo As Integer
            Get
                Return intNbDispo
            End Get
            Set(ByVal value As Integer)
                intNbDispo = value
            End Set
        End Property
    End Class

#End Region

#Region "Update portefeuille donnee base"

    ''' <summary>
    ''' Order matters here. The current list is cleaned, UpdateFromOperation replaces it with a
    ''' fresh reload that has the pending SICAV operations applied, and only then is each solution
    ''' saved.
    ''' </summary>
    Public Sub Save()

        'remettre l'argent  
        'mettre a jour la liste dans la base
        'mettre à jour le tresort

        CleanSolutionDePlacement()
        ' Edits made to the in-memory solutions before this call are dropped by the reload; only
        ' the operations carry over.
        UpdateFromOperation()
        For Each dep As SolutionPlacement In listSolutionPlacement
            dep.Save()
        Next

    End Sub

    ''' <summary>
    ''' Walks the group's operations. A Souscription lowers the balance, any other SICAV sense
    ''' raises it, and every other operation is treated as a deposit whose capital is subtracted.
    ''' Example: 10000 with a 2500 Souscription, a 400 Rachat and a 5000 deposit gives 2900.
    ''' </summary>
    Public Function RecalculerSoldeComptePlacement(ByVal intIdGroupe As Integer, ByVal decSoldeInitial As Decimal) As Decimal


        For Each ope As Operation In listOperation
            If ope.IdGroupe = intIdGroupe Then

                If ope.GetType Is GetType(OperationExcedent) Then
                    Dim ope2 As OperationExcedent = TryCast(ope, OperationExcedent)

                    If ope2.SensOperation = "Souscription" Then
                        decSoldeInitial -= ope2.MontantTotal
                    Else
                        decSoldeInitial += ope2.MontantTotal
                    End If

                Else
                    Dim ope3 As OperationDepot = TryCast(ope, OperationDepot)

                    decSoldeInitial -= ope3.DepotConcerne.Capital

                End If
            End If
        Next

        Return decSoldeInitial

    End Function


#End Region

#Region "Mise à jour de la Donnée"
    ''' <summary>
    ''' Rows whose ID_SICAV is "-1" create and save new solutions, while other rows update and save
    ''' the first solution with the same Id. Ids that are not found are ignored. The table needs
    ''' ID_SICAV, NB_DISPO, ID_GROUPE and NOM_SICAV.
    ''' </summary>
    Public Sub UpdateMyList(ByVal dtNew As System.Data.DataTable)
        'plusieurs cas :
        ' on dit ID_SICAV = -1 => On ajoute la SICAV dans liste de fait
        ' on ne retrouve plus une SICAV


        For Each drNew As System.Data.DataRow In dtNew.Rows
            If drNew("ID_SICAV").ToString.Trim = "-1" Then
                'cas d'ajout d'une SICAV
                Dim solAjout As New SolutionPlacement(drNew)
                solAjout.IsRentable = True
                ' New solutions start as rentable and dated now; their unit count falls back to 0
                ' when NB_DISPO cannot be read as an integer.
                solAjout.DateDAchat = Now
                solAjout.DateDeRentabilite = Now
                solAjout.NbDispo = TransformeCInt(drNew("NB_DISPO"), 0)
                solAjout.Save()
                listSolutionPlacement.Add(solAjout)
            Else
                'cas d'update
                For Each sol As SolutionPlacement In listSolutionPlacement
                    If sol.Id = drNew("ID_SICAV").ToString Then
                        sol.UpdateValues(drNew)
                        sol.Save() 'on sauvegarde donc en base
                        Exit For
                    End If
                Next
            End If
        Next
        'cas de suppression d'une SICAV 

        For Each sol As SolutionPlacement In listSolutionPlacement
            ' A solution is matched by group and name, not by Id. Single quotes are doubled for
            ' the DataTable.Select filter, and a Nothing name compares as empty.
            Dim drNews() As System.Data.DataRow = dtNew.Select("ID_GROUPE=" & sol.IdGroupe & " AND NOM_SICAV='" & If(sol.Name, "").Replace("'", "''") & "'")
            If drNews.Length = 0 Then
                ' The call goes through sol.Remove; nothing here takes the object out of
                ' listSolutionPlacement.
                sol.Remove(sol.Id) 'on le supprime de la base.
            End If

        Next

    End Sub

    ''' <summary>
    ''' Gives every solution the same NbTotal, the sum of NbDispo over the whole list across all
    ''' groups; the cost grows with the square of the count.
    ''' </summary>
    Private Sub UpdateNbTotaux()

        For Each sol As SolutionPlacement In listSolutionPlacement
            sol.NbTotal = 0

            For Each sol2 As SolutionPlacement In listSolutionPlacement

                sol.NbTotal += sol2.NbDispo
            Next

        Next


    End Sub

    ''' <summary>
    ''' Matches each row to OperationExcedent entries by ID_PLACEMENT against IdSolution and updates
    ''' every match; a row with no match becomes a new operation. Operations left with zero units
    ''' are dropped afterwards.
    ''' </summary>
    Public Sub UpdateOperation(ByVal dtOperation As System.Data.DataTable)


        For Each drNewOpe As System.Data.DataRow In dtOperation.Rows

            Dim blnx As Boolean = False

            For Each ope1 As Operation In listOperation
                Dim ope As OperationExcedent = TryCast(ope1, OperationExcedent)
                ' TryCast gives Nothing for deposit operations, and AndAlso skips the Id
                ' comparison in that case.
                If ope1.GetType Is GetType(OperationExcedent) AndAlso drNewOpe("ID_PLACEMENT").ToString = ope.IdSolution Then

                    ope.Update(drNewOpe)
                    blnx = True
                End If

            Next

            If blnx = False Then
                listOperation.Add(New OperationExcedent(drNewOpe))

            End If
        Next

        CleanEmptyOperation()

    End Sub

    ''' <summary>
    ''' Updates the first SICAV operation with the same solution Id, or else appends a new
    ''' OperationExcedent built from the argument rather than the argument itself.
    ''' </summary>
    Public Sub UpdateOperation(ByVal ope As OperationExcedent)
        Dim blnx As Boolean = False
        For Each ope1 As Operation In listOperation
            Dim ope2 As OperationExcedent = TryCast(ope1, OperationExcedent)
            If ope1.GetType Is GetType(OperationExcedent) Then

                If ope.IdSolution = ope2.IdSolution Then
                    ope2.Update(ope)
                    blnx = True
                    Exit For
                End If
            End If
        Next

        If blnx = False Then
            listOperation.Add(New OperationExcedent(ope))
        End If

        CleanEmptyOperation()
    End Sub
    ''' <summary>
    ''' Unlike UpdateOperation, only the quantity and direction are overwritten. Since
    ''' CleanEmptyOperation follows, passing a zero quantity removes the operation.
    ''' </summary>
    Public Sub ReplaceOperation(ByVal ope As OperationExcedent)
        Dim blnx As Boolean = False
        For Each ope1 As Operation In listOperation
            Dim ope2 As OperationExcedent = TryCast(ope1, OperationExcedent)
            If ope1.GetType Is GetType(OperationExcedent) Then

                If ope.IdSolution = ope2.IdSolution Then

                    ope1.NbAchat = ope.NbAchat
                    ope2.SensOperation = ope.SensOperation
                    blnx = True
                    Exit For
                End If
            End If
        Next

        If blnx = False Then
            listOperation.Add(New OperationExcedent(ope))
        End If

        CleanEmptyOperation()
    End Sub


    ''' <summary>
    ''' ImportRow copies each solution's row into a table shaped by PlacementExcedent, matching
    ''' columns by name.
    ''' </summary>
    Public Function ToTable() As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        PlacementExcedent.InitialisationStructureTableSolutionPlacement(dt)
        For Each sol As SolutionPlacement In listSolutionPlacement
            dt.ImportRow(sol.ToDataRow)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Both SICAV and deposit operations are listed, shown by MONTANT from largest to smallest.
    ''' </summary>
    Public Function OperationToDataViewResume() As System.Data.DataView
        Dim dt As New System.Data.DataTable
        PlacementExcedent.InitialisationStructureTableResumePlacement(dt)
        For Each ope As Operation In listOperation
            dt.Rows.Add(ope.ToDataRow(dt, True))
        Next

        Return New System.Data.DataView(dt, "", "MONTANT DESC", DataViewRowState.CurrentRows)
    End Function

    ''' <summary>
    ''' Returns the first solution with this Id across all groups, or Nothing if there is none.
    ''' </summary>
    Public Function GetSolution(ByVal strId As String) As SolutionPlacement


        For Each sol As SolutionPlacement In listSolutionPlacement
            If sol.Id = strId Then
                Return sol
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Looks only among operations of the requested kind; an unknown kind or a missing Id returns
    ''' Nothing.
    ''' </summary>
    Public Function GetOperation(ByVal typePlac As PlacementExcedent.TypePlacementExcedent, ByVal strID As String) As Operation


        Select Case typePlac
            Case PlacementExcedent.TypePlacementExcedent.DepotTerme
                For Each ope As Operation In listOperation
                    If ope.GetType Is GetType(OperationDepot) AndAlso TryCast(ope, OperationDepot).DepotConcerne.ID = strID Then
                        Return ope
                    End If
                Next
            Case PlacementExcedent.TypePlacementExcedent.Sicav
                For Each ope As Operation In listOperation
                    If ope.GetType Is GetType(OperationExcedent) AndAlso TryCast(ope, OperationExcedent).IdSolution = strID Then
                        Return ope
                    End If
                Next
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the group's holding value to the starting balance. Example: 1000 plus 3 units at 200
    ''' gives 1600.
    ''' </summary>
    Public Function CalculNouveauSolde(ByVal decSoldeInitial As Decimal, ByVal intIdGroupe As Integer) As Decimal
        Dim retour As Decimal = decSoldeInitial

        For Each sol As SolutionPlacement In listSolutionPlacement
            If sol.IdGroupe = intIdGroupe Then
                retour += (sol.NbDispo * sol.Prix)
            End If

        Next

        Return retour
    End Function

#End Region

#Region "Structures de données"
    Private Enum Tri
        Rentabilite
        Prix_Croissant
        Prix_Decroissant
        None
    End Enum

    ''' <summary>
    ''' Scans all groups; on equal prices the earliest entry is kept, and an empty list returns
    ''' Nothing.
    ''' </summary>
    Public Function PartLaMoinsCher() As SolutionPlacement
        Dim moinsCher As SolutionPlacement = Nothing

        For Each sol As SolutionPlacement In listSolutionPlacement
            If moinsCher Is Nothing OrElse moinsCher.Prix > sol.Prix Then
                moinsCher = sol
            End If

        Next

        Return moinsCher

    End Function


    ''' <summary>
    ''' Bubble sort done in place until a full pass makes no swap. True gives descending prices and
    ''' False ascending. Equal prices are never swapped, so their order is kept. Example: 300, 2500,
    ''' 1000 with True becomes 2500, 1000, 300.
    ''' </summary>
    Public Sub TriListPrix(ByVal blnPrixCroissant As Boolean)
        If listSolutionPlacement.Count > 1 Then
            Dim blnContinue As Boolean = False
            Do
                blnContinue = False
                For index As Integer = 1 To listSolutionPlacement.Count - 1
                    If blnPrixCroissant = True AndAlso listSolutionPlacement(index - 1).Prix < listSolutionPlacement(index).Prix Then
                        'ok'
                    ElseIf blnPrixCroissant = False AndAlso listSolutionPlacement(index - 1).Prix > listSolutionPlacement(index).Prix Then
                        'ok'
                    Else
                        Continue For
                    End If
                    Dim solTmp As SolutionPlacement = listSolutionPlacement(index)
                    listSolutionPlacement(index) = listSolutionPlacement(index - 1)
                    listSolutionPlacement(index - 1) = solTmp

                    blnContinue = True
                Next
            Loop While blnContinue = True

            If blnPrixCroissant = True Then
                lastTri = Tri.Prix_Croissant
            Else
                lastTri = Tri.Prix_Decroissant
            End If

        End If

    End Sub

    ''' <summary>
    ''' No duplicate check is made; the same operation can be added twice.
    ''' </summary>
    Public Sub AddOperation(ByVal ope As Operation)
        listOperation.Add(ope)
    End Sub
    ''' <summary>
    ''' The match is removed after the loop, because changing a List during For Each throws
    ''' InvalidOperationException; only the first match goes.
    ''' </summary>
    Public Sub SupprimerOperation(ByVal typeOpe As PlacementExcedent.TypePlacementExcedent, ByVal strId As String)
        Dim ope3 As Operation = Nothing
        For Each ope As Operation In listOperation
            Select Case typeOpe
                Case PlacementExcedent.TypePlacementExcedent.Sicav
                    If ope.GetType Is GetType(OperationExcedent) AndAlso CType(ope, OperationExcedent).IdSolution = strId Then
                        ope3 = ope
                        Exit For
                    End If
                Case PlacementExcedent.TypePlacementExcedent.DepotTerme
                    If ope.GetType Is GetType(OperationDepot) AndAlso CType(ope, OperationDepot).DepotConcerne.ID = strId Then
                        ope3 = ope
                        Exit For
                    End If
            End Select
        Next
        If ope3 IsNot Nothing Then listOperation.Remove(ope3)
    End Sub

    Public Sub CleanOperations()
        listOperation.Clear()
    End Sub

    ''' <summary>
    ''' Collects first and removes after for the same enumeration reason; deposit operations are
    ''' never removed here.
    ''' </summary>
    Public Sub CleanEmptyOperation()
        Dim listOpeEmpty As New List(Of Operation)
        For Each ope As Operation In listOperation
            If ope.GetType Is GetType(OperationExcedent) Then
                If ope.NbAchat = 0 Then
                    listOpeEmpty.Add(ope)
                End If

            End If
        Next

        For Each ope As Operation In listOpeEmpty
            listOperation.Remove(ope)
        Next

    End Sub


#End Region

#Region "Gestion des solutions de placement au sein du portefeuille"
    ''' <summary>
    ''' Reloads every row of PORTEFEUILLE_SOLUTION through the table constructor, which also cleans
    ''' expired solutions. For each solution, the first SICAV operation with that Id and a positive
    ''' quantity is applied.
    ''' </summary>
    Private Sub UpdateFromOperation()
        Dim port2 As New PortefeuilleExcedent(RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing))
        listSolutionPlacement = port2.listSolutionPlacement

        For Each sol As SolutionPlacement In listSolutionPlacement
            For Each ope1 As Operation In listOperation
                Dim ope As OperationExcedent = TryCast(ope1, OperationExcedent)
                If ope IsNot Nothing AndAlso ope.IdSolution = sol.Id AndAlso ope.NbAchat > 0 Then
                    If ope.SensOperation = "Souscription" Then
                        sol.NbDispo += ope.NbAchat
                    ElseIf ope.SensOperation = "Rachat" Then
                        sol.NbDispo -= ope.NbAchat
                    End If
                    Exit For
                End If
            Next

        Next
    End Sub
    ''' <summary>
    ''' Non-rentable solutions whose date has passed are taken out. The units of each one are added
    ''' to a rentable solution with the same Id in any group; if no such solution exists, it is put
    ''' back at the end of the list marked rentable. Example: expired A with 4 units and rentable A
    ''' with 10 leave a single A holding 14.
    ''' </summary>
    Public Sub CleanSolutionDePlacement()
        'vérifier les solutions de placements non rentables et dont la date de rentabilité est atteinte
        Dim listSolDelete As New List(Of SolutionPlacement)
        For Each sol As SolutionPlacement In listSolutionPlacement
            If sol.IsRentable = False AndAlso sol.DateDeRentabilite <= Now Then
                listSolDelete.Add(sol)
            End If
        Next
        For Each sol As SolutionPlacement In listSolDelete
            listSolutionPlacement.Remove(sol)
        Next
        For Each sol As SolutionPlacement In listSolDelete
            Dim blnx As Boolean = False
            For Each sol2 As SolutionPlacement In listSolutionPlacement
                If sol2.IsRentable = True AndAlso sol2.Id = sol.Id Then
                    sol2.NbDispo += sol.NbDispo
                    blnx = True
                    Exit For
                End If
            Next
            If blnx = False Then
                sol.IsRentable = True

                listSolutionPlacement.Add(sol)
            End If
        Next
    End Sub


#End Region
#Region "Propriétés"
    Public Property CompteTitre() As String
        Get
            Return strCompteTitre
        End Get
        Set(ByVal value As String)
            strCompteTitre = value
        End Set
    End Property
    Public ReadOnly Property ListeSolutionDePlacement() As List(Of SolutionPlacement)
        Get
            Return listSolutionPlacement
        End Get
    End Property

    Public ReadOnly Property AEteConstruitDepuisUneTable() As Boolean
        Get
            Return blnAEteConstruitDepuisUneTable
        End Get
    End Property

    ''' <summary>
    ''' Sums units over every group; prices are not taken into account.
    ''' </summary>
    Public ReadOnly Property NbTotalSolutiondePlacementDisponible() As Integer
        Get
            Dim intRetour As Integer = 0
            For Each sol As SolutionPlacement In listSolutionPlacement
                intRetour += sol.NbDispo
            Next

            Return intRetour

        End Get
    End Property

    ''' <summary>
    ''' Default property. A group never placed gives Nothing from the Hashtable, which converts to
    ''' 0.
    ''' </summary>
    Default Public ReadOnly Property SommeDisponible(ByVal intIdGroupe As Integer) As Decimal
        Get


            Return decSommeDisponiblePourPlacement(intIdGroupe)

        End Get
    End Property

    Public ReadOnly Property Encours() As Decimal
        Get
            Return decEncours
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns distinct Ids in list order, so an Id present in several groups appears once.
    ''' </summary>
    Public Function ListeIdSolutionDePlacement() As List(Of String)
        Dim listRetour As New List(Of String)
        For Each sol As SolutionPlacement In listSolutionPlacement
            If listRetour.Contains(sol.Id) = False Then
                listRetour.Add(sol.Id)
            End If
        Next
        Return listRetour
    End Function

End Class
