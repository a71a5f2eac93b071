' Stand-in for DevExpress.XtraEditors.ImageComboBoxEdit: a combo box whose items
' (ImageComboBoxItem) stand for values: its value is the value of the item picked, its text the
' item's description; SelectedItem is the item.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Shadows Property SelectedItem As Object
            Get
                Return Properties.Items.GetItem(EditValue)
            End Get
            Set(ByVal value As Object)
                Dim it = TryCast(value, ImageComboBoxItem)
                EditValue = If(it Is Nothing, value, it.Value)
            End Set
        End Property

        ' The place of the item standing for the value.
        Protected Overrides Function IndexOfValue(ByVal value As Object) As Integer
            Dim it = Properties.Items.GetItem(value)
            Return If(it Is Nothing, -1, Properties.Items.IndexOf(it))
        End Function

        Protected Overrides Function ValueOfItem(ByVal item As Object) As Object
            Dim it = TryCast(item, ImageComboBoxItem)
            Return If(it Is Nothing, item, it.Value)
        End Function

        ' The description typed stands for its item's value.
        Protected Overrides Function ParseEditText(ByVal text As String) As Object
            For Each o In Properties.Items
                Dim it = TryCast(o, ImageComboBoxItem)
                If it IsNot Nothing AndAlso it.Description = text Then Return it.Value
            Next
            Return EditValue
        End Function
    End Class
End Namespace
