' Stand-in for DevExpress.XtraEditors.ButtonEdit: a text editor with side buttons. Each visible
' button of Properties.Buttons is a small button on the right; a click on it raises ButtonClick
' (on the editor and on its Properties).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class ButtonEdit
        Inherits TextEdit

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Private ReadOnly mButtonControls As New List(Of Button)

        Public Sub New()
            UpdateButtons()
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        ' Presses a side button, as a click on it does.
        Public Sub PerformClick(ByVal button As EditorButton)
            OnClickButton(button)
        End Sub

        Protected Overridable Sub OnClickButton(ByVal button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            ' Here ButtonPressed and ButtonClick are both raised at once on a click, while in
            ' DevExpress ButtonPressed comes when the button goes down and ButtonClick after it is
            ' released.
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonClick(Me, e)
            RaiseEvent ButtonClick(Me, e)
        End Sub

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            If Properties.TextEditStyle <> TextEditStyles.Standard Then MaskBox.ReadOnly = True
            UpdateButtons()
        End Sub

        ' Shows one small button for each visible side button.
        Private Sub UpdateButtons()
            If mButtonControls Is Nothing Then Return
            For Each b In mButtonControls
                Controls.Remove(b)
                b.Dispose()
            Next
            mButtonControls.Clear()
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                ' Each visible side button becomes a separate Windows Forms Button, 18 pixels wide
                ' and docked right, with a text glyph. DevExpress instead draws the buttons inside
                ' the editor itself.
                Dim b As New Button With {.Dock = DockStyle.Right, .Width = 18, .Enabled = eb.Enabled AndAlso Not Properties.ReadOnly,
                                          .Text = ButtonText(eb), .Image = eb.Image, .TabStop = False, .Tag = eb,
                                          .FlatStyle = FlatStyle.System}
                AddHandler b.Click, Sub(s, e) OnClickButton(CType(CType(s, Button).Tag, EditorButton))
                mButtonControls.Add(b)
                Controls.Add(b)
            Next
        End Sub

        Private Shared Function ButtonText(ByVal eb As EditorButton) As String
            If eb.Caption <> "" Then Return eb.Caption
            Select Case eb.Kind
                Case ButtonPredefines.Ellipsis : Return "…"
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : Return "▾"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "▴"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "◂"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return "▸"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.OK : Return "✓"
                Case Else : Return ""
            End Select
        End Function
    End Class
End Namespace
