' Stand-in for DevExpress.XtraBars.Alerter.AlertButtonStyle: a plain or a check button.
Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertButtonStyle
        Button
        CheckButton
    End Enum
End Namespace
