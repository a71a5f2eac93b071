' Stand-in for DevExpress.XtraBars.Alerter.AlertFormLoadEventArgs: a notice window being loaded.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertFormLoadEventArgs
        Inherits AlertFormEventArgs

        Public Sub New(ByVal form As AlertForm)
            MyBase.New(form)
        End Sub
    End Class

    Public Delegate Sub AlertFormLoadEventHandler(ByVal sender As Object, ByVal e As AlertFormLoadEventArgs)
End Namespace
