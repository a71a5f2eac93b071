Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A payment activation request.
    ''' </summary>
    Public Class PaymentActivationRequest

        Public Property sepamail_message_payment_activation_request_001 As sepamail_message_payment_activation_request_001

    End Class

End Namespace
