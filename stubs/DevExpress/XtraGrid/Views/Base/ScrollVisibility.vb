' Stand-in for DevExpress.XtraGrid.Views.Base.ScrollVisibility: when a view shows a scroll bar.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum
End Namespace
