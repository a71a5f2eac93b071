' Stand-in for DevExpress.XtraReports.Parameters.Parameter: a named value of a report, read by
' its expressions as ?Name.
Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Inherits Component

        Public Property Name As String = ""
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property Type As Type = GetType(String)
        Public Property Visible As Boolean = True
    End Class
End Namespace
