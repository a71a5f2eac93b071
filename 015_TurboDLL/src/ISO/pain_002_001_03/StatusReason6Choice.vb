Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The reason of a status, as an external code (a text) or a proprietary one.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class StatusReason6Choice

        <XmlElement("Cd")>
        Public objCd As String

        <XmlElement("Prtry")>
        Public objPrtry As String

        <XmlIgnore()>
        Public Property Cd As String
            Get
                Return objCd
            End Get
            Set(value As String)
                objCd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Prtry As String
            Get
                Return objPrtry
            End Get
            Set(value As String)
                objPrtry = value
            End Set
        End Property

    End Class

End Namespace
