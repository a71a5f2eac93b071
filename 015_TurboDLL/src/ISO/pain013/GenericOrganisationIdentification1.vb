Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An identification of an organisation.
    ''' </summary>
    Public Class GenericOrganisationIdentification1

        Public Property Id As String

    End Class

End Namespace
