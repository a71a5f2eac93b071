' Stand-in for DevExpress.XtraLayout.SplitterItem: a bar between layout items (kept as set; the
' designer's placement of the controls stays).
Namespace DevExpress.XtraLayout
    Public Class SplitterItem
        Inherits BaseLayoutItem

        Public Sub New()
            TextVisible = False
        End Sub

        Public Property IsVertical As Boolean
        Public Property FixedStyle As Integer
    End Class
End Namespace
