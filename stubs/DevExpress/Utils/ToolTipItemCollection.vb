' Stand-in for DevExpress.Utils.ToolTipItemCollection: the items of a SuperToolTip.
Namespace DevExpress.Utils
    Public Class ToolTipItemCollection
        Inherits ObjectModel.Collection(Of BaseToolTipItem)

        Public Overloads Function Add(ByVal text As String) As ToolTipItem
            Dim i As New ToolTipItem With {.Text = text}
            Add(i)
            Return i
        End Function

        Public Function AddSeparator() As ToolTipSeparatorItem
            Dim i As New ToolTipSeparatorItem
            Add(i)
            Return i
        End Function
    End Class
End Namespace
