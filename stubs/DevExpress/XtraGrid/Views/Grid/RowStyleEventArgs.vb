' Stand-in for DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs: a row about to be drawn; the
' handler may change its looks (Appearance).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal appearance As AppearanceObject, ByVal state As GridRowCellState)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
            Me.State = state
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property State As GridRowCellState
        Public Property HighPriority As Boolean
    End Class

    Public Delegate Sub RowStyleEventHandler(ByVal sender As Object, ByVal e As RowStyleEventArgs)

    ' The state of a row or cell as drawn.
    <Flags>
    Public Enum GridRowCellState
        [Default] = 0
        Focused = 1
        Selected = 2
        FocusedCell = 4
        GridFocused = 8
        Dirty = 16
        Even = 32
        Odd = 64
    End Enum
End Namespace
