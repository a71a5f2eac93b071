' Stand-in for DevExpress.XtraPrinting.Link: a link that prints only what its CreateXxxArea
' handlers draw.
Namespace DevExpress.XtraPrinting
    Public Class Link
        Inherits LinkBase

        Public Sub New()
        End Sub

        Public Sub New(ByVal ps As PrintingSystem)
            MyBase.New(ps)
        End Sub
    End Class
End Namespace
