Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The status of one transaction (ACTV as the suite's reports name it).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Enum TransactionIndividualStatus3Code
        ACTC
        RJCT
        PDNG
        ACCP
        ACSP
        ACSC
        ACWC
        ACTV
    End Enum

End Namespace
