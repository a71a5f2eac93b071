Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' An account: its identification.
    ''' </summary>
    Public Class CashAccount24

        Public Property Id As AccountIdentification4Choice

    End Class

End Namespace
