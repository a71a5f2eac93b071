Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a party as an organisation.
    ''' </summary>
    Public Class Party11Choice

        Public Property OrgId As OrganisationIdentification8

    End Class

End Namespace
