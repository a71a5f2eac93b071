Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A payment instruction of a request: the debtor (who is asked to pay), the date asked,
    ''' the debtor's account and the credit transfers.
    ''' </summary>
    Public Class PaymentInstruction5

        Public Property Dbtr As PartyIdentification43

        <XmlElement(DataType:="date")>
        Public Property ReqdExctnDt As Date

        Public Property DbtrAcct As CashAccount24

        <XmlElement("CdtTrfTx")>
        Public Property CdtTrfTxCollection As List(Of CreditTransferTransactionInformation14)

    End Class

End Namespace
