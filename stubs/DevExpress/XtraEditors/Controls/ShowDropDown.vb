' Stand-in for DevExpress.XtraEditors.Controls.ShowDropDown.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ShowDropDown
        Never
        SingleClick
        DoubleClick
    End Enum
End Namespace
