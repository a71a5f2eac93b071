' Stand-in for DevExpress.Skins.SkinContainer: a registered skin, known by its name.
Namespace DevExpress.Skins
    Public Class SkinContainer
        Public Sub New(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub

        Public ReadOnly Property SkinName As String

        Public Overrides Function ToString() As String
            Return SkinName
        End Function
    End Class
End Namespace
