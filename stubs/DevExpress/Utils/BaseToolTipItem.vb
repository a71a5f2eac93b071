' Stand-in for DevExpress.Utils.BaseToolTipItem: an element of a SuperToolTip.
Namespace DevExpress.Utils
    Public Class BaseToolTipItem
        Public Property LeftIndent As Integer
        Public Property Tag As Object
    End Class
End Namespace
