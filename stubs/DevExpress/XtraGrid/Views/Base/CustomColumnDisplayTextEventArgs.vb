' Stand-in for DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs: the text a cell is
' about to show (DisplayText), which the handler may change; the row, column and value.
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal listSourceRowIndex As Integer, ByVal column As GridColumn, ByVal value As Object, ByVal displayText As String)
            Me.RowHandle = rowHandle
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String

        ''' <summary>
        ''' Here only the sign of RowHandle decides, so any negative handle, such as -3, counts as a
        ''' group row.
        ''' </summary>
        Public ReadOnly Property IsForGroupRow As Boolean
            Get
                Return RowHandle < 0
            End Get
        End Property

        Public ReadOnly Property GroupRowHandle As Integer
            Get
                Return If(RowHandle < 0, RowHandle, 0)
            End Get
        End Property
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs)
End Namespace
