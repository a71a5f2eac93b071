' Stand-in for DevExpress.XtraBars.BarCheckStyles: how a check item shows that it is checked.
Namespace DevExpress.XtraBars
    Public Enum BarCheckStyles
        Standard
        Radio
    End Enum
End Namespace
