' Stand-in for DevExpress.XtraEditors.Controls.EditorButton: a side button of a button editor.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ' The designer's form: every setting of the button.
        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageLocation As ImageLocation, ByVal image As Image,
                       ByVal shortcut As KeyShortcut, ByVal appearance As AppearanceObject, ByVal toolTip As String,
                       ByVal tag As Object, ByVal superTip As SuperToolTip, ByVal enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = If(caption, "")
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.Shortcut = shortcut
            If appearance IsNot Nothing Then Me.Appearance = appearance
            Me.ToolTip = If(toolTip, "")
            Me.Tag = tag
            Me.SuperTip = superTip
            Me.EnableImageTransparency = enableImageTransparency
        End Sub

        Friend Collection As EditorButtonCollection

        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ImageLocation As ImageLocation = ImageLocation.MiddleCenter
        Public Property Shortcut As KeyShortcut
        Public Property Appearance As AppearanceObject = New AppearanceObject
        Public Property SuperTip As SuperToolTip
        Public Property EnableImageTransparency As Boolean

        ' The place of the button among its editor's buttons.
        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        Public ReadOnly Property IsDefaultButton As Boolean
            Get
                Return Index = 0
            End Get
        End Property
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
