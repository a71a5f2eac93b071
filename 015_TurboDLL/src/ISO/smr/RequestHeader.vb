Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The header of a request: when it was made (as written), the number of requests and the
    ''' document attached to it.
    ''' </summary>
    Public Class RequestHeader

        <XmlElement("CreDtTm")>
        Public __CreDtTm As String

        <XmlElement("NbOfRequests")>
        Public __NbOfRequests As String

        <XmlElement("Documents")>
        Public __Documents As Documents

        <XmlIgnore()>
        Public Property CreDtTm As String
            Get
                Return __CreDtTm
            End Get
            Set(value As String)
                __CreDtTm = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property NbOfRequests As String
            Get
                Return __NbOfRequests
            End Get
            Set(value As String)
                __NbOfRequests = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Documents As Documents
            Get
                If __Documents Is Nothing Then __Documents = New Documents
                Return __Documents
            End Get
            Set(value As Documents)
                __Documents = value
            End Set
        End Property

    End Class

End Namespace
