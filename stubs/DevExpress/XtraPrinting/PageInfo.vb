' Stand-in for DevExpress.XtraPrinting.PageInfo: what a page-information field shows.
Namespace DevExpress.XtraPrinting
    Public Enum PageInfo
        None
        Number
        NumberOfTotal
        RomLowNumber
        RomHiNumber
        DateTime
        UserName
        Total
    End Enum
End Namespace
