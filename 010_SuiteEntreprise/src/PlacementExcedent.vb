''' <summary>
''' Shared helpers for excess-cash placements. They convert durations, payment modes and deposit
''' types between enums, codes and French labels, and they define the columns of the solution and
''' summary tables. They also compute break-even dates and simple interest. The labels feed the
''' names and comments the operation classes write. Unknown inputs fall back to a default instead of
''' throwing.
''' </summary>
Public Module PlacementExcedent

    Public Enum TypePlacementExcedent
        DepotTerme
        Sicav
    End Enum

    ''' <summary>
    ''' Any interval other than Day or Month is worded as years. For example, 1 with Day gives "1
    ''' jour", 3 with Day gives "3 jours", and 6 with Month gives "6 mois". Zero or negative
    ''' durations stay singular.
    ''' </summary>
    Public Function DureeToString(ByVal intDuree As Integer, ByVal pas As DateInterval) As String
        Dim strDuree As String = intDuree

        If pas = DateInterval.Day Then
            strDuree += " jour" & If(intDuree > 1, "s", "")
        ElseIf pas = DateInterval.Month Then
            strDuree += " mois"
        Else
            strDuree += " an" & If(intDuree > 1, "s", "")
        End If

        Return strDuree
    End Function

    ''' <summary>
    ''' Compares against the exact enum member names "Day", "Month" and "Year". Any other text,
    ''' including other DateInterval names, falls back to Day.
    ''' </summary>
    Public Function DateIntervalNameToDateInterval(ByVal strDateName As String) As DateInterval
        If strDateName = DateInterval.Day.ToString Then
            Return DateInterval.Day
        ElseIf strDateName = DateInterval.Month.ToString Then
            Return DateInterval.Month
        ElseIf strDateName = DateInterval.Year.ToString Then
            Return DateInterval.Year
        End If

        Return DateInterval.Day
    End Function

    Public Function ModeVersementToString(ByVal intModeVersement As Integer) As String
        Select Case intModeVersement
            Case DepotATerme.ModeVersementDAT.VersementAnnuel
                Return "annuel"
            Case DepotATerme.ModeVersementDAT.VersementATerme
                Return "à terme"
            Case DepotATerme.ModeVersementDAT.VersementMensuel
                Return "mensuel"
            Case DepotATerme.ModeVersementDAT.VersementSemestriel
                Return "semestriel"
            Case DepotATerme.ModeVersementDAT.VersementTrimestriel
                Return "trimestriel"
        End Select

        Return ""
    End Function

    Public Function TypeDepotATermeToNom(ByVal typeDepot As DepotATerme.TypeDepotTerme, Optional ByVal blnShort As Boolean = False) As String
        Select Case typeDepot
            Case DepotATerme.TypeDepotTerme.CDN
                If blnShort Then
                    Return "CDN"
                Else
                    Return "Certificat de Dépôt Négociable"
                End If
            Case DepotATerme.TypeDepotTerme.BMT
                If blnShort Then
                    Return "BMT"
                Else
                    Return "Bon à Moyen Terme Négociable"
                End If
            Case DepotATerme.TypeDepotTerme.DAT
                If blnShort Then
                    Return "DAT"
                Else
                    Return "Dépôt À Terme"
                End If
        End Select

        Return ""
    End Function

    Public Function TypeDepotATermeToNom(ByVal strTypeDepot As String) As String
        Select Case strTypeDepot
            Case "CDN"
                Return "Certificat de Dépôt Négociable"
            Case "BMT"
                Return "Bon à Moyen Terme Négociable"
            Case "DAT"
                Return "Dépôt À Terme"
        End Select

        Return ""
    End Function

    ''' <summary>
    ''' Unknown codes map to DAT, so a bad code cannot be told apart from a real DAT.
    ''' </summary>
    Public Function TypeDepotATermeToEnum(ByVal strTypeDepot As String) As DepotATerme.TypeDepotTerme
        Select Case strTypeDepot
            Case "CDN"
                Return DepotATerme.TypeDepotTerme.CDN
            Case "BMT"
                Return DepotATerme.TypeDepotTerme.BMT
            Case "DAT"
                Return DepotATerme.TypeDepotTerme.DAT
        End Select

        Return DepotATerme.TypeDepotTerme.DAT
    End Function

    ''' <summary>
    ''' With no fees the purchase date is returned. Otherwise the result counts from the current
    ''' time, not from the purchase date.
    ''' </summary>
    Public Function CalculDateRentabilite(ByVal sol As SolutionPlacement) As Date
        If sol.Frais = 0 Then
            Return sol.DateDAchat
        Else
            Dim cout As Decimal = sol.Frais * sol.NbDispo
            Dim nbJour As Integer = 0
            Dim argument As Decimal = sol.Prix + cout

            ' Solves Prix·(1+Taux)^n = Prix + Frais·NbDispo for n days, with Taux acting as a
            ' per-day rate. For example, Prix 100, Frais 1, NbDispo 10 and Taux 0.01 give
            ' log(1.1)/log(1.01) ≈ 9.58, which rounds to 10 days.
            Dim nb As Decimal = Math.Log10(CDbl(argument / sol.Prix)) / Math.Log10(CDbl(1 + sol.Taux))
            nbJour = Math.Round(nb, MidpointRounding.AwayFromZero)

            Return Now.AddDays(nbJour)
        End If
    End Function

    ''' <summary>
    ''' Clearing the columns first keeps repeated calls from adding duplicate columns.
    ''' </summary>
    Public Sub InitialisationStructureTableSolutionPlacement(ByRef dtRes As DataTable)
        dtRes.Columns.Clear()

        dtRes.Columns.Add("ID_SICAV", GetType(Integer))
        dtRes.Columns.Add("NOM_SICAV", GetType(String))
        dtRes.Columns.Add("PRIX", GetType(Decimal))
        dtRes.Columns.Add("CODE_VALEUR", GetType(String))
        dtRes.Columns.Add("TAUX", GetType(Decimal))
        dtRes.Columns.Add("FRAIS", GetType(Decimal))
        dtRes.Columns.Add("NOTE_R", GetType(Decimal))
        dtRes.Columns.Add("NB_DISPO", GetType(Integer))
        dtRes.Columns.Add("DATE_RENTABILITE", GetType(Date))
        dtRes.Columns.Add("RENTABLE", GetType(Boolean))
        dtRes.Columns.Add("ID_GROUPE", GetType(Integer))
    End Sub

    ''' <summary>
    ''' The summary layout that the operations' ToDataRow fills. The operations do not fill
    ''' SOLDE_VALEUR_PREV or SOLDE_APRES_PLACEMENT.
    ''' </summary>
    Public Sub InitialisationStructureTableResumePlacement(ByRef dtRes As DataTable)
        dtRes.Columns.Clear()

        dtRes.Columns.Add("ID", GetType(Integer))
        dtRes.Columns.Add("ID_GROUPE", GetType(Integer))
        dtRes.Columns.Add("ID_PLACEMENT", GetType(String))
        dtRes.Columns.Add("TYPE_PLACEMENT", GetType(String))
        dtRes.Columns.Add("NAME", GetType(String))
        dtRes.Columns.Add("MONTANT", GetType(Decimal))
        dtRes.Columns.Add("SOLDE_VALEUR_PREV", GetType(Decimal))
        dtRes.Columns.Add("SOLDE_APRES_PLACEMENT", GetType(Decimal))
        dtRes.Columns.Add("COMMENTAIRE", GetType(String))
    End Sub

    ''' <summary>
    ''' Simple interest on a 365-day year, plus the capital when blnInteretUniquement is False. For
    ''' example, 3 percent on 10000 over 73 days gives 0.03·10000·73/365 = 60. A non-positive rate
    ''' or capital returns 0, even when the capital would otherwise be added.
    ''' </summary>
    Public Function CalculInteretDat(ByVal decTaux As Decimal, ByVal decCapital As Decimal, ByVal dtOuverture As Date, ByVal dtCloture As Date, Optional ByVal blnTauxEnPourcent As Boolean = True, Optional ByVal blnInteretUniquement As Boolean = True) As Decimal
        If decTaux <= 0 OrElse decCapital <= 0 Then Return 0

        If blnTauxEnPourcent Then decTaux /= 100

        Dim intQ As Integer = DateDiff(DateInterval.Day, dtOuverture, dtCloture)

        Return decTaux * decCapital * intQ / 365 + If(blnInteretUniquement, 0, decCapital)
    End Function

End Module
