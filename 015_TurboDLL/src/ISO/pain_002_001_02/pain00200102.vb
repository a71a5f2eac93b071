Imports System.Xml.Serialization

Namespace pain_002_001_02

    ''' <summary>
    ''' The report: its group header, the status of the original group of orders and the status of
    ''' each order.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.02")>
    Public Class pain00200102

        <XmlElement("GrpHdr")>
        Public __GrpHdr As GroupHeader5

        <XmlElement("OrgnlGrpInfAndSts")>
        Public __OrgnlGrpInfAndSts As OriginalGroupReferenceInformation2

        <XmlElement("TxInfAndSts", GetType(PaymentTransactionInformation1))>
        Public __TxInfAndStsCollection As PaymentTransactionInformation1Collection = New PaymentTransactionInformation1Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property GrpHdr As GroupHeader5
            Get
                If __GrpHdr Is Nothing Then __GrpHdr = New GroupHeader5
                Return __GrpHdr
            End Get
            Set(value As GroupHeader5)
                __GrpHdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgnlGrpInfAndSts As OriginalGroupReferenceInformation2
            Get
                If __OrgnlGrpInfAndSts Is Nothing Then __OrgnlGrpInfAndSts = New OriginalGroupReferenceInformation2
                Return __OrgnlGrpInfAndSts
            End Get
            Set(value As OriginalGroupReferenceInformation2)
                __OrgnlGrpInfAndSts = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property TxInfAndStsCollection As PaymentTransactionInformation1Collection
            Get
                If __TxInfAndStsCollection Is Nothing Then __TxInfAndStsCollection = New PaymentTransactionInformation1Collection
                Return __TxInfAndStsCollection
            End Get
            Set(value As PaymentTransactionInformation1Collection)
                __TxInfAndStsCollection = value
            End Set
        End Property

    End Class

End Namespace
