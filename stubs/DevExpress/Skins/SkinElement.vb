' Stand-in for DevExpress.Skins.SkinElement: a part of a skin with its colours and its default
' appearance (the system colours of a Windows Forms control).
Imports DevExpress.Utils

Namespace DevExpress.Skins
    Public Class SkinElement
        Friend Sub New(ByVal owner As Skin, ByVal name As String)
            Me.Owner = owner
            Me.ElementName = name
        End Sub

        Public ReadOnly Property Owner As Skin
        Public ReadOnly Property ElementName As String
        Public Property Color As New SkinColor
        Public Property Image As Image

        Public Function GetAppearanceDefault() As AppearanceObject
            Dim a As New AppearanceObject
            a.ForeColor = Color.ForeColor
            a.BackColor = Color.BackColor
            a.Font = Control.DefaultFont
            Return a
        End Function
    End Class

    ' The colours of a skin element.
    Public Class SkinColor
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackColor2 As Color = SystemColors.Control
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class
End Namespace
