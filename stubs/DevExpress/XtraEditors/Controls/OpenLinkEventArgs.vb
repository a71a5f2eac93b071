' Stand-in for DevExpress.XtraEditors.Controls.OpenLinkEventArgs: the link a hyperlink editor is
' about to open (EditValue, which the handler may change); Handled keeps it from being opened.
Namespace DevExpress.XtraEditors.Controls
    Public Class OpenLinkEventArgs
        Inherits EventArgs

        Public Sub New(ByVal link As Object)
            EditValue = link
        End Sub

        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub OpenLinkEventHandler(ByVal sender As Object, ByVal e As OpenLinkEventArgs)
End Namespace
