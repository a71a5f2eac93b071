' Stand-in for DevExpress.XtraBars.Alerter.AlertFormDisplaySpeed: how fast a notice window appears.
Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertFormDisplaySpeed
        Slow
        Moderate
        Fast
    End Enum
End Namespace
