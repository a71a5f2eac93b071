' Stand-in for DevExpress.XtraBars.Alerter.AlertFormShowingEffect: how a notice window appears.
Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertFormShowingEffect
        FadeIn
        SlideHorizontal
        SlideVertical
        MoveHorizontal
        MoveVertical
    End Enum
End Namespace
