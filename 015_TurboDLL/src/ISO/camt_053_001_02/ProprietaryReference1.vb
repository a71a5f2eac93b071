' Holds a reference and its type as two text elements for the XmlSerializer. The public fields
' carry the element names and the properties only pass through to them, so a Nothing value simply
' leaves its element out.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' A proprietary reference and its type.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class ProprietaryReference1

        <XmlElement("Tp")>
        Public objTp As String

        <XmlElement("Ref")>
        Public objRef As String

        <XmlIgnore()>
        Public Property Tp As String
            Get
                Return objTp
            End Get
            Set(value As String)
                objTp = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Ref As String
            Get
                Return objRef
            End Get
            Set(value As String)
                objRef = value
            End Set
        End Property

    End Class

End Namespace
