' Stand-in for DevExpress.XtraPrinting.PageHeaderArea: the texts of a link's page header.
Namespace DevExpress.XtraPrinting
    Public Class PageHeaderArea
        Inherits PageArea

        Public Sub New()
        End Sub

        Public Sub New(ByVal content As String(), ByVal font As Font, ByVal lineAlignment As BrickAlignment)
            MyBase.New(content, font, lineAlignment)
        End Sub
    End Class
End Namespace
