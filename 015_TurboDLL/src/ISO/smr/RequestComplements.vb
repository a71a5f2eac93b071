Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The request (an ISO 20022 pain.013 creditor payment activation request) and the SEPAmail
    ''' complements of a payment activation request.
    ''' </summary>
    Public Class RequestComplements

        <XmlElement("Request")>
        Public __Request As pain013.CreditorPaymentActivationRequestV01

        <XmlElement("Complements")>
        Public __Complements As Complements

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Request As pain013.CreditorPaymentActivationRequestV01
            Get
                If __Request Is Nothing Then __Request = New pain013.CreditorPaymentActivationRequestV01
                Return __Request
            End Get
            Set(value As pain013.CreditorPaymentActivationRequestV01)
                __Request = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Complements As Complements
            Get
                If __Complements Is Nothing Then __Complements = New Complements
                Return __Complements
            End Get
            Set(value As Complements)
                __Complements = value
            End Set
        End Property

    End Class

End Namespace
