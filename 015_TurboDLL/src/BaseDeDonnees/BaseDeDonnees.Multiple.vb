Partial Public Module BaseDeDonnees

    ''' <summary>The number of requests of a block of ExecuterRequeteMultiple.</summary>
    Private Const NB_REQUETES_PAR_BLOC As Integer = 20

    ''' <summary>
    ''' Runs many requests by blocks of 20, each block in one transaction, as an SQL Server base
    ''' wants them (the statements' balances write hundreds of rows at once). Returns the number of
    ''' rows written, -1 as soon as a block fails (the blocks before it stay written).
    ''' </summary>
    Public Function ExecuterRequeteMultiple(ByVal requetesSQL As IEnumerable(Of String), ByVal bdd As ListeBDD) As Integer
        Dim intTotal As Integer = 0
        Dim lstBloc As New List(Of String)
        For Each strRequete As String In requetesSQL
            lstBloc.Add(strRequete)
            If lstBloc.Count = NB_REQUETES_PAR_BLOC Then
                Dim intBloc As Integer = ExecuterTransaction(lstBloc, bdd)
                If intBloc = -1 Then Return -1
                intTotal += intBloc
                lstBloc = New List(Of String)
            End If
        Next
        If lstBloc.Count > 0 Then
            Dim intBloc As Integer = ExecuterTransaction(lstBloc, bdd)
            If intBloc = -1 Then Return -1
            intTotal += intBloc
        End If
        Return intTotal
    End Function

    ''' <summary>Every row of a request, in its order; Nothing when it fails.</summary>
    Public Function RecupererDonneesTabDataRow(ByVal strRequeteSQL As String, Optional ByVal bdd As ListeBDD = Nothing, Optional ByVal objConnexion As Object = Nothing, Optional ByVal Isolation As Boolean = False, Optional ByVal intIndice As Integer = -1, Optional ByVal objTransaction As Object = Nothing, Optional ByVal lstParametres As Object = Nothing) As List(Of DataRow)
        Dim dt As DataTable = RecupererDonneesBase(strRequeteSQL, bdd, Isolation, objConnexion, intIndice, objTransaction, lstParametres)
        If dt Is Nothing Then Return Nothing
        Return dt.Rows.Cast(Of DataRow)().ToList()
    End Function

    Private _dvCoursDevises As DataView

    ''' <summary>
    ''' The exchange rates of the currencies (DEVISE of SE_PaysDevise), read once and kept; the
    ''' rates screen sets it to Nothing when it changes them, so that they are read again.
    ''' </summary>
    Public Property DataView_COURS_DEVISES As DataView
        Get
            If _dvCoursDevises Is Nothing Then
                Dim dt As DataTable = RecupererDonneesBase("SELECT * FROM DEVISE", ListeBDD.PAYSDEVISE, False, Nothing, -1, Nothing, Nothing)
                If dt IsNot Nothing Then _dvCoursDevises = New DataView(dt, "", "DEV_ISO_DEVISE", DataViewRowState.CurrentRows)
            End If
            Return _dvCoursDevises
        End Get
        Set(ByVal value As DataView)
            _dvCoursDevises = value
        End Set
    End Property

End Module
