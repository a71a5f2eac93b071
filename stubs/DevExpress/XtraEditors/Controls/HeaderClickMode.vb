' Stand-in for DevExpress.XtraEditors.Controls.HeaderClickMode.
Namespace DevExpress.XtraEditors.Controls
    Public Enum HeaderClickMode
        Sorting
        AutoSearch
    End Enum
End Namespace
