' Stand-in for DevExpress.XtraEditors.Controls.StyleIndeterminate: how a check box shows no value.
Namespace DevExpress.XtraEditors.Controls
    Public Enum StyleIndeterminate
        Inactive
        Grayed
        Unchecked
    End Enum
End Namespace
