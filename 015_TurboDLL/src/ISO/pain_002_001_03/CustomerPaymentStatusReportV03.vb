Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The report: its group header, the status of the original message and the status of each of
    ''' its payment blocks.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class CustomerPaymentStatusReportV03

        <XmlElement("GrpHdr")>
        Public objGrpHdr As GroupHeader36

        <XmlElement("OrgnlGrpInfAndSts")>
        Public objOrgnlGrpInfAndSts As OriginalGroupInformation20

        <XmlElement("OrgnlPmtInfAndSts", GetType(OriginalPaymentInformation1))>
        Public objOrgnlPmtInfAndStsCollection As OriginalPaymentInformation1Collection = New OriginalPaymentInformation1Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property GrpHdr As GroupHeader36
            Get
                If objGrpHdr Is Nothing Then objGrpHdr = New GroupHeader36
                Return objGrpHdr
            End Get
            Set(value As GroupHeader36)
                objGrpHdr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgnlGrpInfAndSts As OriginalGroupInformation20
            Get
                If objOrgnlGrpInfAndSts Is Nothing Then objOrgnlGrpInfAndSts = New OriginalGroupInformation20
                Return objOrgnlGrpInfAndSts
            End Get
            Set(value As OriginalGroupInformation20)
                objOrgnlGrpInfAndSts = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgnlPmtInfAndStsCollection As OriginalPaymentInformation1Collection
            Get
                If objOrgnlPmtInfAndStsCollection Is Nothing Then objOrgnlPmtInfAndStsCollection = New OriginalPaymentInformation1Collection
                Return objOrgnlPmtInfAndStsCollection
            End Get
            Set(value As OriginalPaymentInformation1Collection)
                objOrgnlPmtInfAndStsCollection = value
            End Set
        End Property

    End Class

End Namespace
