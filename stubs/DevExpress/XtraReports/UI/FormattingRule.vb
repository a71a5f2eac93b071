' Stand-in for DevExpress.XtraReports.UI.FormattingRule: a condition and the looks it applies to
' the controls that name it. When its Condition is met the renderer applies its Visible setting.
Namespace DevExpress.XtraReports.UI
    Public Class FormattingRule
        Inherits Component

        Public Property Name As String = ""
        Public Property Condition As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public ReadOnly Property Formatting As New Formatting
    End Class
End Namespace
