' Stand-in for DevExpress.XtraGrid.Columns.AutoFilterCondition: how the automatic filter row
' compares a cell with the text typed.
Namespace DevExpress.XtraGrid.Columns
    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
        BeginsWith
        EndsWith
        DoesNotContain
        DoesNotEqual
        Greater
        GreaterOrEqual
        Less
        LessOrEqual
    End Enum
End Namespace
