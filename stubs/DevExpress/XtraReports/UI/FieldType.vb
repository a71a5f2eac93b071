' Stand-in for DevExpress.XtraReports.UI.FieldType: the type of a calculated field's value.
Namespace DevExpress.XtraReports.UI
    Public Enum FieldType
        None
        [String]
        DateTime
        TimeSpan
        [Byte]
        Int16
        Int32
        Float
        [Double]
        [Decimal]
        [Boolean]
    End Enum
End Namespace
