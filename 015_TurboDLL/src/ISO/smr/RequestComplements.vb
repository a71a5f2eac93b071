Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The request (an ISO 20022 pain.013 creditor payment activation request) and the
    ''' SEPAmail complements of a payment activation request.
    ''' </summary>
    Public Class RequestComplements

        Public Property Request As pain013.CreditorPaymentActivationRequestV03
        Public Property Complements As Complements

    End Class

End Namespace
