' Stand-in for ComponentFactory.Krypton.Toolkit.LabelValues: the values a Krypton label-like
' control shows (Values.Text, ExtraText, Image). Text is the owner control's Text.
Namespace ComponentFactory.Krypton.Toolkit
    Public Class LabelValues
        Private ReadOnly mOwner As Control

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Text As String
            Get
                Return mOwner.Text
            End Get
            Set(ByVal value As String)
                mOwner.Text = value
            End Set
        End Property

        Public Property ExtraText As String = ""
        Public Property Image As Image
    End Class
End Namespace
