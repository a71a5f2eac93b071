' Stands in for Microsoft.Office.Interop.Access.Dao.DBEngineClass, the class that the COM interop
' creates for DBEngine.
Namespace Microsoft.Office.Interop.Access.Dao

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

End Namespace
