' Stand-in for DevExpress.XtraEditors.BaseSpinEdit: a button editor whose value steps up and down
' with the Up and Down keys, the mouse wheel and its spin button (its upper half steps up).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class BaseSpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemBaseSpinEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemBaseSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemBaseSpinEdit)
            End Get
        End Property

        ' Steps the value once, up or down.
        Protected Overridable Sub Spin(ByVal up As Boolean)
        End Sub

        Public Sub PerformSpin(ByVal up As Boolean)
            If Not Properties.ReadOnly Then Spin(up)
        End Sub

        Protected Overrides Sub OnClickButton(ByVal button As EditorButton)
            Select Case button.Kind
                Case ButtonPredefines.SpinUp, ButtonPredefines.Up, ButtonPredefines.Plus, ButtonPredefines.SpinRight, ButtonPredefines.Right
                    PerformSpin(True)
                Case ButtonPredefines.SpinDown, ButtonPredefines.Down, ButtonPredefines.Minus, ButtonPredefines.SpinLeft, ButtonPredefines.Left
                    PerformSpin(False)
                Case ButtonPredefines.Ellipsis
                    ' The designer's plain button is the spin button: up on its upper half.
                    If button.Index = 0 Then
                        PerformSpin(PointToClient(Control.MousePosition).Y < Height \ 2)
                    Else
                        MyBase.OnClickButton(button)
                    End If
                Case Else
                    MyBase.OnClickButton(button)
            End Select
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Alt Then Return
            If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                PerformSpin(e.KeyCode = Keys.Up)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Focused OrElse ContainsFocus Then PerformSpin(e.Delta > 0)
        End Sub
    End Class
End Namespace
