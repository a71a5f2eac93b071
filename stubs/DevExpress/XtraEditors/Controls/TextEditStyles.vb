' Stand-in for DevExpress.XtraEditors.Controls.TextEditStyles.
Namespace DevExpress.XtraEditors.Controls
    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum
End Namespace
