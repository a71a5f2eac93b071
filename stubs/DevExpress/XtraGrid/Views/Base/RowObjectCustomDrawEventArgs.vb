' Stand-in for DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs: a row drawn by the
' grid (a group row): its handle and the information drawn (for a group row, a GridGroupRowInfo
' whose GroupText the handler may change).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowObjectCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal info As Object, ByVal graphics As Graphics, ByVal bounds As Rectangle)
            Me.RowHandle = rowHandle
            Me.Info = info
            Me.Graphics = graphics
            Me.Bounds = bounds
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As Object
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
        Public Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class

    Public Delegate Sub RowObjectCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)
End Namespace
