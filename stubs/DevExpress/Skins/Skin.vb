' Stand-in for DevExpress.Skins.Skin: the elements of a skin, found by name (a caption, a group
' panel...). An element is made at its first use, with the default looks.
Namespace DevExpress.Skins
    Public Class Skin
        Private ReadOnly mElements As New Dictionary(Of String, SkinElement)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Default Public ReadOnly Property Item(ByVal elementName As String) As SkinElement
            Get
                Dim el As SkinElement = Nothing
                If Not mElements.TryGetValue(elementName, el) Then
                    el = New SkinElement(Me, elementName)
                    mElements(elementName) = el
                End If
                Return el
            End Get
        End Property
    End Class
End Namespace
