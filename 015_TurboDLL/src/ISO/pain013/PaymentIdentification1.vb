Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The identification of a payment, end to end.
    ''' </summary>
    Public Class PaymentIdentification1

        Public Property EndToEndId As String

    End Class

End Namespace
