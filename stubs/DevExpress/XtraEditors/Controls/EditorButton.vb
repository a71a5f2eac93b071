' Stand-in for DevExpress.XtraEditors.Controls.EditorButton: a side button of a button editor.
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Image As Image
        Public Property ToolTip As String = ""
    End Class

    Public Enum ButtonPredefines
        Ellipsis
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Redo
        Undo
        Delete
        Search
        Clear
        Combo
        DropDown
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Glyph
    End Enum
End Namespace
