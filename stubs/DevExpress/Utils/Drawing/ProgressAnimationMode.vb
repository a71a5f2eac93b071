' Stand-in for DevExpress.Utils.Drawing.ProgressAnimationMode.
Namespace DevExpress.Utils.Drawing
    Public Enum ProgressAnimationMode
        [Default]
        Cycle
        PingPong
    End Enum
End Namespace
