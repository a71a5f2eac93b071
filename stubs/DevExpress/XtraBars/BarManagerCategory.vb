' Stand-in for DevExpress.XtraBars.BarManagerCategory: a named group of items of a bar manager.
Namespace DevExpress.XtraBars
    Public Class BarManagerCategory
        Public Sub New()
            Me.New("", Guid.NewGuid())
        End Sub

        Public Sub New(ByVal name As String)
            Me.New(name, Guid.NewGuid())
        End Sub

        Public Sub New(ByVal name As String, ByVal guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub

        Public Property Name As String
        Public Property Guid As Guid
        Public Property Visible As Boolean = True

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
End Namespace
