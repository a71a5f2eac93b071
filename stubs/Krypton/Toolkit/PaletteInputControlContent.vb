' Stand-in for the content values of a ComponentFactory.Krypton.Toolkit input control state
' (KryptonComboBox.StateCommon.ComboBox.Content...): font and colour of the typed text. A font set
' on the common state becomes the font of the control that owns it.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class PaletteInputControlContent
        Private mFont As Font
        Private ReadOnly mFontChanged As Action(Of Font)

        Public Sub New()
        End Sub

        Friend Sub New(ByVal fontChanged As Action(Of Font))
            mFontChanged = fontChanged
        End Sub

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
                If mFontChanged IsNot Nothing Then mFontChanged(value)
            End Set
        End Property

        Public Property Color1 As Color = Color.Empty
        Public Property Padding As Padding = New Padding(-1)
    End Class
End Namespace
