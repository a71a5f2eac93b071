Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The remittance information: its unstructured lines.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class RemittanceInformation5

        <XmlElement("Ustrd", GetType(String))>
        Public objUstrdCollection As UstrdCollection = New UstrdCollection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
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
