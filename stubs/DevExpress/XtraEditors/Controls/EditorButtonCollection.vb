' Stand-in for DevExpress.XtraEditors.Controls.EditorButtonCollection: the side buttons of a
' button editor. The buttons that an editor makes for itself give way to the first ones that
' the designer or the code adds.
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Private mDefaultsOnly As Boolean

        ' Adds the editor's own button, which the first added button replaces.
        Friend Sub AddDefault(ByVal button As EditorButton)
            Add(button)
            mDefaultsOnly = True
        End Sub

        Public Sub AddRange(ByVal buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorButton)
            If mDefaultsOnly Then
                mDefaultsOnly = False
                Items.Clear()
                index = 0
            End If
            MyBase.InsertItem(index, item)
            item.Collection = Me
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            mDefaultsOnly = False
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            mDefaultsOnly = False
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.SetItem(index, item)
            item.Collection = Me
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
