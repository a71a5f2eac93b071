' Stand-in for DevExpress.XtraBars.LinksInfo: the list of LinkPersistInfo that the designer
' gives a bar, a submenu or a popup menu. Added while the manager initialises, the entries wait
' for its EndInit; added later, they become links at once.
Namespace DevExpress.XtraBars
    Public Class LinksInfo
        Inherits Collections.ObjectModel.Collection(Of LinkPersistInfo)

        Private ReadOnly mHost As ILinksHost
        ' How many entries were already turned into links.
        Friend Applied As Integer

        Friend Sub New(ByVal host As ILinksHost)
            mHost = host
        End Sub

        Public Sub AddRange(ByVal items As LinkPersistInfo())
            For Each info As LinkPersistInfo In items
                MyBase.InsertItem(Count, info)
            Next
            mHost.LinksInfoChanged()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            mHost.LinksInfoChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Applied = 0
        End Sub

        ' Turns the entries not yet applied into links of the holder.
        Friend Sub ApplyTo(ByVal links As BarItemLinkCollection)
            While Applied < Count
                Dim info As LinkPersistInfo = Me(Applied)
                Applied += 1
                info.CreateLink(links)
            End While
        End Sub
    End Class
End Namespace
