' Stand-in for DevExpress.XtraReports.UI.CalculatedField: a field of a report computed from an
' expression over the other fields ("'Client : '+[CLI_CODE]", "Iif([X] == '1', 'A', '')").
Namespace DevExpress.XtraReports.UI
    Public Class CalculatedField
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal dataSource As Object, ByVal dataMember As String)
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        Public Property Expression As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public Property FieldType As FieldType = FieldType.None

        Public Event GetValue As GetValueEventHandler

        ' The value for the row being printed by the given report.
        Friend Function Evaluate(ByVal report As XtraReportBase) As Object
            Dim e As New GetValueEventArgs(report, Nothing)
            If Not String.IsNullOrEmpty(Expression) Then
                e.Value = CriteriaEvaluator.Evaluate(Expression, Function(field) report.GetCurrentColumnValue(field), report)
            End If
            RaiseEvent GetValue(Me, e)
            Return e.Value
        End Function
    End Class
End Namespace
