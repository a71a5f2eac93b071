' Stand-in for DevExpress.Data.UnboundColumnType: the type of a grid column's values when the
' column has no field of its own in the data source.
Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace
