Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A SEPAmail message: its header (dates) and its body (the request).
    ''' </summary>
    Public Class sepamail_message_001

        Public Property MsgHdr As MessageHeader
        Public Property MsgBdy As MessageBody

    End Class

End Namespace
