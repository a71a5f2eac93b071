' Stand-in for DevExpress.XtraNavBar.NavLinkCollection: the links of a group (ItemLinks), or the
' links that show one item (NavBarItem.Links, kept by the groups).
Namespace DevExpress.XtraNavBar
    Public Class NavLinkCollection
        Implements IEnumerable

        Private ReadOnly mList As New List(Of NavBarItemLink)
        Private ReadOnly mGroup As NavBarGroup

        Friend Sub New(ByVal group As NavBarGroup)
            mGroup = group
        End Sub

        Friend Sub New()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NavBarItemLink
            Get
                Return mList(index)
            End Get
        End Property

        Public Function Add(ByVal link As NavBarItemLink) As NavBarItemLink
            Return Insert(mList.Count, link)
        End Function

        Public Function Add(ByVal item As NavBarItem) As NavBarItemLink
            Return Add(New NavBarItemLink(item))
        End Function

        Public Sub AddRange(ByVal links As NavBarItemLink())
            For Each link As NavBarItemLink In links
                Add(link)
            Next
        End Sub

        Public Function Insert(ByVal index As Integer, ByVal link As NavBarItemLink) As NavBarItemLink
            CheckGroup()
            If link.GroupOwner IsNot Nothing Then link.GroupOwner.ItemLinks.Remove(link)
            mList.Insert(index, link)
            link.GroupOwner = mGroup
            link.Item.Links.mList.Add(link)
            If mGroup.NavBar IsNot Nothing Then mGroup.NavBar.AddItemOf(link)
            mGroup.LinksChanged()
            Return link
        End Function

        Public Function Insert(ByVal index As Integer, ByVal item As NavBarItem) As NavBarItemLink
            Return Insert(index, New NavBarItemLink(item))
        End Function

        Public Sub Remove(ByVal link As NavBarItemLink)
            CheckGroup()
            Dim index As Integer = mList.IndexOf(link)
            If index >= 0 Then RemoveAt(index)
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            CheckGroup()
            Dim link As NavBarItemLink = mList(index)
            mList.RemoveAt(index)
            link.Item.Links.mList.Remove(link)
            link.GroupOwner = Nothing
            mGroup.LinkRemoved(index)
        End Sub

        Public Sub Clear()
            For i As Integer = mList.Count - 1 To 0 Step -1
                RemoveAt(i)
            Next
        End Sub

        Public Function IndexOf(ByVal link As NavBarItemLink) As Integer
            Return mList.IndexOf(link)
        End Function

        Public Function Contains(ByVal link As NavBarItemLink) As Boolean
            Return mList.Contains(link)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function

        ' Puts the links in this order (used by RestoreFromXml).
        Friend Sub Reorder(ByVal links As IEnumerable(Of NavBarItemLink))
            Dim ordered As New List(Of NavBarItemLink)(links)
            mList.Clear()
            mList.AddRange(ordered)
        End Sub

        Friend Function ToList() As List(Of NavBarItemLink)
            Return New List(Of NavBarItemLink)(mList)
        End Function

        ''' <summary>
        ''' The links of an item share this class, so changes to them are refused only at run time;
        ''' in DevExpress, NavBarItem.Links is a separate read-only collection type.
        ''' </summary>
        Private Sub CheckGroup()
            If mGroup Is Nothing Then Throw New NotSupportedException("The links of an item are read only.")
        End Sub
    End Class
End Namespace
