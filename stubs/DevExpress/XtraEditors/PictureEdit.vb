' Stand-in for DevExpress.XtraEditors.PictureEdit: an editor showing an image. Its value is the
' image, or the bytes of one (as read from a database); Image is the image shown.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class PictureEdit
        Inherits BaseEdit

        Private WithEvents mBox As PictureBox

        Public Sub New()
            mBox = New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.CenterImage}
            Controls.Add(mBox)
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return ImageOf(EditValue)
            End Get
            Set(ByVal value As Image)
                EditValue = value
            End Set
        End Property

        ' The image a value stands for: the image itself, or the image read from its bytes.
        Private Shared Function ImageOf(ByVal value As Object) As Image
            Dim img = TryCast(value, Image)
            If img IsNot Nothing Then Return img
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New IO.MemoryStream(bytes)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Protected Overrides Sub UpdateDisplayText()
            mBox.Image = Image
        End Sub

        Friend Overrides Sub PropertiesChanged()
            Select Case Properties.SizeMode
                ' StretchHorizontal and StretchVertical stretch both ways in this stub, unlike
                ' DevExpress, which stretches them along one side only.
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical
                    mBox.SizeMode = PictureBoxSizeMode.StretchImage
                ' Squeeze also enlarges small images in this stub, as Zoom does, unlike
                ' DevExpress, whose Squeeze shows an image that fits at its own size and only
                ' shrinks larger ones.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    mBox.SizeMode = PictureBoxSizeMode.Zoom
                Case Else
                    mBox.SizeMode = PictureBoxSizeMode.CenterImage
            End Select
            Properties.Appearance.ApplyTo(mBox)
        End Sub

        Private Sub mBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.Click
            OnClick(e)
        End Sub

        Private Sub mBox_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.DoubleClick
            OnDoubleClick(e)
        End Sub

        Private Sub mBox_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mBox.MouseDown
            OnMouseDown(e)
        End Sub

        Private Sub mBox_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mBox.MouseUp
            OnMouseUp(e)
        End Sub

        Private Sub mBox_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.MouseEnter
            OnMouseEnter(e)
        End Sub

        Private Sub mBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.MouseLeave
            OnMouseLeave(e)
        End Sub
    End Class
End Namespace
