Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' The shared connection of the direct debits' base (SE_PREW), which the import closes before
    ''' working on the base by itself; the next use opens it again. An unopened connection when the
    ''' base can't be opened.
    ''' </summary>
    Public ReadOnly Property objConnPREL As DbConnection
        Get
            Return If(TryCast(RecupererObjConnBases(ListeBDD.SE_PREW), DbConnection), New OleDbConnection())
        End Get
    End Property

End Module
