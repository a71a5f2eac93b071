' Stand-in for DevExpress.XtraBars.BarBaseButtonItem: an item that can stay pressed (Down). Items
' of the same manager with the same GroupIndex (not 0) act as radio buttons: pressing one lifts
' the others; AllowAllUp lets a pressed one be lifted again.
Namespace DevExpress.XtraBars
    Public Class BarBaseButtonItem
        Inherits BarItem

        Public Event DownChanged As ItemClickEventHandler

        Private mDown As Boolean

        Public Property GroupIndex As Integer
        Public Property AllowAllUp As Boolean

        Public Property Down As Boolean
            Get
                Return mDown
            End Get
            Set(ByVal value As Boolean)
                If mDown = value Then Return
                mDown = value
                If value AndAlso GroupIndex <> 0 AndAlso Manager IsNot Nothing Then
                    For Each other As BarItem In Manager.Items.ToArray()
                        Dim button As BarBaseButtonItem = TryCast(other, BarBaseButtonItem)
                        If button IsNot Nothing AndAlso button IsNot Me AndAlso button.GroupIndex = GroupIndex Then button.Down = False
                    Next
                End If
                OnDownChanged()
                OnItemChanged()
            End Set
        End Property

        Protected Overridable Sub OnDownChanged()
            RaiseEvent DownChanged(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        ' Whether a click presses or lifts the item.
        Protected Overridable ReadOnly Property IsCheckButton As Boolean
            Get
                Return GroupIndex <> 0
            End Get
        End Property

        ' A click on a check button changes Down first, then raises ItemClick.
        Protected Friend Overrides Sub OnClick(ByVal link As BarItemLink)
            If IsCheckButton Then
                If Not mDown Then
                    Down = True
                ElseIf GroupIndex = 0 OrElse AllowAllUp Then
                    Down = False
                End If
            End If
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateView(ByVal link As BarItemLink, ByVal view As ToolStripItem)
            MyBase.UpdateView(link, view)
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = mDown
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = mDown
        End Sub
    End Class
End Namespace
