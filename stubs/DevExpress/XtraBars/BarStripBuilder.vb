' Part of the XtraBars stand-in (no DevExpress counterpart): fills a Windows Forms strip with
' the strip items that show a holder's links, a separator before each link that begins a group.
Namespace DevExpress.XtraBars
    Friend NotInheritable Class BarStripBuilder
        Private Sub New()
        End Sub

        Friend Shared Sub Fill(ByVal strip As ToolStrip, ByVal links As BarItemLinkCollection, ByVal kind As BarViewKind)
            strip.SuspendLayout()
            strip.Items.Clear()
            For Each link As BarItemLink In links
                link.Separator = Nothing
                If link.BeginGroup AndAlso strip.Items.Count > 0 Then
                    link.Separator = New ToolStripSeparator()
                    strip.Items.Add(link.Separator)
                End If
                link.View = link.Item.CreateView(link, kind)
                HookMouse(link)
                strip.Items.Add(link.View)
                link.UpdateView()
            Next
            strip.ResumeLayout(True)
        End Sub

        ' The manager learns which link is under the mouse and which one is pressed.
        Private Shared Sub HookMouse(ByVal link As BarItemLink)
            Dim view As ToolStripItem = link.View
            AddHandler view.MouseEnter, Sub() If link.Manager IsNot Nothing Then link.Manager.SetHighlightedLink(link)
            AddHandler view.MouseLeave, Sub() If link.Manager IsNot Nothing Then link.Manager.SetHighlightedLink(Nothing)
            AddHandler view.MouseDown, Sub() If link.Manager IsNot Nothing Then link.Manager.SetPressedLink(link)
            AddHandler view.MouseUp, Sub() If link.Manager IsNot Nothing Then link.Manager.SetPressedLink(Nothing)
        End Sub
    End Class
End Namespace
