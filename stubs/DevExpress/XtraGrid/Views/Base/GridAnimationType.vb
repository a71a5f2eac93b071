' Stand-in for DevExpress.XtraGrid.Views.Base.GridAnimationType.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum GridAnimationType
        [Default]
        AnimateAllContent
        AnimateFocusedItem
        NeverAnimate
    End Enum
End Namespace
