' Stand-in for DevExpress.XtraReports.UI.XRControlScripts: the names of script procedures that the
' report designer joins to a control's events. Kept as set.
Namespace DevExpress.XtraReports.UI
    Public Class XRControlScripts
        Public Property OnBeforePrint As String = ""
        Public Property OnAfterPrint As String = ""
        Public Property OnSummaryCalculated As String = ""
        Public Property OnSummaryGetResult As String = ""
        Public Property OnSummaryReset As String = ""
        Public Property OnSummaryRowChanged As String = ""
    End Class
End Namespace
