Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The SEPAmail complements of a request for payment: its title, the conditions of payment
    ''' and the customer's references.
    ''' </summary>
    Public Class Complements

        Public Property Title As String
        Public Property PmtCond As PaymentConditions

        <XmlElement("CustRef")>
        Public Property CustRefCollection As List(Of CustomerReference)

    End Class

End Namespace
