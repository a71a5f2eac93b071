' Stand-in for DevExpress.Utils.Menu.DXSubMenuItem: a menu item that opens a menu of its own
' items.
Namespace DevExpress.Utils.Menu
    Public Class DXSubMenuItem
        Inherits DXMenuItem

        Private ReadOnly mItems As New DXMenuItemCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String)
            MyBase.New(caption)
        End Sub

        Public ReadOnly Property Items As DXMenuItemCollection
            Get
                Return mItems
            End Get
        End Property

        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            Dim t = CType(MyBase.CreateToolStripItem(), ToolStripMenuItem)
            For Each i In mItems
                If i.BeginGroup AndAlso t.DropDownItems.Count > 0 Then t.DropDownItems.Add(New ToolStripSeparator)
                t.DropDownItems.Add(i.CreateToolStripItem())
            Next
            Return t
        End Function
    End Class
End Namespace
