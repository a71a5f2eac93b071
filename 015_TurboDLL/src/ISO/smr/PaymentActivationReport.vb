Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A payment activation report (the answer of the debtor to a request).
    ''' </summary>
    Public Class PaymentActivationReport

        <XmlElement("sepamail_message_payment_activation_report_001")>
        Public __sepamail_message_payment_activation_report_001 As sepamail_message_payment_activation_report_001

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property sepamail_message_payment_activation_report_001 As sepamail_message_payment_activation_report_001
            Get
                If __sepamail_message_payment_activation_report_001 Is Nothing Then __sepamail_message_payment_activation_report_001 = New sepamail_message_payment_activation_report_001
                Return __sepamail_message_payment_activation_report_001
            End Get
            Set(value As sepamail_message_payment_activation_report_001)
                __sepamail_message_payment_activation_report_001 = value
            End Set
        End Property

    End Class

End Namespace
