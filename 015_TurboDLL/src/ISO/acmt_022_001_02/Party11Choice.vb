Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The identification of a party as an organisation.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class Party11Choice

        <XmlElement("OrgId")>
        Public objOrgId As OrganisationIdentification8

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgId As OrganisationIdentification8
            Get
                If objOrgId Is Nothing Then objOrgId = New OrganisationIdentification8
                Return objOrgId
            End Get
            Set(value As OrganisationIdentification8)
                objOrgId = value
            End Set
        End Property

    End Class

End Namespace
