' Pairs a proprietary identifier with its issuer as two strings. XmlSerializer maps the public
' fields to the Id and Issr elements, and the properties are hidden from it and only pass the
' values through.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' A proprietary identification and who issued it.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class GenericIdentification3

        <XmlElement("Id")>
        Public __Id As String

        ''' <summary>
        ''' Stays null, and so is not written, unless it is set or read from XML.
        ''' </summary>
        <XmlElement("Issr")>
        Public __Issr As String

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return __Id
            End Get
            Set(value As String)
                __Id = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Issr As String
            Get
                Return __Issr
            End Get
            Set(value As String)
                __Issr = value
            End Set
        End Property

    End Class

End Namespace
