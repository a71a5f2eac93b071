' Stand-in for DevExpress.XtraBars.Alerter.AlertFormClosingEventArgs: a notice window closing; a
' handler may cancel.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertFormClosingEventArgs
        Inherits FormClosingEventArgs

        Public Sub New(ByVal form As AlertForm, ByVal closeReason As CloseReason, ByVal cancel As Boolean)
            MyBase.New(closeReason, cancel)
            Me.AlertForm = form
        End Sub

        Public ReadOnly Property AlertForm As AlertForm
    End Class

    Public Delegate Sub AlertFormClosingEventHandler(ByVal sender As Object, ByVal e As AlertFormClosingEventArgs)
End Namespace
