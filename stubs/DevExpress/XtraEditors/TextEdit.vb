' Stand-in for DevExpress.XtraEditors.TextEdit: a text box editor. The text box (MaskBox) shows
' the value through the display format; what the user types becomes the value (a Decimal with a
' numeric mask). Key, click and text events of the text box are raised by the editor.
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class TextEdit
        Inherits BaseEdit

        Private WithEvents mBox As TextBox
        Private mUpdating As Boolean

        Public Sub New()
            mBox = New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = Windows.Forms.BorderStyle.Fixed3D}
            Controls.Add(mBox)
            Size = New Size(100, 20)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public ReadOnly Property MaskBox As TextBox
            Get
                Return mBox
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return mBox.Text
            End Get
            Set(ByVal value As String)
                mBox.Text = If(value, "")
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return mBox.SelectionStart
            End Get
            Set(ByVal value As Integer)
                mBox.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return mBox.SelectionLength
            End Get
            Set(ByVal value As Integer)
                mBox.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return mBox.SelectedText
            End Get
            Set(ByVal value As String)
                mBox.SelectedText = value
            End Set
        End Property

        Public Sub SelectAll()
            mBox.SelectAll()
        End Sub

        Public Overloads Sub [Select](ByVal start As Integer, ByVal length As Integer)
            mBox.Select(start, length)
        End Sub

        Public Sub DeselectAll()
            mBox.DeselectAll()
        End Sub

        Public Sub Copy()
            mBox.Copy()
        End Sub

        Public Sub Paste()
            mBox.Paste()
        End Sub

        ' The value that the typed text stands for.
        Protected Overridable Function ParseEditText(ByVal text As String) As Object
            If Properties.Mask.MaskType = MaskType.Numeric Then
                If text = "" Then Return Nothing
                Dim d As Decimal
                If Decimal.TryParse(text, d) Then Return d
                ' Text that is not a number keeps the previous value while the box still shows
                ' what was typed, whereas DevExpress's numeric mask does not let such text be
                ' entered.
                Return EditValue
            End If
            ' Every mask type other than Numeric is ignored here: the value is the raw text and no
            ' input is refused, unlike DevExpress's masks.
            Return text
        End Function

        Protected Overrides Sub UpdateDisplayText()
            mUpdating = True
            Try
                mBox.Text = Properties.GetDisplayText(EditValue)
            Finally
                mUpdating = False
            End Try
        End Sub

        Friend Overrides Sub PropertiesChanged()
            ' A MaxLength of 0 limits the text box to 32767 characters in this stub, unlike
            ' DevExpress, where 0 sets no limit.
            mBox.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            mBox.CharacterCasing = Properties.CharacterCasing
            mBox.PasswordChar = Properties.PasswordChar
            mBox.UseSystemPasswordChar = Properties.UseSystemPasswordChar
            mBox.ReadOnly = Properties.ReadOnly
            Properties.Appearance.ApplyTo(mBox)
            UpdateDisplayText()
        End Sub

        Private Sub mBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.TextChanged
            If Not mUpdating Then
                mUpdating = True
                Try
                    EditValue = ParseEditText(mBox.Text)
                Finally
                    mUpdating = False
                End Try
            End If
            OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            If mUpdating Then
                ' The value comes from the text box: its text stays as typed.
                RaiseEditValueChanged()
            Else
                MyBase.OnEditValueChanged()
            End If
        End Sub

        Private Sub mBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mBox.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub mBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mBox.KeyDown
            OnKeyDown(e)
        End Sub

        Private Sub mBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mBox.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub mBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.Click
            OnClick(e)
        End Sub

        Private Sub mBox_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.DoubleClick
            OnDoubleClick(e)
        End Sub

        ''' <summary>
        ''' MouseUp is the only mouse event passed on, so MouseDown, MouseMove and the others on the
        ''' text box do not reach the editor's handlers, unlike DevExpress.
        ''' </summary>
        Private Sub mBox_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mBox.MouseUp
            OnMouseUp(e)
        End Sub

        ' Files dropped on the text box are dropped on the editor.
        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(ByVal value As Boolean)
                MyBase.AllowDrop = value
                mBox.AllowDrop = value
            End Set
        End Property

        Private Sub mBox_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles mBox.DragEnter
            OnDragEnter(e)
        End Sub

        Private Sub mBox_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles mBox.DragOver
            OnDragOver(e)
        End Sub

        Private Sub mBox_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles mBox.DragDrop
            OnDragDrop(e)
        End Sub

        Private Sub mBox_DragLeave(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.DragLeave
            OnDragLeave(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            mBox.Focus()
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            mBox.Enabled = Enabled
        End Sub
    End Class
End Namespace
