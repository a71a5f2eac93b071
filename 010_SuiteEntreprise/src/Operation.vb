''' <summary>
''' Base for placement operations that each fill a DataTable row and expose a count and group.
''' </summary>
Public MustInherit Class Operation

    MustOverride Overloads Function ToDataRow(ByRef dt As System.Data.DataTable, Optional ByVal blnResume As Boolean = False) As System.Data.DataRow

    Public MustOverride Property NbAchat() As Integer

    Public MustOverride Property IdGroupe() As String

End Class
