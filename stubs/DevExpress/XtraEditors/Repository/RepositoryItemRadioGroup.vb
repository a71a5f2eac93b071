' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup: the settings of a radio
' group: its choices, shown in Columns columns (0: all on one row).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New RadioGroup
        End Function

        Public Event SelectedIndexChanged As EventHandler

        Private ReadOnly mItems As New RadioGroupItemCollection
        Private mColumns As Integer

        Public Sub New()
            AddHandler mItems.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property Columns As Integer
            Get
                Return mColumns
            End Get
            Set(ByVal value As Integer)
                mColumns = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property EnableFocusRect As Boolean
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment = DevExpress.Utils.HorzAlignment.Default

        ' The text of the choice standing for the value.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Dim i = mItems.GetItemIndexByValue(editValue)
            Return If(i < 0, MyBase.GetDisplayText(editValue), mItems(i).Description)
        End Function

        Friend Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class
End Namespace
