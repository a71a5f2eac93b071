' Stand-in for DevExpress.UserSkins.BonusSkins: registers the bonus skins (looks only).
Namespace DevExpress.UserSkins
    Public Class BonusSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace
