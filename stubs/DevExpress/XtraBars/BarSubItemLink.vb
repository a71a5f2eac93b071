' Stand-in for DevExpress.XtraBars.BarSubItemLink: a link of a BarSubItem; OpenMenu opens the
' submenu under it.
Namespace DevExpress.XtraBars
    Public Class BarSubItemLink
        Inherits BarItemLink

        Friend Sub New(ByVal item As BarSubItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarSubItem
            Get
                Return DirectCast(MyBase.Item, BarSubItem)
            End Get
        End Property

        Public Sub OpenMenu()
            Dim dropDownItem As ToolStripDropDownItem = TryCast(View, ToolStripDropDownItem)
            If dropDownItem IsNot Nothing Then dropDownItem.ShowDropDown()
        End Sub
    End Class
End Namespace
