' Stand-in for DevExpress.XtraBars.BarItemEventFireMode: when an edit item raises its value events.
Namespace DevExpress.XtraBars
    Public Enum BarItemEventFireMode
        [Default]
        Immediate
        Postponed
    End Enum
End Namespace
