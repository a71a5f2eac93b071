' Stand-in for DevExpress.XtraNavBar.NavItemCollection: the items of a navigation bar, found by
' index or by Name.
Namespace DevExpress.XtraNavBar
    Public Class NavItemCollection
        Implements IEnumerable

        Private ReadOnly mNavBar As NavBarControl
        Private ReadOnly mList As New List(Of NavBarItem)

        Friend Sub New(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NavBarItem
            Get
                Return mList(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As NavBarItem
            Get
                Return mList.Find(Function(i) i.Name = name)
            End Get
        End Property

        Public Function Add(ByVal item As NavBarItem) As NavBarItem
            If Not mList.Contains(item) Then
                mList.Add(item)
                item.SetNavBar(mNavBar)
            End If
            Return item
        End Function

        Public Function Add() As NavBarItem
            Return Add(New NavBarItem())
        End Function

        Public Sub AddRange(ByVal items As NavBarItem())
            For Each item As NavBarItem In items
                Add(item)
            Next
        End Sub

        ' Removes the item and its links from the groups.
        Public Sub Remove(ByVal item As NavBarItem)
            If Not mList.Remove(item) Then Return
            For Each link As NavBarItemLink In item.Links
                If link.Group IsNot Nothing Then link.Group.ItemLinks.Remove(link)
            Next
            item.SetNavBar(Nothing)
        End Sub

        Public Function IndexOf(ByVal item As NavBarItem) As Integer
            Return mList.IndexOf(item)
        End Function

        Public Function Contains(ByVal item As NavBarItem) As Boolean
            Return mList.Contains(item)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
