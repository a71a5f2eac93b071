' Stand-in for DevExpress.XtraEditors.Controls.PictureSizeMode: how a picture editor sizes its
' image.
Namespace DevExpress.XtraEditors.Controls
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum
End Namespace
