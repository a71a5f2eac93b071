' Stand-in for DevExpress.XtraEditors.ComboBoxEdit: a text editor with a drop-down list of items
' (Properties.Items). Its value is the item picked, or the text typed; SelectedIndex is the
' place of the value among the items.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Private mList As ListBox
        Private mLastIndex As Integer = -1

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = ValueOfItem(Properties.Items(value))
                End If
            End Set
        End Property

        ' The place among the items of the item standing for a value (the item itself here).
        Protected Overridable Function IndexOfValue(ByVal value As Object) As Integer
            Return Properties.Items.IndexOf(value)
        End Function

        ' The value that an item stands for (the item itself here).
        Protected Overridable Function ValueOfItem(ByVal item As Object) As Object
            Return item
        End Function

        Public Property SelectedItem As Object
            Get
                Return EditValue
            End Get
            Set(ByVal value As Object)
                EditValue = value
            End Set
        End Property

        ' The text typed stands for the item that shows it.
        Protected Overrides Function ParseEditText(ByVal text As String) As Object
            For Each it In Properties.Items
                If Convert.ToString(it) = text Then Return it
            Next
            Return text
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> mLastIndex Then
                mLastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
                Properties.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            ' In this stub the drop-down is a plain Windows Forms ListBox, as wide as the editor
            ' (60 at least) and as tall as up to DropDownRows items, rather than the DevExpress
            ' popup list.
            mList = New ListBox With {.IntegralHeight = False, .BorderStyle = Windows.Forms.BorderStyle.None}
            For Each it In Properties.Items
                mList.Items.Add(it)
            Next
            mList.SelectedIndex = SelectedIndex
            mList.Size = New Size(Math.Max(Width, 60), mList.ItemHeight * Math.Max(1, Math.Min(Properties.DropDownRows, Math.Max(1, mList.Items.Count))) + 4)
            AddHandler mList.MouseClick, Sub(s, e) ClosePopup(PopupCloseMode.Normal)
            AddHandler mList.KeyDown, AddressOf List_KeyDown
            Return mList
        End Function

        Private Sub List_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                ClosePopup(PopupCloseMode.Normal)
            ElseIf e.KeyCode = Keys.Escape Then
                ClosePopup(PopupCloseMode.Cancel)
            End If
        End Sub

        Protected Overrides Sub AcceptPopupValue()
            If mList IsNot Nothing AndAlso mList.SelectedIndex >= 0 Then SelectedIndex = mList.SelectedIndex
            mList = Nothing
        End Sub

        ' Up and Down step through the items.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Alt OrElse Properties.ReadOnly OrElse IsPopupOpen OrElse Properties.Items.Count = 0 Then Return
            If e.KeyCode = Keys.Down Then
                SelectedIndex = Math.Min(SelectedIndex + 1, Properties.Items.Count - 1)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up Then
                SelectedIndex = Math.Max(SelectedIndex - 1, 0)
                e.Handled = True
            End If
        End Sub

        ' The items changed: SelectedIndex follows the value without raising an event.
        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            mLastIndex = SelectedIndex
        End Sub
    End Class
End Namespace
