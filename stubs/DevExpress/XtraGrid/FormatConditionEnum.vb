' Stand-in for DevExpress.XtraGrid.FormatConditionEnum: how a format condition compares a cell
' with its values.
Namespace DevExpress.XtraGrid
    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum
End Namespace
