Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The remittance text of a transaction, as unstructured lines.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class RemittanceInformation5

        <XmlElement("Ustrd", GetType(String))>
        Public objUstrdCollection As UstrdCollection

        ''' <summary>The Ustrd elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property UstrdCollection As UstrdCollection
            Get
                If objUstrdCollection Is Nothing Then objUstrdCollection = New UstrdCollection
                Return objUstrdCollection
            End Get
            Set(value As UstrdCollection)
                objUstrdCollection = value
            End Set
        End Property

    End Class

End Namespace
