Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of an account: its IBAN (or QXBAN).
    ''' </summary>
    Public Class AccountIdentification4Choice

        Public Property IBAN As String

    End Class

End Namespace
