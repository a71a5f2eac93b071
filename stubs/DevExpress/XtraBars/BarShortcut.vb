' Stand-in for DevExpress.XtraBars.BarShortcut: the key combination of an item.
Namespace DevExpress.XtraBars
    Public Class BarShortcut
        Public Shared ReadOnly Empty As New BarShortcut(Keys.None)

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub

        Public Sub New(ByVal key1 As Keys, ByVal key2 As Keys)
            Me.Key = key1
            Me.SecondKey = key2
        End Sub

        Public ReadOnly Property Key As Keys
        Public ReadOnly Property SecondKey As Keys

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Key = Keys.None
            End Get
        End Property

        Public Overrides Function ToString() As String
            If IsEmpty Then Return ""
            Return New KeysConverter().ConvertToString(Key)
        End Function
    End Class
End Namespace
