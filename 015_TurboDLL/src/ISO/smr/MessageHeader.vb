' Carries a message header for XML serialization: the public fields take the element names, and
' the XmlIgnore properties only pass values through to them, with no checks.
Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The header of a message (MsgHdr): its identification, its kind and its expiry date and time,
    ''' as written (ISO 8601).
    ''' </summary>
    Public Class MessageHeader

        <XmlElement("MsgId")>
        Public __MsgId As String

        ''' <summary>
        ''' MessageType has no member with value zero, so MsgTyp must be set before the header is
        ''' written.
        ''' </summary>
        <XmlElement("MsgTyp")>
        Public __MsgTyp As MessageType

        ''' <summary>
        ''' A string, so the expiry is written exactly as given, without date parsing.
        ''' </summary>
        <XmlElement("MsgExpiry")>
        Public __MsgExpiry As String

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return __MsgId
            End Get
            Set(value As String)
                __MsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MsgTyp As MessageType
            Get
                Return __MsgTyp
            End Get
            Set(value As MessageType)
                __MsgTyp = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MsgExpiry As String
            Get
                Return __MsgExpiry
            End Get
            Set(value As String)
                __MsgExpiry = value
            End Set
        End Property

    End Class

End Namespace
