' Stand-in for DevExpress.Utils.DXMouseEventArgs: mouse event arguments that a handler can mark
' as handled.
Namespace DevExpress.Utils
    Public Class DXMouseEventArgs
        Inherits MouseEventArgs

        Public Sub New(ByVal buttons As MouseButtons, ByVal clicks As Integer, ByVal x As Integer, ByVal y As Integer, ByVal delta As Integer)
            MyBase.New(buttons, clicks, x, y, delta)
        End Sub

        Public Property Handled As Boolean

        Public Shared Function GetMouseArgs(ByVal e As EventArgs) As DXMouseEventArgs
            Dim d = TryCast(e, DXMouseEventArgs)
            If d IsNot Nothing Then Return d
            Dim m = TryCast(e, MouseEventArgs)
            If m Is Nothing Then Return New DXMouseEventArgs(MouseButtons.None, 0, 0, 0, 0)
            Return New DXMouseEventArgs(m.Button, m.Clicks, m.X, m.Y, m.Delta)
        End Function
    End Class
End Namespace
