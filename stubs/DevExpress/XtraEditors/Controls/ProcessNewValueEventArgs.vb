' Stand-in for DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs: a text typed in a
' look-up editor that matches no row (DisplayValue); the handler adds it and sets Handled.
Namespace DevExpress.XtraEditors.Controls
    Public Class ProcessNewValueEventArgs
        Inherits EventArgs

        Public Sub New(ByVal displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub

        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub ProcessNewValueEventHandler(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
End Namespace
