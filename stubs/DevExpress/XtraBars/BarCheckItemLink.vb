' Stand-in for DevExpress.XtraBars.BarCheckItemLink: a link of a BarCheckItem.
Namespace DevExpress.XtraBars
    Public Class BarCheckItemLink
        Inherits BarBaseButtonItemLink

        Friend Sub New(ByVal item As BarCheckItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarCheckItem
            Get
                Return DirectCast(MyBase.Item, BarCheckItem)
            End Get
        End Property
    End Class
End Namespace
