Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' Reads a table into memory with its own request (strSQLMemoire, else the table's usual
    ''' one), unless it is there already; boolForcer reads it again. False when it can't be read.
    ''' </summary>
    Public Function InitialisationBase(ByVal table As ListeBDDMemoire, Optional ByVal objConnexion As Object = Nothing, Optional ByVal strSQLMemoire As String = Nothing, Optional ByVal boolForcer As Boolean = False) As Boolean
        SyncLock _tablesMemoire
            If _tablesMemoire.ContainsKey(table) AndAlso Not boolForcer Then Return True
            Dim dt As DataTable = RecupererDonneesBase(If(IsEmpty(strSQLMemoire), DefinitionMemoire(table), strSQLMemoire), CType(table, ListeBDD), False, objConnexion)
            If dt Is Nothing Then Return False
            _tablesMemoire(table) = dt
            Return True
        End SyncLock
    End Function

End Module
