Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The payment activation report: the report proper (a payment status report, as in
    ''' pain.002.001.03) and its complements (RepCompl).
    ''' </summary>
    Public Class sepamail_message_payment_activation_report_001

        <XmlElement("RepCompl")>
        Public __RepCompl As ReportComplements

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RepCompl As ReportComplements
            Get
                If __RepCompl Is Nothing Then __RepCompl = New ReportComplements
                Return __RepCompl
            End Get
            Set(value As ReportComplements)
                __RepCompl = value
            End Set
        End Property

    End Class

End Namespace
