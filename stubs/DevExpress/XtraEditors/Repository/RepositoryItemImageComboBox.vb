' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox: the settings of an
' image combo box: items that stand for values, shown by their text (and image).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ImageComboBoxEdit
        End Function

        Protected Overrides Function CreateItemCollection() As ComboBoxItemCollection
            Return New ImageComboBoxItemCollection
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Items As ImageComboBoxItemCollection
            Get
                Return CType(MyBase.Items, ImageComboBoxItemCollection)
            End Get
        End Property

        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment = DevExpress.Utils.HorzAlignment.Default

        ' The text of the item that stands for the value.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Dim it = Items.GetItem(editValue)
            If it IsNot Nothing Then Return it.Description
            Return MyBase.GetDisplayText(editValue)
        End Function

        ' The image of the item that stands for the value, from SmallImages.
        Public Function GetImage(ByVal editValue As Object) As Image
            Dim it = Items.GetItem(editValue)
            Dim images = TryCast(SmallImages, DevExpress.Utils.ImageCollection)
            If it Is Nothing OrElse images Is Nothing OrElse it.ImageIndex < 0 OrElse it.ImageIndex >= images.Images.Count Then Return Nothing
            Return images.Images(it.ImageIndex)
        End Function
    End Class
End Namespace
