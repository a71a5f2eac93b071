' Finds the lowest running balance reached when entry amounts are added one by one to a starting
' balance, over a window of days. The constructor stores the dates, starting balance, overdraft
' amount and entries table. ThreadLoop then computes the minimum, which callers read through
' SoldeMinimalConstate afterwards.
Imports System.Data.OleDb
Imports TurboDLL

Public Class ThreadAnalysePrevisionnel
#Region "Variables de classe"
    Private strDosCode As String = Nothing
    ''' <summary>
    ''' Until ThreadLoop runs, SoldeMinimalConstate returns this large starting value.
    ''' </summary>
    Private decSoldeMin As Decimal = 99999999999999D
    Private decMontantDecouvert As Decimal = Nothing
    Private dtDebutAnalyse As Date = Nothing
    Private decLastSolde As Decimal = Nothing
    Private dtDateDernierReleve As Date = Nothing
    Private dtEcritures As DataTable = Nothing
    Private dtFinAnalyse As Date = Nothing
#End Region

#Region "Constructeur"
    Public Sub New(ByVal strDosCodePP As String, ByVal dtDebutAnalysePP As Date, ByVal decMontantDecouvertPP As Decimal, ByVal decLastSoldePP As Decimal, ByVal dtDernierSolde As Date, ByVal dtFinAnalysePP As Date, ByRef dtEcrituresPP As DataTable)
        strDosCode = strDosCodePP
        dtDebutAnalyse = dtDebutAnalysePP
        decMontantDecouvert = decMontantDecouvertPP
        decLastSolde = decLastSoldePP
        dtDateDernierReleve = dtDernierSolde
        ' Only the table reference is kept, so rows added to it before ThreadLoop runs are
        ' included.
        dtEcritures = dtEcrituresPP
        dtFinAnalyse = dtFinAnalysePP
    End Sub
#End Region

#Region "Loop"
    Public Sub ThreadLoop()
        '------------------------------------------------------------
        'Principe d'analyse
        ' Ici on ne fera pas une analyse jour par jour complète
        ' car ce serait trop long d'autant plus que le code ne comporte
        ' pas de raccourcis (tansfert de module à module trop lourd)
        '------------------------------------------------------------
        decSoldeMin = decLastSolde
        ' If the last statement date is after the analysis start, no entries are walked and the
        ' minimum stays equal to the starting balance.
        If dtDateDernierReleve <= dtDebutAnalyse Then
            Dim decSoldeEnCours As Decimal = decLastSolde
            Dim dtDateEnCours As Date = dtDateDernierReleve
            Dim drEcriture As DataRow
            ' Each row counts as one day in table order: add its amount, update the minimum, then
            ' advance the date.
            For Each drEcriture In dtEcritures.Rows
                decSoldeEnCours = decSoldeEnCours + TurboDLL.General.TransformeCDec(drEcriture("ECR_MONTANT_TRANSMIS"), 0)
                If decSoldeEnCours < decSoldeMin Then decSoldeMin = decSoldeEnCours
                dtDateEnCours = dtDateEnCours.AddDays(1)
                ' The row that reaches the end date is still counted. Example: statement on day 1,
                ' end on day 4, balance 100, amounts -30, +10, -50 gives 70, 80, 30, so the
                ' minimum is 30.
                If dtDateEnCours >= dtFinAnalyse Then Exit Sub
            Next
        End If
    End Sub
#End Region

#Region "Properties"
    Public Property SoldeMinimalConstate() As Decimal
        Get
            Return decSoldeMin
        End Get
        Set(ByVal Value As Decimal)
            decSoldeMin = Value
        End Set
    End Property
    Public Property MontantDecouvert() As Decimal
        Get
            Return decMontantDecouvert
        End Get
        Set(ByVal Value As Decimal)
            decMontantDecouvert = Value
        End Set
    End Property
#End Region
End Class
