Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A SEPAmail message: its header (identification, kind, expiry) and its body (the request, the
    ''' report or the enrolment).
    ''' </summary>
    Public Class sepamail_message_001

        <XmlElement("MsgHdr")>
        Public __MsgHdr As MessageHeader

        <XmlElement("MsgBdy")>
        Public __MsgBdy As MessageBody

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsgHdr As MessageHeader
            Get
                If __MsgHdr Is Nothing Then __MsgHdr = New MessageHeader
                Return __MsgHdr
            End Get
            Set(value As MessageHeader)
                __MsgHdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property MsgBdy As MessageBody
            Get
                If __MsgBdy Is Nothing Then __MsgBdy = New MessageBody
                Return __MsgBdy
            End Get
            Set(value As MessageBody)
                __MsgBdy = value
            End Set
        End Property

    End Class

End Namespace
