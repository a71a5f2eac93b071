Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The identification of a party, as an organisation or as a person.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class Party6Choice

        <XmlElement("OrgId")>
        Public objOrgId As OrganisationIdentification4

        <XmlElement("PrvtId")>
        Public objPrvtId As PersonIdentification5

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgId As OrganisationIdentification4
            Get
                If objOrgId Is Nothing Then objOrgId = New OrganisationIdentification4
                Return objOrgId
            End Get
            Set(value As OrganisationIdentification4)
                objOrgId = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PrvtId As PersonIdentification5
            Get
                If objPrvtId Is Nothing Then objPrvtId = New PersonIdentification5
                Return objPrvtId
            End Get
            Set(value As PersonIdentification5)
                objPrvtId = value
            End Set
        End Property

    End Class

End Namespace
