Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The other identifications of an organisation (Othr).
    ''' </summary>
    Public Class OrganisationIdentification8

        <XmlElement("Othr")>
        Public Property OthrCollection As List(Of GenericOrganisationIdentification1)

    End Class

End Namespace
