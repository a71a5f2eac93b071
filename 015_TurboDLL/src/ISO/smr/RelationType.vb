Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The relation between the creditor and the debtor.
    ''' </summary>
    Public Enum RelationType
        <XmlEnum("customer")> CUSTOMER
    End Enum

End Namespace
