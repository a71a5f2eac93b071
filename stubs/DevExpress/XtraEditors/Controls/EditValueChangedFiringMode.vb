' Stand-in for DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.
Namespace DevExpress.XtraEditors.Controls
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
End Namespace
