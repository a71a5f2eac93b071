' Holds one bank identifier, which XmlSerializer reads and writes through the public field; the
' property is marked XmlIgnore and only passes the value through.
Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The identification of a bank: its BIC.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class FinancialInstitutionIdentification5Choice

        ''' <summary>
        ''' A null value leaves the BIC element out of the output.
        ''' </summary>
        <XmlElement("BIC")>
        Public __BIC As String

        <XmlIgnore()>
        Public Property BIC As String
            Get
                Return __BIC
            End Get
            Set(value As String)
                __BIC = value
            End Set
        End Property

    End Class

End Namespace
