Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' Who bears the charges: the debtor, the creditor, both, or each its own as in SEPA (SLEV).
    ''' </summary>
    Public Enum ChargeBearerType1Code
        DEBT
        CRED
        SHAR
        SLEV
    End Enum

End Namespace
