' Stand-in for DevExpress.XtraPrinting.PageFooterArea: the texts of a link's page footer.
Namespace DevExpress.XtraPrinting
    Public Class PageFooterArea
        Inherits PageArea

        Public Sub New()
        End Sub

        Public Sub New(ByVal content As String(), ByVal font As Font, ByVal lineAlignment As BrickAlignment)
            MyBase.New(content, font, lineAlignment)
        End Sub
    End Class
End Namespace
