' Stand-in for DevExpress.XtraReports.UI.TextFormatEventArgs: the computed summary value and its
' text, which code may change before it prints.
Namespace DevExpress.XtraReports.UI
    Public Delegate Sub TextFormatEventHandler(ByVal sender As Object, ByVal e As TextFormatEventArgs)

    Public Class TextFormatEventArgs
        Inherits EventArgs

        Public Sub New(ByVal format As String, ByVal value As Object, ByVal text As String)
            Me.Format = format
            Me.Value = value
            Me.Text = text
        End Sub

        Public Property Format As String
        Public Property Value As Object
        Public Property Text As String
    End Class
End Namespace
