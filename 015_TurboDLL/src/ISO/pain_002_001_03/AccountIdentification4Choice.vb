Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The identification of an account: its IBAN, or another identification.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class AccountIdentification4Choice

        <XmlElement("IBAN")>
        Public objIBAN As String

        <XmlElement("Othr")>
        Public objOthr As GenericAccountIdentification1

        <XmlIgnore()>
        Public Property IBAN As String
            Get
                Return objIBAN
            End Get
            Set(value As String)
                objIBAN = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Othr As GenericAccountIdentification1
            Get
                If objOthr Is Nothing Then objOthr = New GenericAccountIdentification1
                Return objOthr
            End Get
            Set(value As GenericAccountIdentification1)
                objOthr = value
            End Set
        End Property

    End Class

End Namespace
