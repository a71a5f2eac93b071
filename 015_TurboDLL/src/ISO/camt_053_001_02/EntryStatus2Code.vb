Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The status of an entry (BOOK: booked).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Enum EntryStatus2Code
        BOOK
        PDNG
        INFO
    End Enum

End Namespace
