' Stand-in for DevExpress.XtraReports.UI.Formatting: what a formatting rule changes on a control.
Imports DevExpress.Utils

Namespace DevExpress.XtraReports.UI
    Public Class Formatting
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
    End Class
End Namespace
