' Holds one document attached to a request, in the shape the XmlSerializer reads and writes. The
' serializer works only on the public fields, whose XmlElement names fix the element names and
' their order. The properties are marked XmlIgnore and only pass values through, so code may use
' either.
Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' A document attached to a request (an invoice): its kind, title, reference, language and
    ''' content.
    ''' </summary>
    Public Class Documents

        ''' <summary>
        ''' Type is an enum with no Specified flag, so it is always written; left unset it holds
        ''' zero, which is INVOICE, written as "invoice".
        ''' </summary>
        <XmlElement("Type")>
        Public __Type As DocumentType

        ''' <summary>
        ''' Strings left as Nothing are not written at all.
        ''' </summary>
        <XmlElement("Title")>
        Public __Title As String

        <XmlElement("Reference")>
        Public __Reference As String

        <XmlElement("Lang")>
        Public __Lang As String

        <XmlElement("Contents")>
        Public __Contents As DocumentContents

        <XmlIgnore()>
        Public Property Type As DocumentType
            Get
                Return __Type
            End Get
            Set(value As DocumentType)
                __Type = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Title As String
            Get
                Return __Title
            End Get
            Set(value As String)
                __Title = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Reference As String
            Get
                Return __Reference
            End Get
            Set(value As String)
                __Reference = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Lang As String
            Get
                Return __Lang
            End Get
            Set(value As String)
                __Lang = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Contents As DocumentContents
            Get
                ' Reading Contents is enough to create it, so an empty Contents element is then
                ' written.
                If __Contents Is Nothing Then __Contents = New DocumentContents
                Return __Contents
            End Get
            Set(value As DocumentContents)
                __Contents = value
            End Set
        End Property

    End Class

End Namespace
