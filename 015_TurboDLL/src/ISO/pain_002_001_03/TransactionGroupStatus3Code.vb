Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The status of a whole group of transactions (ACTV as the suite's reports name it).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Enum TransactionGroupStatus3Code
        ACCP
        ACSC
        ACSP
        ACTC
        ACWC
        PART
        PDNG
        RCVD
        RJCT
        ACTV
    End Enum

End Namespace
