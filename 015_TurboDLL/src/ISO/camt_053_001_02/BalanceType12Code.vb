Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The types of balance (OPBD opening booked, CLBD closing booked, CLAV closing available, FWAV forward available...).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Enum BalanceType12Code
        XPCD
        OPAV
        ITAV
        CLAV
        FWAV
        CLBD
        ITBD
        OPBD
        PRCD
        INFO
    End Enum

End Namespace
