Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The body of a missive (MsvBdy): one message.
    ''' </summary>
    Public Class MissiveBody

        Public Property sepamail_message_001 As sepamail_message_001

    End Class

End Namespace
