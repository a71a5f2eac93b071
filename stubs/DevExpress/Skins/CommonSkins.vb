' Stand-in for DevExpress.Skins.CommonSkins: the skin shared by all controls and the names of
' its elements.
Imports DevExpress.LookAndFeel

Namespace DevExpress.Skins
    Public Class CommonSkins
        Public Const SkinGroupPanel As String = "GroupPanel"
        Public Const SkinButton As String = "Button"
        Public Const SkinLabel As String = "Label"

        Private Shared ReadOnly mSkins As New Dictionary(Of String, Skin)(StringComparer.OrdinalIgnoreCase)

        Public Shared Function GetSkin(ByVal provider As UserLookAndFeel) As Skin
            Dim name = If(provider Is Nothing, UserLookAndFeel.Default.SkinName, provider.ActiveSkinName)
            SyncLock mSkins
                Dim s As Skin = Nothing
                If Not mSkins.TryGetValue(name, s) Then
                    ' Unlike DevExpress, which loads each skin's colours from skin data, skins
                    ' here hold no data, so every element starts with system colours.
                    s = New Skin(name)
                    mSkins(name) = s
                End If
                Return s
            End SyncLock
        End Function
    End Class
End Namespace
