' Stand-in for DevExpress.XtraReports.UI.SummaryGetResultEventArgs: lets code compute a custom
' summary from the values gathered.
Namespace DevExpress.XtraReports.UI
    Public Delegate Sub SummaryGetResultHandler(ByVal sender As Object, ByVal e As SummaryGetResultEventArgs)

    Public Class SummaryGetResultEventArgs
        Inherits EventArgs

        Public Sub New(ByVal calculatedValues As ArrayList)
            Me.CalculatedValues = calculatedValues
        End Sub

        Public ReadOnly Property CalculatedValues As ArrayList
        Public Property Result As Object
        Public Property Handled As Boolean
    End Class
End Namespace
