' Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo: a group row as drawn:
' its column, level, value, text and looks (GroupText and Appearance, which a CustomDrawGroupRow
' handler may change).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridGroupRowInfo
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal level As Integer, ByVal editValue As Object, ByVal groupValueText As String, ByVal groupText As String)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Level = level
            Me.EditValue = editValue
            Me.GroupValueText = groupValueText
            Me.GroupText = groupText
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Level As Integer
        Public ReadOnly Property EditValue As Object
        Public Property GroupValueText As String
        Public Property GroupText As String
        Public Property Bounds As Rectangle
        Public Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
