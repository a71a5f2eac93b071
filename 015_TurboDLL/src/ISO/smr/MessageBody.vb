Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The body of a message (MsgBdy): a payment activation request (a request for payment), its
    ''' report, or an enrolment.
    ''' </summary>
    Public Class MessageBody

        <XmlElement("PaymentActivationRequest")>
        Public __PaymentActivationRequest As PaymentActivationRequest

        <XmlElement("PaymentActivationReport")>
        Public __PaymentActivationReport As PaymentActivationReport

        <XmlElement("PaymentActivationEnroll")>
        Public __PaymentActivationEnroll As PaymentActivationEnroll

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PaymentActivationRequest As PaymentActivationRequest
            Get
                If __PaymentActivationRequest Is Nothing Then __PaymentActivationRequest = New PaymentActivationRequest
                Return __PaymentActivationRequest
            End Get
            Set(value As PaymentActivationRequest)
                __PaymentActivationRequest = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PaymentActivationReport As PaymentActivationReport
            Get
                If __PaymentActivationReport Is Nothing Then __PaymentActivationReport = New PaymentActivationReport
                Return __PaymentActivationReport
            End Get
            Set(value As PaymentActivationReport)
                __PaymentActivationReport = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PaymentActivationEnroll As PaymentActivationEnroll
            Get
                If __PaymentActivationEnroll Is Nothing Then __PaymentActivationEnroll = New PaymentActivationEnroll
                Return __PaymentActivationEnroll
            End Get
            Set(value As PaymentActivationEnroll)
                __PaymentActivationEnroll = value
            End Set
        End Property

    End Class

End Namespace
