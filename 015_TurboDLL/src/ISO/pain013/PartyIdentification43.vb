Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A party: its name and its identification.
    ''' </summary>
    Public Class PartyIdentification43

        Public Property Nm As String
        Public Property Id As Party11Choice

    End Class

End Namespace
