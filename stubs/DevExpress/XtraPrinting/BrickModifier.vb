' Stand-in for DevExpress.XtraPrinting.BrickModifier: the area of a document a brick is drawn in.
Namespace DevExpress.XtraPrinting
    Public Enum BrickModifier
        None
        MarginalHeader
        MarginalFooter
        ReportHeader
        ReportFooter
        DetailHeader
        Detail
        DetailFooter
        InnerPageHeader
        InnerPageFooter
    End Enum
End Namespace
