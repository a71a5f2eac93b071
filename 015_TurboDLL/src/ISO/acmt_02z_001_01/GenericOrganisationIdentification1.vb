' Holds an organisation identifier and its issuer as two strings, serialized through the public
' fields while the XmlIgnore properties only pass values through.
Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' Another identification of an organisation.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class GenericOrganisationIdentification1

        <XmlElement("Id")>
        Public objId As String

        ''' <summary>
        ''' Optional: left Nothing when the file has no Issr element, and then none is written.
        ''' </summary>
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
