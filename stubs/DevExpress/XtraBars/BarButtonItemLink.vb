' Stand-in for DevExpress.XtraBars.BarButtonItemLink: a link of a BarButtonItem.
Namespace DevExpress.XtraBars
    Public Class BarButtonItemLink
        Inherits BarBaseButtonItemLink

        Friend Sub New(ByVal item As BarButtonItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarButtonItem
            Get
                Return DirectCast(MyBase.Item, BarButtonItem)
            End Get
        End Property
    End Class
End Namespace
