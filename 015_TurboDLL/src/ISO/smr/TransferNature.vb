Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The nature of the transfer asked or accepted: immediate, or at its date (standard, that the
    ''' reports name scheduled).
    ''' </summary>
    Public Enum TransferNature
        <XmlEnum("immediate")> IMMEDIATE
        <XmlEnum("standard")> STANDARD
        <XmlEnum("standard")> Scheduled = STANDARD
    End Enum

End Namespace
