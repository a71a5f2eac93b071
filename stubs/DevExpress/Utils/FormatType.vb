' Stand-in for DevExpress.Utils.FormatType: how a FormatInfo's FormatString is applied.
Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
End Namespace
