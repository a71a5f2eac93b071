' Code lists for the ISO 20022 pain.001.001.02 schema. XmlType places each enum in that namespace,
' and XmlSerializer reads and writes the members by their names.
Imports System.Xml.Serialization

Namespace SCT


<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum CashAccountType4Code
    CASH
    ''' <summary>
    ''' The brackets escape the VB keyword Char, and the serialized value stays CHAR.
    ''' </summary>
    [CHAR]
    COMM
    TAXE
    CISH
    TRAS
    SACC
    CACC
    SVGS
    ONDP
    MGLD
    NREX
    MOMA
    LOAN
    SLRY
    ODFT
End Enum

<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum ChequeDelivery1Code
    MLDB
    MLCD
    MLFA
    CRDB
    CRCD
    CRFA
    PUDB
    PUCD
    PUFA
    RGDB
    RGCD
    RGFA
End Enum

<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum PaymentCategoryPurpose1Code
    CORT
    SALA
    TREA
    CASH
    DIVI
    GOVT
    INTE
    LOAN
    PENS
    SECU
    SSBE
    SUPP
    TAXS
    TRAD
    VATX
    HEDG
    INTC
    WHLD
End Enum


End Namespace
