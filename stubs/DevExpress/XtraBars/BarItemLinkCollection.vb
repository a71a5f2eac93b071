' Stand-in for DevExpress.XtraBars.BarItemLinkCollection: the links of a bar, a submenu or a
' popup menu (ItemLinks), or the links that show one item (BarItem.Links, read only).
Namespace DevExpress.XtraBars
    Public Class BarItemLinkCollection
        Implements IEnumerable

        Private ReadOnly mList As New List(Of BarItemLink)
        Private ReadOnly mHost As ILinksHost

        ' The links of a holder: adding and removing links changes what it shows.
        Friend Sub New(ByVal host As ILinksHost)
            mHost = host
        End Sub

        ' The links of an item: a plain list kept by the holders.
        Friend Sub New()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BarItemLink
            Get
                Return mList(index)
            End Get
        End Property

        ' The link that shows the item with this name, or Nothing.
        Default Public ReadOnly Property Item(ByVal itemName As String) As BarItemLink
            Get
                For Each link As BarItemLink In mList
                    If link.Item IsNot Nothing AndAlso link.Item.Name = itemName Then Return link
                Next
                Return Nothing
            End Get
        End Property

        Public Function Add(ByVal item As BarItem) As BarItemLink
            Return Insert(mList.Count, item)
        End Function

        Public Function Add(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim link As BarItemLink = Add(item)
            link.BeginGroup = beginGroup
            Return link
        End Function

        Public Sub AddRange(ByVal items As BarItem())
            For Each item As BarItem In items
                Add(item)
            Next
        End Sub

        Public Function Insert(ByVal index As Integer, ByVal item As BarItem) As BarItemLink
            CheckHost()
            Dim link As BarItemLink = item.CreateLink()
            link.Host = mHost
            mList.Insert(index, link)
            item.Links.AddLink(link)
            mHost.LinksChanged()
            Return link
        End Function

        Public Function Insert(ByVal beforeLink As BarItemLink, ByVal item As BarItem) As BarItemLink
            Dim index As Integer = mList.IndexOf(beforeLink)
            Return Insert(If(index < 0, mList.Count, index), item)
        End Function

        Public Sub Remove(ByVal link As BarItemLink)
            CheckHost()
            If Not mList.Remove(link) Then Return
            link.Item.Links.RemoveLink(link)
            link.Host = Nothing
            mHost.LinksChanged()
        End Sub

        ' Removes the links that show this item.
        Public Sub Remove(ByVal item As BarItem)
            For Each link As BarItemLink In mList.ToArray()
                If link.Item Is item Then Remove(link)
            Next
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            Remove(mList(index))
        End Sub

        Public Sub Clear()
            CheckHost()
            For Each link As BarItemLink In mList
                link.Item.Links.RemoveLink(link)
                link.Host = Nothing
            Next
            mList.Clear()
            mHost.LinksChanged()
        End Sub

        Public Function IndexOf(ByVal link As BarItemLink) As Integer
            Return mList.IndexOf(link)
        End Function

        Public Function Contains(ByVal link As BarItemLink) As Boolean
            Return mList.Contains(link)
        End Function

        ' Whether one of the links shows this item.
        Public Function Contains(ByVal item As BarItem) As Boolean
            Return mList.Exists(Function(l) l.Item Is item)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function

        Friend Sub AddLink(ByVal link As BarItemLink)
            mList.Add(link)
        End Sub

        Friend Sub RemoveLink(ByVal link As BarItemLink)
            mList.Remove(link)
        End Sub

        ' Puts the same links in another order (used by RestoreLayoutFromXml).
        Friend Sub Reorder(ByVal links As IEnumerable(Of BarItemLink))
            Dim ordered As New List(Of BarItemLink)(links)
            mList.Clear()
            mList.AddRange(ordered)
            If mHost IsNot Nothing Then mHost.LinksChanged()
        End Sub

        Friend Function ToArray() As BarItemLink()
            Return mList.ToArray()
        End Function

        Private Sub CheckHost()
            If mHost Is Nothing Then Throw New NotSupportedException("The links of an item are read only.")
        End Sub
    End Class
End Namespace
