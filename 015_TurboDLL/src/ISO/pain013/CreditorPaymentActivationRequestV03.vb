Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A creditor payment activation request (pain.013): its payment instructions.
    ''' </summary>
    Public Class CreditorPaymentActivationRequestV03

        <XmlElement("PmtInf")>
        Public Property PmtInfCollection As List(Of PaymentInstruction5)

    End Class

End Namespace
