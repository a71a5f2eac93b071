' Stand-in for DevExpress.XtraPrinting.BrickGraphics: what a link's area handlers draw on; each
' text drawn becomes a line of the document (page information is filled in as a report's is).
Namespace DevExpress.XtraPrinting
    Public Class BrickGraphics
        Private ReadOnly mLink As LinkBase
        Friend ReadOnly Lines As New List(Of PageLine)

        Friend Sub New(ByVal link As LinkBase)
            mLink = link
        End Sub

        Public Property Font As Font
        Public Property StringFormat As BrickStringFormat
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property BorderColor As Color = Color.Black
        Public Property Modifier As BrickModifier = BrickModifier.Detail

        ' The width and height of the page inside its margins, in the link's units.
        Public ReadOnly Property ClientPageSize As SizeF
            Get
                Dim w As Single = 827, h As Single = 1169
                If mLink.Landscape Then
                    Dim t As Single = w
                    w = h
                    h = t
                End If
                Return New SizeF(w - mLink.Margins.Left - mLink.Margins.Right, h - mLink.Margins.Top - mLink.Margins.Bottom)
            End Get
        End Property

        Public Function DrawString(ByVal text As String, ByVal foreColor As Color, ByVal rect As RectangleF, ByVal sides As BorderSide) As TextBrick
            Dim brick As New TextBrick With {.Text = text, .ForeColor = foreColor, .Rect = rect, .Sides = sides}
            Return CType(DrawBrick(brick), TextBrick)
        End Function

        Public Function DrawString(ByVal text As String, ByVal rect As RectangleF) As TextBrick
            Return DrawString(text, ForeColor, rect, BorderSide.None)
        End Function

        Public Function DrawPageInfo(ByVal info As PageInfo, ByVal format As String, ByVal foreColor As Color, ByVal rect As RectangleF, ByVal sides As BorderSide) As Brick
            Dim text As String
            Dim number As String = PageCell.PageNumberToken
            Dim count As String = PageCell.PageCountToken
            Select Case info
                Case PageInfo.DateTime
                    text = If(String.IsNullOrEmpty(format), Now.ToString(), String.Format(format, Now))
                Case PageInfo.UserName
                    text = Environment.UserName
                Case PageInfo.Number
                    text = If(String.IsNullOrEmpty(format), number, String.Format(format, number))
                Case Else
                    text = If(String.IsNullOrEmpty(format), number & " / " & count, String.Format(format, number, count))
            End Select
            Return DrawString(text, foreColor, rect, sides)
        End Function

        Public Function DrawBrick(ByVal brick As Brick) As Brick
            Dim tb As TextBrick = TryCast(brick, TextBrick)
            If tb IsNot Nothing AndAlso Not String.IsNullOrEmpty(tb.Text) Then
                Dim width As Integer = Math.Max(1, CInt(tb.Rect.Width / 8))
                Dim alignment As TextAlignment = TextAlignment.TopLeft
                If StringFormat IsNot Nothing AndAlso StringFormat.Alignment = StringAlignment.Center Then alignment = TextAlignment.TopCenter
                If StringFormat IsNot Nothing AndAlso StringFormat.Alignment = StringAlignment.Far Then alignment = TextAlignment.TopRight
                If tb.HorzAlignment = Utils.HorzAlignment.Center Then alignment = TextAlignment.TopCenter
                If tb.HorzAlignment = Utils.HorzAlignment.Far Then alignment = TextAlignment.TopRight
                For Each part As String In tb.Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
                    Dim line As New PageLine
                    line.Cells.Add(New PageCell(CInt(tb.Rect.Left / 8), width, alignment, part))
                    Lines.Add(line)
                Next
            End If
            Return brick
        End Function

        ' A line of texts side by side (left, centre, right parts of a page header, or a row).
        Friend Sub DrawLineOfTexts(ByVal texts As String())
            Dim line As New PageLine
            Dim column As Integer = 0
            For Each t As String In texts
                Dim shown As String = If(t, "").Replace("[Page # of Pages #]", PageCell.PageNumberToken & " / " & PageCell.PageCountToken) _
                    .Replace("[# de #]", PageCell.PageNumberToken & " / " & PageCell.PageCountToken) _
                    .Replace("[Page #]", PageCell.PageNumberToken).Replace("[Date d'impression]", Today.ToShortDateString() & " ") _
                    .Replace("[Heure d'impression]", Now.ToShortTimeString())
                If shown <> "" Then line.Cells.Add(New PageCell(column, 1, TextAlignment.TopLeft, shown))
                column += Math.Max(1, shown.Length) + 1
            Next
            If line.Cells.Count > 0 Then Lines.Add(line)
        End Sub
    End Class
End Namespace
