' Members serialize by name as the element text; CRDT, the zero value, is the default.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' Credit or debit.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Enum CreditDebitCode
        CRDT
        DBIT
    End Enum

End Namespace
