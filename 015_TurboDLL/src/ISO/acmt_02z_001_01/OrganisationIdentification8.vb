Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The identification of an organisation: its BIC, or other identifications.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class OrganisationIdentification8

        <XmlElement("AnyBIC")>
        Public objAnyBIC As String

        <XmlElement("Othr", GetType(GenericOrganisationIdentification1))>
        Public objOthrCollection As GenericOrganisationIdentification1Collection = New GenericOrganisationIdentification1Collection

        <XmlIgnore()>
        Public Property AnyBIC As String
            Get
                Return objAnyBIC
            End Get
            Set(value As String)
                objAnyBIC = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OthrCollection As GenericOrganisationIdentification1Collection
            Get
                If objOthrCollection Is Nothing Then objOthrCollection = New GenericOrganisationIdentification1Collection
                Return objOthrCollection
            End Get
            Set(value As GenericOrganisationIdentification1Collection)
                objOthrCollection = value
            End Set
        End Property

    End Class

End Namespace
