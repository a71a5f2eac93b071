' Stand-in for DevExpress.Skins.SkinContainerCollection: the registered skins, found by name.
Namespace DevExpress.Skins
    Public Class SkinContainerCollection
        Inherits ObjectModel.Collection(Of SkinContainer)

        Default Public Overloads ReadOnly Property Item(ByVal skinName As String) As SkinContainer
            Get
                Return Me.FirstOrDefault(Function(s) String.Equals(s.SkinName, skinName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        ' Adds a skin once.
        Friend Sub Register(ByVal skinName As String)
            If Item(skinName) Is Nothing Then Add(New SkinContainer(skinName))
        End Sub
    End Class
End Namespace
