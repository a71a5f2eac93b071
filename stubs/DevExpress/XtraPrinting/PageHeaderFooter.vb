' Stand-in for DevExpress.XtraPrinting.PageHeaderFooter: the texts printed at the top and bottom
' of a link's pages.
Namespace DevExpress.XtraPrinting
    Public Class PageHeaderFooter
        Public Sub New()
            Me.New(New PageHeaderArea, New PageFooterArea)
        End Sub

        Public Sub New(ByVal header As PageHeaderArea, ByVal footer As PageFooterArea)
            Me.Header = header
            Me.Footer = footer
        End Sub

        Public ReadOnly Property Header As PageHeaderArea
        Public ReadOnly Property Footer As PageFooterArea
    End Class
End Namespace
