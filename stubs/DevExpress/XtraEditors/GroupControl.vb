' Stand-in for DevExpress.XtraEditors.GroupControl: a panel with a caption (its Text, after its
' CaptionImage).
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class GroupControl
        Inherits PanelControl

        Public Property AppearanceCaption As New AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Property CaptionLocation As Locations = Locations.Default

        Private mCaptionImage As Image

        Public Property CaptionImage As Image
            Get
                Return mCaptionImage
            End Get
            Set(ByVal value As Image)
                mCaptionImage = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            Padding = New Padding(2, 20, 2, 2)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowCaption Then Return
            Dim x = 4
            If mCaptionImage IsNot Nothing Then
                e.Graphics.DrawImage(mCaptionImage, x, 2, 16, 16)
                x += 20
            End If
            ' CaptionLocation and the colors of AppearanceCaption go unread here, so the caption
            ' always sits top left; DevExpress honors both.
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font), New Point(x, 3), ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class
End Namespace
