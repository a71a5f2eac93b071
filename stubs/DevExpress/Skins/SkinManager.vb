' Stand-in for DevExpress.Skins.SkinManager: turns on the skins of forms and lists the skins
' registered (the standard ones, then those of the skin assemblies). Skins only change looks:
' the settings are kept as they are set.
Namespace DevExpress.Skins
    Public Class SkinManager
        Private Shared ReadOnly mDefault As New SkinManager()

        Public Shared ReadOnly Property [Default] As SkinManager
            Get
                Return mDefault
            End Get
        End Property

        Public Shared ReadOnly Property AllowFormSkins As Boolean
            Get
                Return mFormSkins
            End Get
        End Property

        Private Shared ReadOnly mSkins As New SkinContainerCollection

        Shared Sub New()
            For Each n In {"DevExpress Style", "Caramel", "Money Twins", "Lilian", "The Asphalt World", "iMaginary", "Black", "Blue"}
                mSkins.Register(n)
            Next
        End Sub

        ' The skins that can be set by name.
        Public ReadOnly Property Skins As SkinContainerCollection
            Get
                Return mSkins
            End Get
        End Property

        Friend Shared Sub RegisterSkins(ByVal names As IEnumerable(Of String))
            For Each n In names
                mSkins.Register(n)
            Next
        End Sub

        Private Shared mFormSkins As Boolean
        Private Shared mMdiFormSkins As Boolean

        Public Shared Sub EnableFormSkins()
            mFormSkins = True
        End Sub

        Public Shared Sub DisableFormSkins()
            mFormSkins = False
        End Sub

        Public Shared Sub EnableMdiFormSkins()
            mMdiFormSkins = True
        End Sub

        Public Shared Sub DisableMdiFormSkins()
            mMdiFormSkins = False
        End Sub

        ' Skin assemblies hold only looks: registering one does nothing more.
        Public Sub RegisterAssembly(ByVal asm As Reflection.Assembly)
        End Sub
    End Class
End Namespace
