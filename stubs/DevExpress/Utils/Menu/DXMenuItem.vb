' Stand-in for DevExpress.Utils.Menu.DXMenuItem: an item of a menu: its caption, image, and the
' handler of a click on it.
Namespace DevExpress.Utils.Menu
    Public Class DXMenuItem
        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String)
            Me.Caption = caption
        End Sub

        Public Sub New(ByVal caption As String, ByVal click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Sub New(ByVal caption As String, ByVal click As EventHandler, ByVal image As Image)
            Me.New(caption, click)
            Me.Image = image
        End Sub

        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Property Shortcut As Shortcut = Shortcut.None

        ' Clicks the item, as the user does.
        Public Sub GenerateClickEvent()
            OnClick()
        End Sub

        Protected Overridable Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ' The Windows Forms item that shows it.
        Friend Overridable Function CreateToolStripItem() As ToolStripItem
            Dim t As New ToolStripMenuItem(Caption, Image) With {.Enabled = Enabled, .Visible = Visible, .Tag = Me}
            AddHandler t.Click, Sub(s, e) OnClick()
            Return t
        End Function
    End Class
End Namespace
