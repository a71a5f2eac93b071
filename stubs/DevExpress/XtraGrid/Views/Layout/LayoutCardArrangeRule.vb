' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.
Namespace DevExpress.XtraGrid.Views.Layout
    Public Enum LayoutCardArrangeRule
        ShowWholeCards
        AllowPartialCards
    End Enum
End Namespace
