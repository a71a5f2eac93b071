' Stand-in for DevExpress.XtraLayout.SizeConstraintsType.
Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
End Namespace
