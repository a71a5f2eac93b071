' Stand-in for DevExpress.Utils.ImageCollection: a list of images shared by editors (image combo
' boxes, buttons). The designer fills it from an ImageCollectionStreamer kept in the resources.
Namespace DevExpress.Utils
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mImages As New Images
        Private mStream As ImageCollectionStreamer

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Images As Images
            Get
                Return mImages
            End Get
        End Property

        Public Property ImageSize As Size = New Size(16, 16)
        Public Property TransparentColor As Color = Color.Transparent

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return mStream
            End Get
            Set(ByVal value As ImageCollectionStreamer)
                mStream = value
                mImages.Clear()
                If value IsNot Nothing Then
                    For Each img In value.Images
                        mImages.Add(img)
                    Next
                End If
            End Set
        End Property

        Public Sub AddImage(ByVal image As Image)
            mImages.Add(image)
        End Sub

        Public Sub AddImage(ByVal image As Image, ByVal key As String)
            mImages.Add(image, key)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
