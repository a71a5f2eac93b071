' Stand-in for DevExpress.XtraCharts.ConstantLineTitle: the title of a constant line.
Namespace DevExpress.XtraCharts
    Public Class ConstantLineTitle
        Inherits TitleBase

        Public Property ShowBelowLine As Boolean = False
    End Class
End Namespace
