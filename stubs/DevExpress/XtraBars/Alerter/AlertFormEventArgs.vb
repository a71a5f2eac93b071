' Stand-in for DevExpress.XtraBars.Alerter.AlertFormEventArgs: a notice window about to show.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertFormEventArgs
        Inherits EventArgs

        Public Sub New(ByVal form As AlertForm)
            Me.AlertForm = form
        End Sub

        Public ReadOnly Property AlertForm As AlertForm
    End Class

    Public Delegate Sub AlertFormEventHandler(ByVal sender As Object, ByVal e As AlertFormEventArgs)
End Namespace
