' Stand-in for DevExpress.XtraBars.Alerter.AlertFormLocation: the corner of the screen where notice windows appear.
Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertFormLocation
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum
End Namespace
