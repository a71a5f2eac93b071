Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The identification of a party as an organisation.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class Party2Choice

        <XmlElement("OrgId")>
        Public __OrgId As OrganisationIdentification2

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgId As OrganisationIdentification2
            Get
                If __OrgId Is Nothing Then __OrgId = New OrganisationIdentification2
                Return __OrgId
            End Get
            Set(value As OrganisationIdentification2)
                __OrgId = value
            End Set
        End Property

    End Class

End Namespace
