' Stand-in for DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs: the button clicked on a
' notice window.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertButtonClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal button As AlertButton, ByVal info As AlertInfo, ByVal form As AlertForm)
            Me.Button = button
            Me.Info = info
            Me.AlertForm = form
        End Sub

        Public ReadOnly Property Button As AlertButton
        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property AlertForm As AlertForm

        Public ReadOnly Property ButtonName As String
            Get
                Return Button.Name
            End Get
        End Property
    End Class

    Public Delegate Sub AlertButtonClickEventHandler(ByVal sender As Object, ByVal e As AlertButtonClickEventArgs)
End Namespace
