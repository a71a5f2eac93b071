' Stand-in for DevExpress.XtraEditors.PopupBaseEdit: a button editor with a drop-down. The Combo
' (or DropDown) button, Alt+Down and F4 open it; the kinds of editor that have a list or a
' calendar give the control that the drop-down shows (CreatePopupControl).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event Closed As ClosedEventHandler

        Private mDropDown As ToolStripDropDown
        Private mIsPopupOpen As Boolean

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return mIsPopupOpen
            End Get
        End Property

        ' The control that the drop-down shows; Nothing when this kind of editor has none.
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        Public Overridable Sub ShowPopup()
            If mIsPopupOpen OrElse Properties.ReadOnly Then Return
            Dim e As New CancelEventArgs()
            RaiseEvent QueryPopUp(Me, e)
            If Not e.Cancel Then Properties.RaiseQueryPopUp(Me, e)
            If e.Cancel Then Return
            mIsPopupOpen = True
            Dim c = CreatePopupControl()
            ' When this kind of editor gives no control, or the editor has no handle yet, this
            ' stub still marks the drop-down open and raises Popup with nothing shown, unlike
            ' DevExpress, which shows a popup form of its own.
            If c IsNot Nothing AndAlso IsHandleCreated Then
                ' The control is hosted in a Windows Forms ToolStripDropDown in this stub, where
                ' DevExpress uses its own popup form.
                mDropDown = New ToolStripDropDown With {.AutoClose = True, .Padding = Padding.Empty}
                Dim host As New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size}
                mDropDown.Items.Add(host)
                AddHandler mDropDown.Closed, AddressOf DropDown_Closed
                mDropDown.Show(Me, New Point(0, Height))
                c.Focus()
            End If
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub ClosePopup()
            ClosePopup(PopupCloseMode.Normal)
        End Sub

        Public Sub CancelPopup()
            ClosePopup(PopupCloseMode.Cancel)
        End Sub

        ' Closes the drop-down; a value picked in it is taken (AcceptPopupValue) unless the close
        ' is a cancel.
        Protected Sub ClosePopup(ByVal mode As PopupCloseMode)
            If Not mIsPopupOpen Then Return
            Dim q As New CancelEventArgs()
            RaiseEvent QueryCloseUp(Me, q)
            If Not q.Cancel Then Properties.RaiseQueryCloseUp(Me, q)
            If q.Cancel AndAlso mode <> PopupCloseMode.Immediate Then Return
            mIsPopupOpen = False
            If mDropDown IsNot Nothing Then
                Dim d = mDropDown
                mDropDown = Nothing
                RemoveHandler d.Closed, AddressOf DropDown_Closed
                d.Close()
                d.Dispose()
            End If
            If mode <> PopupCloseMode.Cancel Then AcceptPopupValue()
            Dim e As New ClosedEventArgs(mode)
            RaiseEvent Closed(Me, e)
            Properties.RaiseClosed(Me, e)
        End Sub

        ' Takes the value picked in the drop-down.
        Protected Overridable Sub AcceptPopupValue()
        End Sub

        Private Sub DropDown_Closed(ByVal sender As Object, ByVal e As ToolStripDropDownClosedEventArgs)
            If mDropDown IsNot Nothing Then ClosePopup(PopupCloseMode.Cancel)
        End Sub

        Protected Overrides Sub OnClickButton(ByVal button As EditorButton)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then
                If mIsPopupOpen Then ClosePopup(PopupCloseMode.ButtonClick) Else ShowPopup()
            Else
                MyBase.OnClickButton(button)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If (e.KeyCode = Keys.Down AndAlso e.Alt) OrElse e.KeyCode = Keys.F4 Then
                If mIsPopupOpen Then ClosePopup(PopupCloseMode.CloseUpKey) Else ShowPopup()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape AndAlso mIsPopupOpen Then
                ClosePopup(PopupCloseMode.Cancel)
                e.Handled = True
            End If
        End Sub

        ' A click in an editor whose text cannot be typed opens the drop-down.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Properties.TextEditStyle = TextEditStyles.HideTextEditor AndAlso Not mIsPopupOpen Then ShowPopup()
        End Sub
    End Class
End Namespace
