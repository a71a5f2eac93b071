Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' A creditor payment activation request (pain.013): its group header and its payment
    ''' instructions.
    ''' </summary>
    Public Class CreditorPaymentActivationRequestV01

        <XmlElement("GrpHdr")>
        Public __GrpHdr As GroupHeader45

        <XmlElement("PmtInf")>
        Public __PmtInfCollection As List(Of PaymentInstruction5) = New List(Of PaymentInstruction5)

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property GrpHdr As GroupHeader45
            Get
                If __GrpHdr Is Nothing Then __GrpHdr = New GroupHeader45
                Return __GrpHdr
            End Get
            Set(value As GroupHeader45)
                __GrpHdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PmtInfCollection As List(Of PaymentInstruction5)
            Get
                If __PmtInfCollection Is Nothing Then __PmtInfCollection = New List(Of PaymentInstruction5)
                Return __PmtInfCollection
            End Get
            Set(value As List(Of PaymentInstruction5))
                __PmtInfCollection = value
            End Set
        End Property

    End Class

End Namespace
