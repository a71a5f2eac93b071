' Stand-in for DevExpress.XtraBars.Alerter.AlertInfo: what a notice window shows.
Namespace DevExpress.XtraBars.Alerter
    Public Class AlertInfo
        Public Sub New(ByVal caption As String, ByVal text As String)
            Me.New(caption, text, "", Nothing, Nothing)
        End Sub

        Public Sub New(ByVal caption As String, ByVal text As String, ByVal image As Image)
            Me.New(caption, text, "", image, Nothing)
        End Sub

        Public Sub New(ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String)
            Me.New(caption, text, hotTrackedText, Nothing, Nothing)
        End Sub

        Public Sub New(ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image)
            Me.New(caption, text, hotTrackedText, image, Nothing)
        End Sub

        Public Sub New(ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image, ByVal tag As Object)
            Me.Caption = If(caption, "")
            Me.Text = If(text, "")
            Me.HotTrackedText = If(hotTrackedText, "")
            Me.Image = image
            Me.Tag = tag
        End Sub

        Public Property Caption As String
        Public Property Text As String
        Public Property HotTrackedText As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class
End Namespace
