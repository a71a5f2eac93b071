' Stand-in for ComponentFactory.Krypton.Toolkit.PaletteContent: the content values of a palette
' state (short and long text). Plain values: they only change looks.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteContent
        Public ReadOnly Property ShortText As New PaletteContentText
        Public ReadOnly Property LongText As New PaletteContentText
        Public Property Padding As Padding = New Padding(-1)
    End Class
End Namespace
