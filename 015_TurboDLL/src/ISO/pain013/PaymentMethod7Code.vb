Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The means of payment of an instruction: cheque, transfer, or transfer advice.
    ''' </summary>
    Public Enum PaymentMethod7Code
        CHK
        TRF
        TRA
    End Enum

End Namespace
