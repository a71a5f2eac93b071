' Stand-in for DevExpress.Data.Filtering.CriteriaOperator: a filter criterion. The stand-in grid
' writes its filters in the syntax of DataView.RowFilter, so the criterion keeps that text.
Namespace DevExpress.Data.Filtering
    Public Class CriteriaOperator
        Private ReadOnly mTexte As String

        Public Sub New(ByVal texte As String)
            mTexte = If(texte, "")
        End Sub

        Public Overrides Function ToString() As String
            Return mTexte
        End Function
    End Class
End Namespace
