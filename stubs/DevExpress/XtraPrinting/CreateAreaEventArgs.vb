' Stand-in for DevExpress.XtraPrinting.CreateAreaEventArgs: gives a link's area handlers the
' graphics they draw on.
Namespace DevExpress.XtraPrinting
    Public Delegate Sub CreateAreaEventHandler(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

    Public Class CreateAreaEventArgs
        Inherits EventArgs

        Public Sub New(ByVal graph As BrickGraphics)
            Me.Graph = graph
        End Sub

        Public ReadOnly Property Graph As BrickGraphics
    End Class
End Namespace
