Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' True while only the French banks are wanted in memory: InitialisationBase then reads the
    ''' SWIFT directory's banks of France alone when no request is given.
    ''' </summary>
    Public gblnOnlyFR As Boolean = False

    ''' <summary>
    ''' Reads a table into memory now, from strSQLMemoire when given (a part of the table, such as
    ''' the banks of some countries), else from its own request. A table already in memory is
    ''' kept unless boolForcer or a request is given. linkedColumn is not used: the searches
    ''' index the rows by the fields they name.
    ''' </summary>
    Public Sub InitialisationBase(ByVal table As ListeBDDMemoire, Optional ByVal linkedColumn() As String = Nothing, Optional ByVal strSQLMemoire As String = Nothing, Optional ByVal boolForcer As Boolean = False)
        Try
            SyncLock _tablesMemoire
                If _tablesMemoire.ContainsKey(table) AndAlso Not boolForcer AndAlso IsEmpty(strSQLMemoire) Then Return
                Dim strRequete As String = strSQLMemoire
                If IsEmpty(strRequete) AndAlso gblnOnlyFR AndAlso table = ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque Then
                    strRequete = "SELECT * FROM BANQUE WHERE IbanCountryCode = '" & Crypter("FR").Replace("'", "''") & "'"
                End If
                If IsEmpty(strRequete) Then strRequete = DefinitionMemoire(table)
                Dim dt As DataTable = RecupererDonneesBase(strRequete, CType(table, ListeBDD))
                If dt IsNot Nothing Then _tablesMemoire(table) = dt
            End SyncLock
        Catch ex As Exception
            AddErreurSev2ToLog("InitialisationBase > " & table.ToString() & " : " & ex.Message)
        End Try
    End Sub

End Module
