' Stand-in for ComponentFactory.Krypton.Navigator.ButtonSpecNavFixed: the values of one fixed
' navigator button (previous, next, context, close). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Navigator
    Public Class ButtonSpecNavFixed
        Public Property Text As String = ""
        Public Property ExtraText As String = ""
        Public Property Image As Image
        Public Property UniqueName As String = Guid.NewGuid().ToString("N").ToUpperInvariant()
    End Class
End Namespace
