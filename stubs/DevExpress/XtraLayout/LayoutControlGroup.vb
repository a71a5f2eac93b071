' Stand-in for DevExpress.XtraLayout.LayoutControlGroup: a group of layout items, with or without
' a border and caption.
Namespace DevExpress.XtraLayout
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private ReadOnly mItems As LayoutGroupItemCollection

        Public Sub New()
            mItems = New LayoutGroupItemCollection(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As LayoutGroupItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property OptionsItemText As New OptionsItemText
        Public Property AppearanceGroup As New DevExpress.Utils.AppearanceObject
        Public Property ExpandButtonVisible As Boolean
        Public Property Expanded As Boolean = True

        Public Function AddItem() As LayoutControlItem
            Dim i As New LayoutControlItem
            mItems.Add(i)
            Return i
        End Function
    End Class
End Namespace
