Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The payment activation request: its header (date, number of requests, attached document),
    ''' the request proper and its complements (ReqCompl).
    ''' </summary>
    Public Class sepamail_message_payment_activation_request_001

        <XmlElement("Header")>
        Public __Header As RequestHeader

        <XmlElement("ReqCompl")>
        Public __ReqCompl As RequestComplements

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Header As RequestHeader
            Get
                If __Header Is Nothing Then __Header = New RequestHeader
                Return __Header
            End Get
            Set(value As RequestHeader)
                __Header = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property ReqCompl As RequestComplements
            Get
                If __ReqCompl Is Nothing Then __ReqCompl = New RequestComplements
                Return __ReqCompl
            End Get
            Set(value As RequestComplements)
                __ReqCompl = value
            End Set
        End Property

    End Class

End Namespace
