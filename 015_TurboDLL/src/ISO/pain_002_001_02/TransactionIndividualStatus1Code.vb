Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The status of one order.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Enum TransactionIndividualStatus1Code
        ACTC
        RJCT
        PDNG
        ACCP
        ACSP
        ACSC
    End Enum

End Namespace
