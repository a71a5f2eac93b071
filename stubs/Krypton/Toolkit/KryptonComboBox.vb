' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonComboBox: a Windows Forms ComboBox held in a
' Krypton control. Items, selection, data binding (DataSource, DisplayMember, ValueMember,
' SelectedValue), text and drop-down are the combo box's own; its events are raised by the Krypton
' control. The palette states and styles only change looks, but for the common font.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonComboBox
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents mCombo As ComboBox

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Public Event SelectionChangeCommitted As EventHandler
        Public Event DropDown As EventHandler
        Public Event DropDownClosed As EventHandler

        Public Sub New()
            mCombo = New InternalComboBox With {.Dock = DockStyle.Top}
            Controls.Add(mCombo)
            StateCommon = New PaletteComboBoxStates(AddressOf CommonFontChanged)
            Size = New Size(121, mCombo.Height)
        End Sub

        ' The combo box inside the Krypton control, of a class of its own deriving from ComboBox (the
        ' form's active control when the Krypton control has the focus).
        Private Class InternalComboBox
            Inherits ComboBox
        End Class

        ' The combo box inside the Krypton control.
        Public ReadOnly Property ComboBox As ComboBox
            Get
                Return mCombo
            End Get
        End Property

#Region "Looks"
        Public ReadOnly Property StateCommon As PaletteComboBoxStates
        Public ReadOnly Property StateActive As New PaletteComboBoxStates
        Public ReadOnly Property StateDisabled As New PaletteComboBoxStates
        Public ReadOnly Property StateNormal As New PaletteComboBoxStates
        ''' <summary>
        ''' Both values are only stored and nothing here reads them, whereas Krypton draws the
        ''' border and background from the chosen input control style and, with AlwaysActive False,
        ''' shows the active look only while the mouse is over the control or it has the focus.
        ''' </summary>
        Public Property InputControlStyle As InputControlStyle = InputControlStyle.Standalone
        Public Property AlwaysActive As Boolean = True

        Private Sub CommonFontChanged(ByVal value As Font)
            mCombo.Font = If(value, Font)
        End Sub
#End Region

#Region "Items and selection"
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return mCombo.Items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return mCombo.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                mCombo.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return mCombo.SelectedItem
            End Get
            Set(ByVal value As Object)
                mCombo.SelectedItem = value
            End Set
        End Property

        Public Property SelectedValue As Object
            Get
                Return mCombo.SelectedValue
            End Get
            Set(ByVal value As Object)
                mCombo.SelectedValue = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return mCombo.DataSource
            End Get
            Set(ByVal value As Object)
                mCombo.DataSource = value
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return mCombo.DisplayMember
            End Get
            Set(ByVal value As String)
                mCombo.DisplayMember = value
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mCombo.ValueMember
            End Get
            Set(ByVal value As String)
                mCombo.ValueMember = value
            End Set
        End Property

        Public Property FormattingEnabled As Boolean
            Get
                Return mCombo.FormattingEnabled
            End Get
            Set(ByVal value As Boolean)
                mCombo.FormattingEnabled = value
            End Set
        End Property

        Public Property Sorted As Boolean
            Get
                Return mCombo.Sorted
            End Get
            Set(ByVal value As Boolean)
                mCombo.Sorted = value
            End Set
        End Property

        Public Function FindString(ByVal s As String) As Integer
            Return mCombo.FindString(s)
        End Function

        Public Function FindString(ByVal s As String, ByVal startIndex As Integer) As Integer
            Return mCombo.FindString(s, startIndex)
        End Function

        Public Function FindStringExact(ByVal s As String) As Integer
            Return mCombo.FindStringExact(s)
        End Function

        Public Function GetItemText(ByVal item As Object) As String
            Return mCombo.GetItemText(item)
        End Function

        Public Sub BeginUpdate()
            mCombo.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            mCombo.EndUpdate()
        End Sub
#End Region

#Region "Text"
        Public Overrides Property Text As String
            Get
                Return mCombo.Text
            End Get
            Set(ByVal value As String)
                mCombo.Text = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return mCombo.MaxLength
            End Get
            Set(ByVal value As Integer)
                mCombo.MaxLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return mCombo.SelectedText
            End Get
            Set(ByVal value As String)
                mCombo.SelectedText = value
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return mCombo.SelectionStart
            End Get
            Set(ByVal value As Integer)
                mCombo.SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return mCombo.SelectionLength
            End Get
            Set(ByVal value As Integer)
                mCombo.SelectionLength = value
            End Set
        End Property

        Public Sub SelectAll()
            mCombo.SelectAll()
        End Sub

        Public Overloads Sub [Select](ByVal start As Integer, ByVal length As Integer)
            mCombo.Select(start, length)
        End Sub

        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return mCombo.AutoCompleteMode
            End Get
            Set(ByVal value As AutoCompleteMode)
                mCombo.AutoCompleteMode = value
            End Set
        End Property

        Public Property AutoCompleteSource As AutoCompleteSource
            Get
                Return mCombo.AutoCompleteSource
            End Get
            Set(ByVal value As AutoCompleteSource)
                mCombo.AutoCompleteSource = value
            End Set
        End Property
#End Region

#Region "Drop-down"
        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return mCombo.DropDownStyle
            End Get
            Set(ByVal value As ComboBoxStyle)
                mCombo.DropDownStyle = value
            End Set
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return mCombo.DropDownWidth
            End Get
            Set(ByVal value As Integer)
                mCombo.DropDownWidth = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return mCombo.DropDownHeight
            End Get
            Set(ByVal value As Integer)
                mCombo.DropDownHeight = value
            End Set
        End Property

        Public Property MaxDropDownItems As Integer
            Get
                Return mCombo.MaxDropDownItems
            End Get
            Set(ByVal value As Integer)
                mCombo.MaxDropDownItems = value
            End Set
        End Property

        Public Property DroppedDown As Boolean
            Get
                Return mCombo.DroppedDown
            End Get
            Set(ByVal value As Boolean)
                mCombo.DroppedDown = value
            End Set
        End Property
#End Region

#Region "Focus and size"
        ' Focus goes to the combo box inside.
        Public Shadows Function Focus() As Boolean
            Return mCombo.Focus()
        End Function

        Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
            mCombo.Select()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            mCombo.Focus()
        End Sub

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return mCombo.Focused
            End Get
        End Property

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            If StateCommon.ComboBox.Content.Font Is Nothing Then mCombo.Font = Font
        End Sub

        ' The control is as high as its combo box.
        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            If mCombo IsNot Nothing AndAlso mCombo.DropDownStyle <> ComboBoxStyle.Simple Then height = mCombo.Height
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Private Sub mCombo_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.SizeChanged
            If mCombo.DropDownStyle <> ComboBoxStyle.Simple AndAlso Height <> mCombo.Height Then Height = mCombo.Height
        End Sub

        Private Sub mCombo_DropDownStyleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.DropDownStyleChanged
            mCombo.Dock = If(mCombo.DropDownStyle = ComboBoxStyle.Simple, DockStyle.Fill, DockStyle.Top)
        End Sub
#End Region

#Region "Events of the combo box"
        ' A pick in the open list: Windows commits it before its selection events (CBN_SELENDOK before
        ' CBN_SELCHANGE), Mono after them, so they wait for the commit or the list's closing.
        Private mSelectionPending As Boolean

        Private Sub mCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.SelectedIndexChanged
            ' While the list is open a change is only flagged, so stepping through the open list
            ' with the arrow keys raises nothing until the pick is committed or the list closes;
            ' Krypton's own control passes each change of its inner combo box on as it comes.
            If mCombo.DroppedDown Then mSelectionPending = True Else RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub mCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.SelectedValueChanged
            If mCombo.DroppedDown Then mSelectionPending = True Else RaiseEvent SelectedValueChanged(Me, e)
        End Sub

        Private Sub mCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.SelectionChangeCommitted
            RaiseEvent SelectionChangeCommitted(Me, e)
            RaisePendingSelection()
        End Sub

        ''' <summary>
        ''' However many changes were held back, and whether they came from the index or the value,
        ''' each of the two events is raised once, value first, with EventArgs.Empty, so a change of
        ''' index alone still raises SelectedValueChanged here, unlike Krypton, which forwards only
        ''' the events the inner combo box raised.
        ''' </summary>
        Private Sub RaisePendingSelection()
            If Not mSelectionPending Then Return
            mSelectionPending = False
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub mCombo_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.DropDown
            RaiseEvent DropDown(Me, e)
        End Sub

        Private Sub mCombo_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.DropDownClosed
            RaisePendingSelection()
            RaiseEvent DropDownClosed(Me, e)
        End Sub

        Private Sub mCombo_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.TextChanged
            OnTextChanged(e)
        End Sub

        Private Sub mCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mCombo.KeyDown
            OnKeyDown(e)
        End Sub

        Private Sub mCombo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mCombo.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub mCombo_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mCombo.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub mCombo_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mCombo.MouseWheel
            OnMouseWheel(e)
        End Sub

        Private Sub mCombo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mCombo.Click
            OnClick(e)
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
