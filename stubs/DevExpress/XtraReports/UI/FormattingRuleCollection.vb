' Stand-in for DevExpress.XtraReports.UI.FormattingRuleCollection: the formatting rules that a
' control uses.
Namespace DevExpress.XtraReports.UI
    Public Class FormattingRuleCollection
        Inherits List(Of FormattingRule)

        Public Overloads Sub AddRange(ByVal rules As FormattingRule())
            MyBase.AddRange(rules)
        End Sub
    End Class
End Namespace
