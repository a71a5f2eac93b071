' Stand-in for the header values of a KryptonNavigator (Header.HeaderValuesPrimary and
' HeaderValuesSecondary): the heading shown when no page gives one, its description and image.
Namespace ComponentFactory.Krypton.Navigator
    Public Class HeaderGroupMapping
        Private ReadOnly mOwner As KryptonNavigator
        Private mHeading As String

        Friend Sub New(ByVal owner As KryptonNavigator, ByVal heading As String)
            mOwner = owner
            mHeading = heading
        End Sub

        Public Property Heading As String
            Get
                Return mHeading
            End Get
            Set(ByVal value As String)
                mHeading = value
                mOwner.UpdateHeader()
            End Set
        End Property

        Public Property Description As String = ""
        Public Property Image As Image
    End Class
End Namespace
