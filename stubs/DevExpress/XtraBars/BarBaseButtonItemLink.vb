' Stand-in for DevExpress.XtraBars.BarBaseButtonItemLink: a link of an item that can stay pressed.
Namespace DevExpress.XtraBars
    Public Class BarBaseButtonItemLink
        Inherits BarItemLink

        Friend Sub New(ByVal item As BarBaseButtonItem)
            MyBase.New(item)
        End Sub

        Public ReadOnly Property Down As Boolean
            Get
                Return DirectCast(MyBase.Item, BarBaseButtonItem).Down
            End Get
        End Property
    End Class
End Namespace
