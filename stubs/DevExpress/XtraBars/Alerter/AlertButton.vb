' Stand-in for DevExpress.XtraBars.Alerter.AlertButton: a button of the notice windows.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertButton
        Public Sub New()
        End Sub

        Public Sub New(ByVal image As Image)
            Me.Image = image
        End Sub

        Public Property Name As String = ""
        Public Property Image As Image
        Public Property ImageDown As Image
        Public Property ImageIndex As Integer = -1
        Public Property Hint As String = ""
        Public Property Visible As Boolean = True
        Public Property Down As Boolean
        Public Property Style As AlertButtonStyle
        Public Property Tag As Object
    End Class
End Namespace
