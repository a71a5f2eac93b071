Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The kind of a message: the payment activation request (9), its report (10), or the enrolment
    ''' (bank details of a debtor), under the names the suite's modules use for each.
    ''' </summary>
    Public Enum MessageType
        sepamail_message_payment_activation_request_001 = 9
        <XmlEnum("sepamail_message_payment_activation_request_001")> payment_activation_request_002 = sepamail_message_payment_activation_request_001
        <XmlEnum("sepamail_message_payment_activation_request_001")> pain_008_001_02 = sepamail_message_payment_activation_request_001
        sepamail_message_payment_activation_report_001 = 10
        <XmlEnum("sepamail_message_payment_activation_report_001")> payment_activation_report_001 = sepamail_message_payment_activation_report_001
        <XmlEnum("sepamail_message_payment_activation_report_001")> activationReport = sepamail_message_payment_activation_report_001
        <XmlEnum("sepamail_message_payment_activation_report_001")> camt_054_001_02 = sepamail_message_payment_activation_report_001
        sepamail_message_client_bank_details_update_001 = 12
        <XmlEnum("sepamail_message_client_bank_details_update_001")> payment_activation_enroll_001 = sepamail_message_client_bank_details_update_001
        <XmlEnum("sepamail_message_client_bank_details_update_001")> enrolment = sepamail_message_client_bank_details_update_001
        <XmlEnum("sepamail_message_client_bank_details_update_001")> sepamail_enroll_001 = sepamail_message_client_bank_details_update_001
    End Enum

End Namespace
