' Stand-in for DevExpress.Utils.KeyShortcut: a key combination (Keys.None for none).
Namespace DevExpress.Utils
    Public Class KeyShortcut
        Public Shared ReadOnly Empty As New KeyShortcut(Keys.None)

        Public Sub New()
            Me.New(Keys.None)
        End Sub

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys

        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return If(IsExist, New KeysConverter().ConvertToString(Key), "")
        End Function
    End Class
End Namespace
