' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemComboBox: the settings of a combo
' box editor: its items.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>
    ''' In this stub, any change to Items calls OnPropertiesChanged, and RaiseSelectedIndexChanged
    ''' fires SelectedIndexChanged and then SelectedValueChanged together.
    ''' </summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBaseAutoSearchEdit

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ComboBoxEdit
        End Function

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Private ReadOnly mItems As ComboBoxItemCollection

        Public Sub New()
            mItems = CreateItemCollection()
            AddHandler mItems.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        Protected Overridable Function CreateItemCollection() As ComboBoxItemCollection
            Return New ComboBoxItemCollection
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean
        Public Property ImmediatePopup As Boolean
        Public Property CycleOnDblClick As Boolean = True
        Public Property AutoComplete As Boolean = True
        Public Property UseCtrlScroll As Boolean
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property HighlightedItemStyle As Integer

        Friend Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
            RaiseEvent SelectedValueChanged(sender, e)
        End Sub
    End Class
End Namespace
