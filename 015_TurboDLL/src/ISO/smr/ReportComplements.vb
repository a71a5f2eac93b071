Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The report (the status of the original request and of its transaction) and the SEPAmail
    ''' complements of the answer.
    ''' </summary>
    Public Class ReportComplements

        <XmlElement("Report")>
        Public __Report As pain_002_001_03.CustomerPaymentStatusReportV03

        <XmlElement("Complements")>
        Public __Complements As Complements

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Report As pain_002_001_03.CustomerPaymentStatusReportV03
            Get
                If __Report Is Nothing Then __Report = New pain_002_001_03.CustomerPaymentStatusReportV03
                Return __Report
            End Get
            Set(value As pain_002_001_03.CustomerPaymentStatusReportV03)
                __Report = value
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
