' Part of the XtraPrinting stand-in: one line of text on a page, made of the cells that the
' report placed side by side.
Imports System.Text

Namespace DevExpress.XtraPrinting
    Friend Class PageLine
        Public ReadOnly Property Cells As New List(Of PageCell)

        ' The line as plain text: each cell at its column, aligned in its width.
        Public Function GetText(ByVal pageNumber As Integer, ByVal pageCount As Integer) As String
            Dim sb As New StringBuilder
            For Each c As PageCell In Cells
                Dim t As String = c.GetText(pageNumber, pageCount)
                Dim start As Integer = c.Column
                If t.Length < c.Width Then
                    Select Case c.Alignment
                        Case TextAlignment.TopRight, TextAlignment.MiddleRight, TextAlignment.BottomRight
                            start += c.Width - t.Length
                        Case TextAlignment.TopCenter, TextAlignment.MiddleCenter, TextAlignment.BottomCenter
                            start += (c.Width - t.Length) \ 2
                    End Select
                End If
                If sb.Length > 0 AndAlso start <= sb.Length Then start = sb.Length + 1
                If sb.Length < start Then sb.Append(" "c, start - sb.Length)
                sb.Append(t)
            Next
            Return sb.ToString().TrimEnd()
        End Function

        Public Function GetCellTexts(ByVal pageNumber As Integer, ByVal pageCount As Integer) As List(Of String)
            Dim result As New List(Of String)
            For Each c As PageCell In Cells
                result.Add(c.GetText(pageNumber, pageCount))
            Next
            Return result
        End Function
    End Class
End Namespace
