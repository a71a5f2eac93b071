' Stand-in for DevExpress.XtraPrinting.Page: a page of a built document. The plain renderer puts
' lines of text on it; a page keeps the number and count it had in the document that built it.
Namespace DevExpress.XtraPrinting
    Public Class Page
        Friend ReadOnly Property Lines As New List(Of PageLine)

        Friend Property OriginalNumber As Integer = 1
        Friend Property OriginalCount As Integer = 1

        Public Property PageSize As Size
        Public Property Margins As System.Drawing.Printing.Margins
        Public Property Landscape As Boolean

        Public Property Index As Integer

        ' The page as plain text, the page number and count given.
        Friend Function GetText(ByVal pageNumber As Integer, ByVal pageCount As Integer) As String
            Dim sb As New System.Text.StringBuilder
            For Each l As PageLine In Lines
                sb.AppendLine(l.GetText(pageNumber, pageCount))
            Next
            Return sb.ToString()
        End Function
    End Class
End Namespace
