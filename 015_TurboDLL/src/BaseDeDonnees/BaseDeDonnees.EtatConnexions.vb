Partial Public Module BaseDeDonnees

    ''' <summary>True when the shared connection of a base is open (the base has been opened and not closed since).</summary>
    Public Function TesterBaseOuverte(ByVal bdd As ListeBDD, Optional ByVal intIndice As Integer = -1) As Boolean
        SyncLock _verrouConnexions
            Dim cnx As DbConnection = Nothing
            Return _connexions.TryGetValue(CleConnexion(bdd, intIndice), cnx) AndAlso cnx.State = ConnectionState.Open
        End SyncLock
    End Function

    ''' <summary>
    ''' After a request failed on a base: with blnVerifier, its shared connection is checked at
    ''' once, and dropped when it no longer answers, so that the next request on the base opens a
    ''' new one (as gblnCheckConnectionState does before each request).
    ''' </summary>
    Public Sub ConnectioNeedToBeChecked(ByVal bdd As ListeBDD, ByVal blnVerifier As Boolean)
        If Not blnVerifier Then Return
        SyncLock _verrouConnexions
            Dim strCle As String = CleConnexion(bdd, -1)
            Dim cnx As DbConnection = Nothing
            If Not _connexions.TryGetValue(strCle, cnx) Then Return
            If cnx.State = ConnectionState.Open AndAlso ConnexionValide(cnx) Then Return
            _connexions.Remove(strCle)
            AnnulerTransaction(cnx)
            cnx.Dispose()
        End SyncLock
    End Sub

    ''' <summary>The shared connection of the companies' base (SE_SOCW).</summary>
    Public ReadOnly Property objConnSOC As OleDbConnection
        Get
            Return TryCast(RecupererObjConnBases(ListeBDD.SE_SOCW, False, -1), OleDbConnection)
        End Get
    End Property

    ''' <summary>The shared connection of the teletransmission base (SE_ETEW).</summary>
    Public ReadOnly Property objConnTRANS As OleDbConnection
        Get
            Return TryCast(RecupererObjConnBases(ListeBDD.SE_ETEW, False, -1), OleDbConnection)
        End Get
    End Property

End Module
