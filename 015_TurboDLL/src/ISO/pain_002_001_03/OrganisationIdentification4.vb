Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The identification of an organisation: its BIC or BEI, or other identifications.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class OrganisationIdentification4

        <XmlElement("BICOrBEI")>
        Public objBICOrBEI As String

        <XmlElement("Othr", GetType(GenericOrganisationIdentification1))>
        Public objOthrCollection As GenericOrganisationIdentification1Collection = New GenericOrganisationIdentification1Collection

        <XmlIgnore()>
        Public Property BICOrBEI As String
            Get
                Return objBICOrBEI
            End Get
            Set(value As String)
                objBICOrBEI = value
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
