Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The root of an acmt.02z.001.01 file (account switching information service report of the
    ''' French bank mobility: the accounts of customers that moved, and their transactions).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01"), XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01", IsNullable:=False)>
    Public Class Document

        <XmlElement("AcctSwtchngInfSvcRptV01")>
        Public objAcctSwtchngInfSvcRptV01 As AccountSwitchingInformationServiceReportV01

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AcctSwtchngInfSvcRptV01 As AccountSwitchingInformationServiceReportV01
            Get
                If objAcctSwtchngInfSvcRptV01 Is Nothing Then objAcctSwtchngInfSvcRptV01 = New AccountSwitchingInformationServiceReportV01
                Return objAcctSwtchngInfSvcRptV01
            End Get
            Set(value As AccountSwitchingInformationServiceReportV01)
                objAcctSwtchngInfSvcRptV01 = value
            End Set
        End Property

    End Class

End Namespace
