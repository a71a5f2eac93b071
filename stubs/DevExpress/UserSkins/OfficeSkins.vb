' Stand-in for DevExpress.UserSkins.OfficeSkins: registers the Office skins (looks only): their
' names join the skins that can be set.
Namespace DevExpress.UserSkins
    Public Class OfficeSkins
        Public Shared Sub Register()
            DevExpress.Skins.SkinManager.RegisterSkins({"Office 2007 Blue", "Office 2007 Black", "Office 2007 Silver", "Office 2007 Green", "Office 2007 Pink"})
        End Sub
    End Class
End Namespace
