' Stand-in for DevExpress.Skins.NavPaneSkins: the skin of navigation panes and the names of its
' elements.
Imports DevExpress.LookAndFeel

Namespace DevExpress.Skins
    Public Class NavPaneSkins
        Public Const SkinCaption As String = "Caption"
        Public Const SkinGroupButton As String = "GroupButton"
        Public Const SkinItem As String = "Item"

        Private Shared ReadOnly mSkins As New Dictionary(Of String, Skin)(StringComparer.OrdinalIgnoreCase)

        Public Shared Function GetSkin(ByVal provider As UserLookAndFeel) As Skin
            Dim name = If(provider Is Nothing, UserLookAndFeel.Default.SkinName, provider.ActiveSkinName)
            SyncLock mSkins
                Dim s As Skin = Nothing
                If Not mSkins.TryGetValue(name, s) Then
                    ' Any name gets an empty skin here; DevExpress loads that skin's elements.
                    s = New Skin(name)
                    mSkins(name) = s
                End If
                Return s
            End SyncLock
        End Function
    End Class
End Namespace
