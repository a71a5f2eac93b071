' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsSelection: how the user selects rows or
' cells.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsSelection
        Inherits ColumnViewOptionsSelection

        Private mMultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect

        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return mMultiSelectMode
            End Get
            Set(ByVal value As GridMultiSelectMode)
                mMultiSelectMode = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' Unlike in DevExpress, setting these raises no Changed.
        ''' </summary>
        Public Property InvertSelection As Boolean
        Public Property UseIndicatorForSelection As Boolean = True
    End Class
End Namespace
