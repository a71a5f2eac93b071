Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a party as an organisation.
    ''' </summary>
    Public Class Party11Choice

        <XmlElement("OrgId")>
        Public __OrgId As OrganisationIdentification8

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgId As OrganisationIdentification8
            Get
                If __OrgId Is Nothing Then __OrgId = New OrganisationIdentification8
                Return __OrgId
            End Get
            Set(value As OrganisationIdentification8)
                __OrgId = value
            End Set
        End Property

    End Class

End Namespace
