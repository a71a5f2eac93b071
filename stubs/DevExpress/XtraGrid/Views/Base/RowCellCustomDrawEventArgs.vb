' Stand-in for DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs: a cell about to be drawn:
' its row, column, value and text; the handler may change its looks (Appearance) and text.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal cellValue As Object, ByVal displayText As String, ByVal appearance As AppearanceObject, ByVal cache As GraphicsCache, ByVal bounds As Rectangle)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.DisplayText = displayText
            Me.Appearance = appearance
            Me.Cache = cache
            Me.Bounds = bounds
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Cache As GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean

        Public ReadOnly Property Graphics As Graphics
            Get
                Return If(Cache Is Nothing, Nothing, Cache.Graphics)
            End Get
        End Property
    End Class

    Public Delegate Sub RowCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)
End Namespace
