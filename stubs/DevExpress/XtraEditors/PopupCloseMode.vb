' Stand-in for DevExpress.XtraEditors.PopupCloseMode: how a drop-down was closed.
Namespace DevExpress.XtraEditors
    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        ButtonClick
        CloseUpKey
    End Enum
End Namespace
