' Stand-in for DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum
End Namespace
