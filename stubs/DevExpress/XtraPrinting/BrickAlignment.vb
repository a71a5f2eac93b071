' Stand-in for DevExpress.XtraPrinting.BrickAlignment: where page header and footer texts sit.
Namespace DevExpress.XtraPrinting
    Public Enum BrickAlignment
        None
        Near
        Center
        Far
    End Enum
End Namespace
