' Stand-in for DevExpress.XtraBars.BarToolbarsListItem: a menu entry that lists the bars of the
' manager, each checked when shown; a click on one shows or hides that bar.
Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Ignores ShowCustomizationItem: each opening rebuilds the list from the manager's bars only,
    ''' with no customization entry as DevExpress adds.
    ''' </summary>
    Public Class BarToolbarsListItem
        Inherits BarItem

        Public Property ShowCustomizationItem As Boolean = True

        Friend Overrides Function CreateView(ByVal link As BarItemLink, ByVal kind As BarViewKind) As ToolStripItem
            Dim view As ToolStripDropDownItem
            If kind = BarViewKind.Toolbar OrElse kind = BarViewKind.StatusBar Then
                view = New ToolStripDropDownButton()
            Else
                view = New ToolStripMenuItem()
            End If
            view.DropDownItems.Add(New ToolStripMenuItem())
            AddHandler view.DropDownOpening,
                Sub()
                    view.DropDownItems.Clear()
                    Dim manager As BarManager = link.Manager
                    If manager Is Nothing Then Return
                    For Each b As Bar In manager.Bars
                        Dim bar As Bar = b
                        Dim entry As New ToolStripMenuItem(bar.Text) With {.Checked = bar.Visible}
                        AddHandler entry.Click, Sub() bar.Visible = Not bar.Visible
                        view.DropDownItems.Add(entry)
                    Next
                End Sub
            Return view
        End Function
    End Class
End Namespace
