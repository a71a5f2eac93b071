Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The ISO reason codes of a rejected order (with the SEPA ones that the suite's reports
    ''' describe).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Enum TransactionRejectReason2Code
        AC01
        AC04
        AC06
        AG01
        AG02
        AM01
        AM02
        AM03
        AM04
        AM05
        AM06
        AM07
        AM09
        AM10
        BE01
        BE04
        BE05
        BE06
        BE07
        CUST
        DT01
        DT04
        ED01
        ED03
        ED05
        FF01
        MD01
        MD02
        MD03
        MD04
        MD06
        MD07
        MS02
        MS03
        NARR
        NOAS
        RC01
        RC06
        RF01
        RR01
        RR02
        RR03
        RR04
        SEAL
        SL01
        TM01
    End Enum

End Namespace
