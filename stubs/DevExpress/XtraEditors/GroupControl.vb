' Stand-in for DevExpress.XtraEditors.GroupControl: a panel with a caption (its Text).
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class GroupControl
        Inherits PanelControl

        Public Property AppearanceCaption As New AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Property CaptionLocation As Locations = Locations.Default

        Public Sub New()
            Padding = New Padding(2, 20, 2, 2)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ShowCaption Then TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font), New Point(4, 3), ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class
End Namespace
