' Stand-in for DevExpress.XtraReports.UI.StylePriority: which looks of a report control come from
' its own settings rather than its style. Kept as set; the plain renderer draws no looks.
Namespace DevExpress.XtraReports.UI
    Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class
End Namespace
