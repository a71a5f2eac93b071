Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An account: its identification.
    ''' </summary>
    Public Class CashAccount24

        <XmlElement("Id")>
        Public __Id As AccountIdentification4Choice

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As AccountIdentification4Choice
            Get
                If __Id Is Nothing Then __Id = New AccountIdentification4Choice
                Return __Id
            End Get
            Set(value As AccountIdentification4Choice)
                __Id = value
            End Set
        End Property

    End Class

End Namespace
