Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The payment activation request: the request proper and its complements (ReqCompl).
    ''' </summary>
    Public Class sepamail_message_payment_activation_request_001

        Public Property ReqCompl As RequestComplements

    End Class

End Namespace
