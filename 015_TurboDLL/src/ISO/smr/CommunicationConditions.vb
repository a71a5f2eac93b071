Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The conditions of communication of an enrolment: is the debtor enrolled, does the creditor
    ''' send the full invoice.
    ''' </summary>
    Public Class CommunicationConditions

        <XmlElement("Enrolled")>
        Public __Enrolled As Boolean

        <XmlIgnore()>
        Public __EnrolledSpecified As Boolean

        <XmlElement("SendFullInvoice")>
        Public __SendFullInvoice As Boolean

        <XmlIgnore()>
        Public __SendFullInvoiceSpecified As Boolean

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property Enrolled As Boolean
            Get
                Return __Enrolled
            End Get
            Set(value As Boolean)
                __Enrolled = value
                __EnrolledSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property SendFullInvoice As Boolean
            Get
                Return __SendFullInvoice
            End Get
            Set(value As Boolean)
                __SendFullInvoice = value
                __SendFullInvoiceSpecified = True
            End Set
        End Property

    End Class

End Namespace
