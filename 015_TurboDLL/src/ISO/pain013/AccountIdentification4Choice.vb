Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of an account: its IBAN (or QXBAN).
    ''' </summary>
    Public Class AccountIdentification4Choice

        <XmlElement("IBAN")>
        Public __IBAN As String

        <XmlIgnore()>
        Public Property IBAN As String
            Get
                Return __IBAN
            End Get
            Set(value As String)
                __IBAN = value
            End Set
        End Property

    End Class

End Namespace
