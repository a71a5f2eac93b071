' Stand-in for DevExpress.Utils.ImageCollectionStreamer: the images of an ImageCollection as the
' designer keeps them in the resources.
Namespace DevExpress.Utils
    <Serializable>
    Public Class ImageCollectionStreamer
        Public Sub New()
        End Sub

        Public Sub New(ByVal collection As ImageCollection)
            For Each img As Image In collection.Images
                Images.Add(img)
            Next
        End Sub

        Public ReadOnly Property Images As New List(Of Image)
    End Class
End Namespace
