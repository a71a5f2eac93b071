' Stand-in for DevExpress.XtraGrid.Columns.GridColumnSortInfoCollection: the sorted columns of a
' view in order; the first GroupCount of them are the columns the view groups by.
Imports DevExpress.Data

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfoCollection
        Inherits ObjectModel.Collection(Of GridColumnSortInfo)

        Private ReadOnly mView As Views.Base.ColumnView

        Friend Sub New(ByVal view As Views.Base.ColumnView)
            mView = view
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal column As GridColumn) As GridColumnSortInfo
            Get
                For Each i In Me
                    If i.Column Is column Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Public Overloads Function IndexOf(ByVal column As GridColumn) As Integer
            For i = 0 To Count - 1
                If Me(i).Column Is column Then Return i
            Next
            Return -1
        End Function

        Public Overloads Function Add(ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder) As GridColumnSortInfo
            Dim info As New GridColumnSortInfo(column, sortOrder)
            Add(info)
            Return info
        End Function

        Public Overloads Function Insert(ByVal index As Integer, ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder) As GridColumnSortInfo
            Dim info As New GridColumnSortInfo(column, sortOrder)
            Insert(Math.Max(0, Math.Min(index, Count)), info)
            Return info
        End Function

        Public Sub AddRange(ByVal infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub

        Public Sub ClearAndAddRange(ByVal infos As GridColumnSortInfo(), ByVal groupCount As Integer)
            Items.Clear()
            For Each i In infos
                Items.Add(i)
            Next
            mView.GroupCount = groupCount
            mView.SortChanged()
        End Sub

        Public Overloads Sub Remove(ByVal column As GridColumn)
            Dim i = IndexOf(column)
            If i >= 0 Then RemoveAt(i)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumnSortInfo)
            ' A column is sorted once: a new entry replaces its old one.
            Dim old = IndexOf(item.Column)
            If old >= 0 Then
                Items.RemoveAt(old)
                If old < index Then index -= 1
            End If
            MyBase.InsertItem(index, item)
            mView.SortChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            mView.SortInfoRemovedAt(index)
            MyBase.RemoveItem(index)
            mView.SortChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mView.GroupCount = 0
            mView.SortChanged()
        End Sub
    End Class
End Namespace
