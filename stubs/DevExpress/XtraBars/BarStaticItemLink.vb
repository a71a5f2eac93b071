' Stand-in for DevExpress.XtraBars.BarStaticItemLink: a link of a BarStaticItem.
Namespace DevExpress.XtraBars
    Public Class BarStaticItemLink
        Inherits BarItemLink

        Friend Sub New(ByVal item As BarStaticItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarStaticItem
            Get
                Return DirectCast(MyBase.Item, BarStaticItem)
            End Get
        End Property
    End Class
End Namespace
