' Stand-in for DevExpress.Data.Filtering.CriteriaToWhereClauseHelper: turns a criterion into the
' text of a DataView.RowFilter ("" for no criterion). The stand-in's criteria are held in that
' syntax already.
Namespace DevExpress.Data.Filtering
    Public NotInheritable Class CriteriaToWhereClauseHelper
        Public Shared Function GetDataSetWhere(ByVal criteria As CriteriaOperator) As String
            If criteria Is Nothing Then Return ""
            Return criteria.ToString()
        End Function
    End Class
End Namespace
