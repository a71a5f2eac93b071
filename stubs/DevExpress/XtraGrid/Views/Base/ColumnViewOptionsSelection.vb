' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection: whether the user selects
' several rows.
Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnViewOptionsSelection
        Inherits ViewBaseOptions

        Private mMultiSelect As Boolean

        Public Property MultiSelect As Boolean
            Get
                Return mMultiSelect
            End Get
            Set(ByVal value As Boolean)
                mMultiSelect = value
                ' Raised even for an unchanged value, unlike DevExpress.
                OnChanged()
            End Set
        End Property

        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
    End Class
End Namespace
