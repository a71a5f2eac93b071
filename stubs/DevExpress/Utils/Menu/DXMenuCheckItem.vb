' Stand-in for DevExpress.Utils.Menu.DXMenuCheckItem: a menu item that is checked or not; a click
' changes it.
Namespace DevExpress.Utils.Menu
    Public Class DXMenuCheckItem
        Inherits DXMenuItem

        Public Event CheckedChanged As EventHandler

        Private mChecked As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String, ByVal check As Boolean)
            MyBase.New(caption)
            mChecked = check
        End Sub

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                If value = mChecked Then Return
                mChecked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick()
            Checked = Not Checked
            MyBase.OnClick()
        End Sub

        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            Dim t = CType(MyBase.CreateToolStripItem(), ToolStripMenuItem)
            t.Checked = mChecked
            Return t
        End Function
    End Class
End Namespace
