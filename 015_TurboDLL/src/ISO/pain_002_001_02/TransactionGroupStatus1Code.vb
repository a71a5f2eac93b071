Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The status of a whole group of orders (ACTV and ACWC as the suite's reports name them).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Enum TransactionGroupStatus1Code
        ACTC
        RCVD
        PART
        RJCT
        PDNG
        ACCP
        ACSP
        ACSC
        ACWC
        ACTV
    End Enum

End Namespace
