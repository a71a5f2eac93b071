Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The conditions of payment of a request: may the amount be changed, may it be paid at once
    ''' (as written: true or false).
    ''' </summary>
    Public Class PaymentConditions

        Public Property PmtModifAccepted As String
        Public Property ImmPmtAccepted As String

    End Class

End Namespace
