' Stands in for System.Data.OleDb.OleDbSchemaGuid: the schema rowsets that the code asks
' OleDbConnection.GetOleDbSchemaTable for (the tables and the columns of a database).
Public NotInheritable Class OleDbSchemaGuid

    Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")

    Private Sub New()
    End Sub

End Class
