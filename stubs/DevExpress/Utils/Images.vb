' Stand-in for DevExpress.Utils.Images: the images of an ImageCollection, each with an optional
' key.
Namespace DevExpress.Utils
    Public Class Images
        Implements IEnumerable

        Private ReadOnly mImages As New List(Of Image)
        Private ReadOnly mKeys As New List(Of String)

        Public ReadOnly Property Count As Integer
            Get
                Return mImages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Image
            Get
                Return mImages(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As Image
            Get
                Dim i = mKeys.IndexOf(key)
                Return If(i < 0, Nothing, mImages(i))
            End Get
        End Property

        Public ReadOnly Property Keys As List(Of String)
            Get
                Return mKeys
            End Get
        End Property

        Public Function Add(ByVal image As Image) As Integer
            Return Add(image, "")
        End Function

        Public Function Add(ByVal image As Image, ByVal key As String) As Integer
            mImages.Add(image)
            mKeys.Add(If(key, ""))
            Return mImages.Count - 1
        End Function

        ' Names an image; the designer names them after they are loaded from the image stream.
        Public Sub SetKeyName(ByVal index As Integer, ByVal key As String)
            While mKeys.Count <= index
                mKeys.Add("")
            End While
            mKeys(index) = key
        End Sub

        Public Sub Clear()
            mImages.Clear()
            mKeys.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mImages.GetEnumerator()
        End Function
    End Class
End Namespace
