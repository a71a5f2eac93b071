Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The guarantee of the payment by the debtor's bank.
    ''' </summary>
    Public Enum PmtGuarantee
        <XmlEnum("guarantee")> Guarantee
    End Enum

End Namespace
