' Stand-in for DevExpress.XtraBars.BarEditItemLink: a link of a BarEditItem; Edit is the editor
' it shows (Nothing when the stand-in has no editor of that kind).
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraBars
    Public Class BarEditItemLink
        Inherits BarItemLink

        Friend Sub New(ByVal item As BarEditItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarEditItem
            Get
                Return DirectCast(MyBase.Item, BarEditItem)
            End Get
        End Property

        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Dim host As ToolStripControlHost = TryCast(View, ToolStripControlHost)
                Return If(host Is Nothing, Nothing, TryCast(host.Control, BaseEdit))
            End Get
        End Property

        Public Sub ShowEditor()
            If ActiveEditor IsNot Nothing Then ActiveEditor.Focus()
        End Sub
    End Class
End Namespace
