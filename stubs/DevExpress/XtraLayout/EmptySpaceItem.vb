' Stand-in for DevExpress.XtraLayout.EmptySpaceItem: an empty place of a layout.
Namespace DevExpress.XtraLayout
    Public Class EmptySpaceItem
        Inherits LayoutControlItem

        Public Sub New()
            TextVisible = False
        End Sub

        Public Sub New(ByVal parent As LayoutControlGroup)
            Me.New()
            If parent IsNot Nothing Then parent.Items.Add(Me)
        End Sub
    End Class
End Namespace
