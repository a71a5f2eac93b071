' Stand-in for DevExpress.XtraGrid.Columns.OptionsColumnFilter: the filter menus of a column.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumnFilter
        Inherits ViewBaseOptions

        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition = AutoFilterCondition.Default
        Public Property ImmediateUpdateAutoFilter As Boolean = True
        Public Property ShowEmptyDateFilter As Boolean = True
        ''' <summary>
        ''' FilterPopupMode is a plain Integer here, not DevExpress's enum.
        ''' </summary>
        Public Property FilterPopupMode As Integer
    End Class
End Namespace
