' Part of the XtraPrinting stand-in: one piece of text on a line of a page, with the column
' (in characters) and width where the report placed it. Chr(1) and Chr(2) in the text stand for
' the page number and the page count, filled in when the page is shown or exported.
Namespace DevExpress.XtraPrinting
    Friend Class PageCell
        Public Const PageNumberToken As Char = ChrW(1)
        Public Const PageCountToken As Char = ChrW(2)

        Public Sub New(ByVal column As Integer, ByVal width As Integer, ByVal alignment As TextAlignment, ByVal text As String)
            Me.Column = column
            Me.Width = width
            Me.Alignment = alignment
            Me.Text = text
        End Sub

        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property Alignment As TextAlignment
        Public ReadOnly Property Text As String

        Public Function GetText(ByVal pageNumber As Integer, ByVal pageCount As Integer) As String
            If Text.IndexOf(PageNumberToken) < 0 AndAlso Text.IndexOf(PageCountToken) < 0 Then Return Text
            Return Text.Replace(PageNumberToken, pageNumber.ToString()).Replace(PageCountToken, pageCount.ToString())
        End Function
    End Class
End Namespace
