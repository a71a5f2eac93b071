' Stand-in for DevExpress.UserSkins.BonusSkins: registers the bonus skins (looks only): their
' names join the skins that can be set.
Namespace DevExpress.UserSkins
    Public Class BonusSkins
        Public Shared Sub Register()
            DevExpress.Skins.SkinManager.RegisterSkins({"Coffee", "Liquid Sky", "London Liquid Sky", "Glass Oceans", "Stardust", "Xmas 2008 Blue", "Valentine", "McSkin", "Summer 2008", "Pumpkin", "Dark Side", "Springtime", "Foggy", "High Contrast", "Seven", "Sharp"})
        End Sub
    End Class
End Namespace
