Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The body of a missive (MsvBdy): one message.
    ''' </summary>
    Public Class MissiveBody

        <XmlElement("sepamail_message_001")>
        Public __sepamail_message_001 As sepamail_message_001

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property sepamail_message_001 As sepamail_message_001
            Get
                If __sepamail_message_001 Is Nothing Then __sepamail_message_001 = New sepamail_message_001
                Return __sepamail_message_001
            End Get
            Set(value As sepamail_message_001)
                __sepamail_message_001 = value
            End Set
        End Property

    End Class

End Namespace
