' Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo: what is under a point of a
' grid: a column header, a cell (row handle and column), a row indicator...
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Sub New(ByVal hitPoint As Point, ByVal hitTest As GridHitTest, ByVal rowHandle As Integer, ByVal column As GridColumn)
            Me.HitPoint = hitPoint
            Me.HitTest = hitTest
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property HitTest As GridHitTest
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn

        Public ReadOnly Property InColumn As Boolean
            Get
                Return HitTest = GridHitTest.Column OrElse HitTest = GridHitTest.ColumnEdge
            End Get
        End Property

        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property

        Public ReadOnly Property InGroupRow As Boolean
            Get
                ' Every negative handle except the invalid one counts as a group row here, so the
                ' new-item and auto-filter rows, whose handles are also negative in DevExpress,
                ' count too, unlike in DevExpress.
                Return InRow AndAlso RowHandle < 0 AndAlso RowHandle <> XtraGrid.GridControl.InvalidRowHandle
            End Get
        End Property

        Public ReadOnly Property IsValid As Boolean
            Get
                Return HitTest <> GridHitTest.None
            End Get
        End Property
    End Class
End Namespace
