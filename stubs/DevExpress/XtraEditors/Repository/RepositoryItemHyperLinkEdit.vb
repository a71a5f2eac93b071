' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit: the settings of a
' hyperlink editor: the text shown instead of the link (Caption), its colour, and whether a
' single click opens it.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New HyperLinkEdit
        End Function

        Public Event OpenLink As DevExpress.XtraEditors.Controls.OpenLinkEventHandler

        Public Property Caption As String = ""
        Public Property LinkColor As Color = Color.Empty
        Public Property SingleClick As Boolean
        Public Property StartKey As Keys = Keys.Control Or Keys.Enter
        Public Property Image As Image

        Protected Overrides Function CreateDefaultButton() As DevExpress.XtraEditors.Controls.EditorButton
            Return New DevExpress.XtraEditors.Controls.EditorButton With {.Visible = False}
        End Function

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If Caption <> "" Then Return Caption
            Return MyBase.GetDisplayText(editValue)
        End Function

        Friend Sub RaiseOpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs)
            RaiseEvent OpenLink(sender, e)
        End Sub
    End Class
End Namespace
