' Stand-in for DevExpress.XtraEditors.Controls.RadioGroupItem: a choice of a radio group: the value
' it stands for and its text.
Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, ByVal enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub

        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace
