Partial Public Module BaseDeDonnees

    ''' <summary>The transaction pending on each shared connection (OuvrirTransaction) and the
    ''' number of requests it holds.</summary>
    Private ReadOnly _transactions As New Dictionary(Of DbConnection, DbTransaction)
    Private ReadOnly _nbRequetesTransaction As New Dictionary(Of DbConnection, Long)

    Private Function TransactionEnCours(ByVal cnx As DbConnection) As DbTransaction
        SyncLock _transactions
            Dim tr As DbTransaction = Nothing
            If Not _transactions.TryGetValue(cnx, tr) Then Return Nothing
            ' A transaction that its caller committed or rolled back itself is over.
            If tr.Connection Is Nothing Then
                _transactions.Remove(cnx)
                _nbRequetesTransaction.Remove(cnx)
                Return Nothing
            End If
            Return tr
        End SyncLock
    End Function

    Private Sub AnnulerTransaction(ByVal cnx As DbConnection)
        Dim tr As DbTransaction = TransactionEnCours(cnx)
        If tr Is Nothing Then Return
        SyncLock _transactions
            _transactions.Remove(cnx)
            _nbRequetesTransaction.Remove(cnx)
        End SyncLock
        Try
            tr.Rollback()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the requests together: all are written or none. On a base with a pending transaction
    ''' (OuvrirTransaction), they join it and its commit writes them. Returns the number of rows
    ''' written, -1 when a request fails (the error goes to the error log).
    ''' </summary>
    Public Function ExecuterTransaction(ByVal requetesSQL As IEnumerable(Of String), ByVal bdd As ListeBDD, Optional ByVal lstParametres As IList = Nothing) As Integer
        Dim cnx As DbConnection = Nothing
        Try
            cnx = CType(RecupererObjConnBases(bdd, False, -1), DbConnection)
            If cnx Is Nothing Then Throw New InvalidOperationException("La base " & NomFichierBase(bdd) & " ne peut pas être ouverte.")
        Catch ex As Exception
            AddErreurSev2ToLog("ExecuterTransaction > " & ex.Message)
            Return -1
        End Try
        Return ExecuterTransaction(requetesSQL, cnx, lstParametres)
    End Function

    ''' <summary>As ExecuterTransaction, on the connection given (an open one, on a base of
    ''' another folder for instance).</summary>
    Public Function ExecuterTransaction(ByVal requetesSQL As IEnumerable(Of String), ByVal cnx As DbConnection, Optional ByVal lstParametres As IList = Nothing) As Integer
        Dim strRequeteEnCours As String = ""
        Try
            If cnx.State <> ConnectionState.Open Then cnx.Open()
            SyncLock cnx
                Dim trEnCours As DbTransaction = TransactionEnCours(cnx)
                Dim tr As DbTransaction = If(trEnCours, cnx.BeginTransaction())
                Dim intTotal As Integer = 0
                Dim intRequete As Integer = 0
                Try
                    For Each strRequete As String In requetesSQL
                        strRequeteEnCours = strRequete
                        If IsEmpty(strRequete) Then Continue For
                        Dim lstParametresRequete As Object = If(lstParametres IsNot Nothing AndAlso intRequete < lstParametres.Count, lstParametres(intRequete), Nothing)
                        Using cmd As DbCommand = CreerCommande(cnx, strRequete, tr, lstParametresRequete)
                            intTotal += cmd.ExecuteNonQuery()
                        End Using
                        intRequete += 1
                    Next
                    If trEnCours Is Nothing Then tr.Commit()
                Catch
                    If trEnCours Is Nothing Then tr.Rollback()
                    Throw
                Finally
                    If trEnCours Is Nothing Then tr.Dispose()
                End Try
                Return intTotal
            End SyncLock
        Catch ex As Exception
            AddErreurSev2ToLog("ExecuterTransaction > " & ex.Message & " > Requête : " & strRequeteEnCours)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Starts a transaction on the base: the requests that follow on it (AddRequeteTransaction,
    ''' ExecuterRequete...) are written together by CommitTransaction.
    ''' </summary>
    Public Function OuvrirTransaction(ByVal bdd As ListeBDD) As Boolean
        Try
            Dim cnx As DbConnection = CType(RecupererObjConnBases(bdd, False, -1), DbConnection)
            If cnx Is Nothing Then Return False
            SyncLock _transactions
                If Not _transactions.ContainsKey(cnx) Then
                    _transactions(cnx) = cnx.BeginTransaction()
                    _nbRequetesTransaction(cnx) = 0
                End If
            End SyncLock
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("OuvrirTransaction > " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a request in the base's transaction, starting one when none is pending; past
    ''' LIMIT_NB_TRANSACTION requests the transaction is committed and the next one started. False
    ''' when the request fails (strLog then holds the error).
    ''' </summary>
    Public Function AddRequeteTransaction(ByVal strRequeteSQL As String, ByVal bdd As ListeBDD, Optional ByVal blnAfficherMessage As Boolean = True, Optional ByRef strLog As String = "", Optional ByVal objConnexion As Object = Nothing, Optional ByVal lstParametres As Object = Nothing) As Boolean
        Try
            If Not OuvrirTransaction(bdd) Then Throw New InvalidOperationException("La base " & NomFichierBase(bdd) & " ne peut pas être ouverte.")
            Dim cnx As DbConnection = CType(RecupererObjConnBases(bdd, False, -1), DbConnection)
            SyncLock cnx
                Using cmd As DbCommand = CreerCommande(cnx, strRequeteSQL, Nothing, lstParametres)
                    cmd.ExecuteNonQuery()
                End Using
                Dim lngNombre As Long
                SyncLock _transactions
                    lngNombre = _nbRequetesTransaction(cnx) + 1
                    _nbRequetesTransaction(cnx) = lngNombre
                End SyncLock
                If lngNombre >= LIMIT_NB_TRANSACTION Then
                    CommitTransaction(bdd)
                    OuvrirTransaction(bdd)
                End If
            End SyncLock
            Return True
        Catch ex As Exception
            strLog = ex.Message
            AddErreurSev2ToLog("AddRequeteTransaction > " & ex.Message & " > Requête : " & strRequeteSQL)
            If blnAfficherMessage Then Alerte1.AlerteAfficherMessage(8108, strRequeteSQL & vbCrLf & ex.Message, "")
            Return False
        End Try
    End Function

    ''' <summary>Writes the base's pending transaction (True when there is none).</summary>
    Public Function CommitTransaction(ByVal bdd As ListeBDD) As Boolean
        Dim cnx As DbConnection = CType(RecupererObjConnBases(bdd, False, -1), DbConnection)
        If cnx Is Nothing Then Return False
        Dim tr As DbTransaction = TransactionEnCours(cnx)
        If tr Is Nothing Then Return True
        SyncLock _transactions
            _transactions.Remove(cnx)
            _nbRequetesTransaction.Remove(cnx)
        End SyncLock
        Try
            tr.Commit()
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("CommitTransaction > " & ex.Message)
            Try
                tr.Rollback()
            Catch
            End Try
            Return False
        End Try
    End Function

    ''' <summary>The transaction pending on the base (an OleDbTransaction, or SqlTransaction on SQL
    ''' Server), Nothing when none.</summary>
    Public Function RecupererTransaction(ByVal bdd As ListeBDD) As Object
        Dim cnx As DbConnection = CType(RecupererObjConnBases(bdd, False, -1), DbConnection)
        If cnx Is Nothing Then Return Nothing
        Return TransactionEnCours(cnx)
    End Function

End Module
