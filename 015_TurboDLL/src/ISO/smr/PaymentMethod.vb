Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The other means of payment offered with a request.
    ''' </summary>
    Public Enum PaymentMethod
        <XmlEnum("none")> NONE
    End Enum

End Namespace
