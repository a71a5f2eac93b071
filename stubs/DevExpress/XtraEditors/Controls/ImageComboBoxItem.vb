' Stand-in for DevExpress.XtraEditors.Controls.ImageComboBoxItem: an item of an image combo box:
' the value it stands for, its text and the index of its image.
Namespace DevExpress.XtraEditors.Controls
    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub

        Public Sub New(ByVal description As String)
            Me.New(description, description, -1)
        End Sub

        Public Sub New(ByVal description As String, ByVal value As Object)
            Me.New(description, value, -1)
        End Sub

        Public Sub New(ByVal description As String, ByVal imageIndex As Integer)
            Me.New(description, description, imageIndex)
        End Sub

        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace
