' Stand-in for DevExpress.UserSkins.OfficeSkins: registers the Office skins (looks only).
Namespace DevExpress.UserSkins
    Public Class OfficeSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace
