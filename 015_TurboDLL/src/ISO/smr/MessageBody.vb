Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The body of a message (MsgBdy): a payment activation request (a request for payment).
    ''' </summary>
    Public Class MessageBody

        Public Property PaymentActivationRequest As PaymentActivationRequest

    End Class

End Namespace
