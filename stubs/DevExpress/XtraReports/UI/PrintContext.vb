' Part of the XtraReports stand-in: what the plain renderer knows while it prints a band: the
' current row of each report level, read by the bindings of the controls.
Namespace DevExpress.XtraReports.UI
    Friend Class PrintContext
        ' The value that a binding gives for the row being printed.
        Public Function GetValue(ByVal control As XRControl, ByVal binding As XRBinding) As Object
            Dim report As XtraReportBase = control.Report
            If report Is Nothing Then Return Nothing
            If binding.DataSource IsNot Nothing AndAlso Not SameSource(report, binding.DataSource) Then
                ' A binding to another source reads its first row.
                Dim list As IList = ListBindingHelper.GetList(binding.DataSource, "")
                If list Is Nothing OrElse list.Count = 0 Then Return Nothing
                Return New ReportRowSource(list).GetValue(list(0), binding.DataMember)
            End If
            Return report.GetCurrentColumnValue(binding.DataMember)
        End Function

        Private Shared Function SameSource(ByVal report As XtraReportBase, ByVal source As Object) As Boolean
            Dim r As XtraReportBase = report
            While r IsNot Nothing
                If r.DataSource Is source Then Return True
                r = If(r.Parent Is Nothing, Nothing, r.Parent.Report)
            End While
            Return False
        End Function
    End Class
End Namespace
