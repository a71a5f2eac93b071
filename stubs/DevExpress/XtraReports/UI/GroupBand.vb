' Stand-in for DevExpress.XtraReports.UI.GroupBand: the common part of group headers and footers.
' Level pairs a header with its footer; level 0 is nearest the detail band.
Namespace DevExpress.XtraReports.UI
    Public MustInherit Class GroupBand
        Inherits Band

        Public Property Level As Integer
        Public Property RepeatEveryPage As Boolean
    End Class
End Namespace
