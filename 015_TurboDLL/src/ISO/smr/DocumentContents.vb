Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The content of an attached document: its MIME type and its data in Base64, in lines of 64
    ''' characters.
    ''' </summary>
    Public Class DocumentContents

        <XmlAttribute("mime-type")>
        Public __mime_type As String

        <XmlText()>
        Public __data As String

        <XmlIgnore()>
        Public Property mime_type As String
            Get
                Return __mime_type
            End Get
            Set(value As String)
                __mime_type = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property data As String
            Get
                Return __data
            End Get
            Set(value As String)
                __data = value
            End Set
        End Property

    End Class

End Namespace
