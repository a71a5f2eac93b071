' Stand-in for DevExpress.XtraBars.Alerter.AlertClickEventArgs: the notice window clicked.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal info As AlertInfo, ByVal form As AlertForm)
            Me.Info = info
            Me.AlertForm = form
        End Sub

        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property AlertForm As AlertForm
    End Class

    Public Delegate Sub AlertClickEventHandler(ByVal sender As Object, ByVal e As AlertClickEventArgs)
End Namespace
