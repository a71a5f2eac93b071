' Stand-in for ComponentFactory.Krypton.Toolkit.KryptonTextBox: a Windows Forms TextBox held in a
' Krypton control. Text, password character, length, casing, read-only and selection are the text
' box's own; its text and key events are raised by the Krypton control.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class KryptonTextBox
        Inherits Control

        Private WithEvents mBox As TextBox

        Public Sub New()
            mBox = New TextBox With {.Dock = DockStyle.Top}
            Controls.Add(mBox)
            Size = New Size(100, mBox.Height)
        End Sub

        ' The text box inside the Krypton control.
        Public ReadOnly Property TextBox As TextBox
            Get
                Return mBox
            End Get
        End Property

        ''' <summary>
        ''' Both values are only stored and nothing here reads them, whereas Krypton draws the
        ''' border and background from the chosen input control style and, with AlwaysActive False,
        ''' shows the active look only while the mouse is over the control or it has the focus.
        ''' </summary>
        Public Property InputControlStyle As InputControlStyle = InputControlStyle.Standalone
        Public Property AlwaysActive As Boolean = True

        Public Overrides Property Text As String
            Get
                Return mBox.Text
            End Get
            Set(ByVal value As String)
                mBox.Text = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return mBox.PasswordChar
            End Get
            Set(ByVal value As Char)
                mBox.PasswordChar = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return mBox.UseSystemPasswordChar
            End Get
            Set(ByVal value As Boolean)
                mBox.UseSystemPasswordChar = value
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return mBox.MaxLength
            End Get
            Set(ByVal value As Integer)
                mBox.MaxLength = value
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return mBox.CharacterCasing
            End Get
            Set(ByVal value As CharacterCasing)
                mBox.CharacterCasing = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mBox.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                mBox.ReadOnly = value
            End Set
        End Property

        Public Property Multiline As Boolean
            Get
                Return mBox.Multiline
            End Get
            Set(ByVal value As Boolean)
                mBox.Multiline = value
                mBox.Dock = If(value, DockStyle.Fill, DockStyle.Top)
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return mBox.TextAlign
            End Get
            Set(ByVal value As HorizontalAlignment)
                mBox.TextAlign = value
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

        Public Sub Clear()
            mBox.Clear()
        End Sub

        ' Focus goes to the text box inside.
        Public Shadows Function Focus() As Boolean
            Return mBox.Focus()
        End Function

        Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
            mBox.Select()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            mBox.Focus()
        End Sub

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return mBox.Focused
            End Get
        End Property

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            mBox.Font = Font
        End Sub

        ' A single-line control is as high as its text box.
        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            If mBox IsNot Nothing AndAlso Not mBox.Multiline Then height = mBox.Height
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Private Sub mBox_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.SizeChanged
            If Not mBox.Multiline AndAlso Height <> mBox.Height Then Height = mBox.Height
        End Sub

        Private Sub mBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.TextChanged
            OnTextChanged(e)
        End Sub

        Private Sub mBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mBox.KeyDown
            OnKeyDown(e)
        End Sub

        Private Sub mBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mBox.KeyPress
            OnKeyPress(e)
        End Sub

        Private Sub mBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mBox.KeyUp
            OnKeyUp(e)
        End Sub

        Private Sub mBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBox.Click
            OnClick(e)
        End Sub
    End Class
End Namespace
