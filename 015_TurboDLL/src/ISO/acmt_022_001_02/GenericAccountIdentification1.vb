' Holds one account identification string for XML serialization: the field is written as the Id
' element, and the matching property, marked XmlIgnore, only reads and writes that field.
Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' Another identification of an account.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class GenericAccountIdentification1

        <XmlElement("Id")>
        Public objId As String

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return objId
            End Get
            Set(value As String)
                objId = value
            End Set
        End Property

    End Class

End Namespace
