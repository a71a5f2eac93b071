Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The root of a pain.002.001.03 file (customer payment status report).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03"), XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03", IsNullable:=False)>
    Public Class Document

        <XmlElement("CstmrPmtStsRpt")>
        Public objCstmrPmtStsRpt As CustomerPaymentStatusReportV03

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CstmrPmtStsRpt As CustomerPaymentStatusReportV03
            Get
                If objCstmrPmtStsRpt Is Nothing Then objCstmrPmtStsRpt = New CustomerPaymentStatusReportV03
                Return objCstmrPmtStsRpt
            End Get
            Set(value As CustomerPaymentStatusReportV03)
                objCstmrPmtStsRpt = value
            End Set
        End Property

    End Class

End Namespace
