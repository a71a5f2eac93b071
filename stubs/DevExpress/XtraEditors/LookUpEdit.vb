' Stand-in for DevExpress.XtraEditors.LookUpEdit: a look-up editor whose drop-down lists the rows
' of its data source by their visible columns; picking a row takes its ValueMember.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Private mList As ListBox

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreatePopupControl() As Control
            Dim rows = Properties.GetList()
            If rows Is Nothing Then Return Nothing
            ' The drop-down in this stub is a plain list with one line of text per row and no
            ' column headers, unlike DevExpress, whose look-up editor shows the visible columns in
            ' a grid.
            mList = New ListBox With {.IntegralHeight = False, .BorderStyle = Windows.Forms.BorderStyle.None}
            For Each row In rows
                mList.Items.Add(Properties.GetRowText(row))
            Next
            mList.SelectedIndex = ItemIndex
            Dim w = If(Properties.PopupWidth > 0, Properties.PopupWidth, Math.Max(Width, 60))
            mList.Size = New Size(w, mList.ItemHeight * Math.Max(1, Math.Min(Properties.DropDownRows, Math.Max(1, mList.Items.Count))) + 4)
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
            If mList IsNot Nothing AndAlso mList.SelectedIndex >= 0 Then ItemIndex = mList.SelectedIndex
            mList = Nothing
        End Sub

        ' Up and Down step through the rows.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Alt OrElse Properties.ReadOnly OrElse IsPopupOpen OrElse Properties.RowCount = 0 Then Return
            If e.KeyCode = Keys.Down Then
                ItemIndex = Math.Min(ItemIndex + 1, Properties.RowCount - 1)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Up Then
                ItemIndex = Math.Max(ItemIndex - 1, 0)
                e.Handled = True
            End If
        End Sub
    End Class
End Namespace
