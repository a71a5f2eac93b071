' Stand-in for DevExpress.XtraLayout.LayoutControlGroup: a group of layout items, with or without
' a border and caption; hiding it hides its items' controls.
Namespace DevExpress.XtraLayout
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private ReadOnly mItems As LayoutGroupItemCollection
        Friend mOwner As LayoutControl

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
        Public Property ExpandButtonLocation As DevExpress.Utils.GroupElementLocation = DevExpress.Utils.GroupElementLocation.Default
        ''' <summary>
        ''' Expanded is only kept in this stub, so setting it to False hides none of the group's
        ''' item controls. In DevExpress, a collapsed group hides its contents.
        ''' </summary>
        Public Property Expanded As Boolean = True

        ' The root group knows its layout control; the others find it through their parent.
        Public Overrides ReadOnly Property Owner As LayoutControl
            Get
                If mOwner IsNot Nothing Then Return mOwner
                Return MyBase.Owner
            End Get
        End Property

        Public Function AddItem() As LayoutControlItem
            Dim i As New LayoutControlItem
            mItems.Add(i)
            Return i
        End Function

        Public Function AddItem(ByVal text As String, ByVal control As Control) As LayoutControlItem
            Dim i = AddItem()
            i.Text = text
            i.Control = control
            Return i
        End Function

        Friend Overrides Sub ApplyVisibility(ByVal showToo As Boolean)
            For Each it In mItems
                it.ApplyVisibility(showToo)
            Next
        End Sub
    End Class
End Namespace
