' Stand-in for DevExpress.XtraReports.UI.GetValueEventArgs: lets code give a calculated field its
' value.
Namespace DevExpress.XtraReports.UI
    Public Delegate Sub GetValueEventHandler(ByVal sender As Object, ByVal e As GetValueEventArgs)

    Public Class GetValueEventArgs
        Inherits EventArgs

        Public Sub New(ByVal report As XtraReportBase, ByVal row As Object)
            Me.Report = report
            Me.Row = If(row, report.GetCurrentRow())
        End Sub

        Public ReadOnly Property Report As XtraReportBase
        Public ReadOnly Property Row As Object
        Public Property Value As Object

        Public Function GetColumnValue(ByVal columnName As String) As Object
            Return Report.GetCurrentColumnValue(columnName)
        End Function
    End Class
End Namespace
