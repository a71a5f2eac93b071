' Stand-in for DevExpress.XtraReports.UI.GroupFieldCollection: the group or sort fields of a band.
Namespace DevExpress.XtraReports.UI
    Public Class GroupFieldCollection
        Inherits List(Of GroupField)

        Public Overloads Sub AddRange(ByVal fields As GroupField())
            MyBase.AddRange(fields)
        End Sub
    End Class
End Namespace
