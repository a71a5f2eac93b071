Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The kind of a missive: a message, its acknowledgement or its negative acknowledgement, under
    ''' the names the suite's modules use for each.
    ''' </summary>
    Public Enum MissiveType
        <XmlEnum("message")> MESSAGE
        <XmlEnum("ack")> ack
        <XmlEnum("ack")> ack_Acknowledgement = ack
        <XmlEnum("ack")> Acknowledgment = ack
        <XmlEnum("ack")> ENROLL = ack
        <XmlEnum("nack")> nack
        <XmlEnum("nack")> nack_NegativeAcknowledgement = nack
        <XmlEnum("nack")> NegativeAcknowledgment = nack
        <XmlEnum("nack")> CLIENT_BANK_DETAILS_UPDATE = nack
    End Enum

End Namespace
