' Stands in for Microsoft.Office.Interop.Access.Dao.DatabaseTypeEnum: the options of
' DBEngine.CompactDatabase (file version, encryption), kept for the callers; the SQLite files carry
' neither.
Namespace Microsoft.Office.Interop.Access.Dao

    Public Enum DatabaseTypeEnum
        dbDecrypt = 4
        dbVersion40 = 64
    End Enum

End Namespace
