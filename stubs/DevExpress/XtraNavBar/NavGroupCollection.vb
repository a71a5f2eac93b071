' Stand-in for DevExpress.XtraNavBar.NavGroupCollection: the groups of a navigation bar, in
' order, found by index or by Name.
Namespace DevExpress.XtraNavBar
    Public Class NavGroupCollection
        Implements IEnumerable

        Private ReadOnly mNavBar As NavBarControl
        Private ReadOnly mList As New List(Of NavBarGroup)

        Friend Sub New(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NavBarGroup
            Get
                Return mList(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As NavBarGroup
            Get
                Return mList.Find(Function(g) g.Name = name)
            End Get
        End Property

        Public Function Add(ByVal group As NavBarGroup) As NavBarGroup
            Return Insert(mList.Count, group)
        End Function

        Public Function Add() As NavBarGroup
            Return Add(New NavBarGroup())
        End Function

        Public Sub AddRange(ByVal groups As NavBarGroup())
            For Each group As NavBarGroup In groups
                Add(group)
            Next
        End Sub

        Public Function Insert(ByVal index As Integer, ByVal group As NavBarGroup) As NavBarGroup
            If mList.Contains(group) Then Return group
            mList.Insert(index, group)
            group.SetNavBar(mNavBar)
            For Each link As NavBarItemLink In group.ItemLinks
                mNavBar.AddItemOf(link)
            Next
            mNavBar.GroupAdded(group)
            Return group
        End Function

        Public Sub Remove(ByVal group As NavBarGroup)
            If Not mList.Remove(group) Then Return
            group.SetNavBar(Nothing)
            mNavBar.GroupRemoved(group)
        End Sub

        Public Sub Clear()
            For Each group As NavBarGroup In mList.ToArray()
                Remove(group)
            Next
        End Sub

        Public Function IndexOf(ByVal group As NavBarGroup) As Integer
            Return mList.IndexOf(group)
        End Function

        Public Function Contains(ByVal group As NavBarGroup) As Boolean
            Return mList.Contains(group)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function

        Friend Sub Reorder(ByVal groups As IEnumerable(Of NavBarGroup))
            Dim ordered As New List(Of NavBarGroup)(groups)
            mList.Clear()
            mList.AddRange(ordered)
        End Sub

        Friend Function ToList() As List(Of NavBarGroup)
            Return New List(Of NavBarGroup)(mList)
        End Function
    End Class
End Namespace
