' Holds an account identifier that is not an IBAN, and its issuer, as two text elements for the
' XmlSerializer. The properties only pass through to the public fields, which carry the element
' names and are what gets serialized.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' An account identifier other than an IBAN.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class GenericAccountIdentification1

        <XmlElement("Id")>
        Public objId As String

        <XmlElement("Issr")>
        Public objIssr As String

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return objId
            End Get
            Set(value As String)
                objId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Issr As String
            Get
                Return objIssr
            End Get
            Set(value As String)
                objIssr = value
            End Set
        End Property

    End Class

End Namespace
