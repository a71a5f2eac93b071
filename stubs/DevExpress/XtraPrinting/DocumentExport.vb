' Part of the XtraPrinting stand-in: writes a built document to plain files.
' - text: the pages' lines, pages separated by a form feed;
' - CSV: one record a line, one field a text cell of the line;
' - HTML: one <pre> block a page; MHT: the same HTML in a one-part MIME file;
' - RTF: the lines in a monospaced font, a \page between pages;
' - PDF: a minimal valid PDF 1.4 (one page a page, the lines in Courier, WinAnsi encoding);
' - XLS: an XML spreadsheet (SpreadsheetML 2003, which Excel opens as .xls), one row a line;
' - XLSX: a minimal Office Open XML workbook, one row a line, one cell a text cell;
' - image: the pages' lines drawn one under the other.
Imports System.Text
Imports System.IO
Imports System.IO.Compression
Imports System.Security

Namespace DevExpress.XtraPrinting
    Friend Class DocumentExport
        Private ReadOnly mSystem As PrintingSystem

        Public Sub New(ByVal system As PrintingSystem)
            mSystem = system
        End Sub

        Private ReadOnly Property PageCount As Integer
            Get
                Return mSystem.Pages.Count
            End Get
        End Property

        Private Shared Sub Write(ByVal stream As Stream, ByVal text As String, ByVal encoding As Encoding)
            Dim bytes As Byte() = encoding.GetBytes(text)
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        Public Sub WriteText(ByVal stream As Stream)
            Write(stream, mSystem.GetDocumentText(), New UTF8Encoding(False))
        End Sub

        Public Sub WriteCsv(ByVal stream As Stream, ByVal separator As String, ByVal encoding As Encoding)
            Dim sb As New StringBuilder
            For p As Integer = 0 To PageCount - 1
                For Each cells As List(Of String) In mSystem.GetPageCells(p)
                    sb.AppendLine(String.Join(separator, cells.Select(Function(c) CsvField(c, separator))))
                Next
            Next
            Write(stream, sb.ToString(), encoding)
        End Sub

        Private Shared Function CsvField(ByVal text As String, ByVal separator As String) As String
            If text.Contains(separator) OrElse text.Contains("""") OrElse text.Contains(vbLf) Then
                Return """" & text.Replace("""", """""") & """"
            End If
            Return text
        End Function

        Private Function HtmlBody() As String
            Dim sb As New StringBuilder
            sb.AppendLine("<!DOCTYPE html>")
            sb.AppendLine("<!-- Plain export of a report: the text of its pages. -->")
            sb.AppendLine("<html><head><meta charset=""utf-8""><title>Document</title></head><body>")
            For p As Integer = 0 To PageCount - 1
                If p > 0 Then sb.AppendLine("<hr style=""page-break-after:always"">")
                sb.Append("<pre>")
                sb.Append(Net.WebUtility.HtmlEncode(mSystem.GetPageText(p)))
                sb.AppendLine("</pre>")
            Next
            sb.AppendLine("</body></html>")
            Return sb.ToString()
        End Function

        Public Sub WriteHtml(ByVal stream As Stream)
            Write(stream, HtmlBody(), New UTF8Encoding(False))
        End Sub

        Public Sub WriteMht(ByVal stream As Stream)
            Dim sb As New StringBuilder
            sb.Append("MIME-Version: 1.0" & vbCrLf)
            sb.Append("Content-Type: multipart/related; boundary=""----=_NextPart_000""; type=""text/html""" & vbCrLf & vbCrLf)
            sb.Append("------=_NextPart_000" & vbCrLf)
            sb.Append("Content-Type: text/html; charset=""utf-8""" & vbCrLf)
            sb.Append("Content-Transfer-Encoding: base64" & vbCrLf & vbCrLf)
            sb.Append(Convert.ToBase64String(Encoding.UTF8.GetBytes(HtmlBody()), Base64FormattingOptions.InsertLineBreaks) & vbCrLf)
            sb.Append("------=_NextPart_000--" & vbCrLf)
            Write(stream, sb.ToString(), Encoding.ASCII)
        End Sub

        Public Sub WriteRtf(ByVal stream As Stream)
            Dim sb As New StringBuilder
            sb.Append("{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}\f0\fs18" & vbCrLf)
            For p As Integer = 0 To PageCount - 1
                If p > 0 Then sb.Append("\page" & vbCrLf)
                For Each line As String In mSystem.GetPageLines(p)
                    For Each ch As Char In line
                        Select Case ch
                            Case "\"c, "{"c, "}"c
                                sb.Append("\"c).Append(ch)
                            Case Else
                                If AscW(ch) > 127 Then
                                    sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                                Else
                                    sb.Append(ch)
                                End If
                        End Select
                    Next
                    sb.Append("\par" & vbCrLf)
                Next
            Next
            sb.Append("}")
            Write(stream, sb.ToString(), Encoding.ASCII)
        End Sub

        ' A minimal PDF: catalog, page tree, one Courier font, and for each page a content stream
        ' with its lines; offsets in the cross-reference table are byte positions.
        Public Sub WritePdf(ByVal stream As Stream)
            Dim latin As Encoding = Encoding.GetEncoding(1252)
            Dim objects As New List(Of Byte())
            Dim pageCount As Integer = Math.Max(1, Me.PageCount)
            ' Objects: 1 catalog, 2 pages, 3 font, then a page and its content for each page.
            objects.Add(latin.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            Dim kids As New StringBuilder
            For p As Integer = 0 To pageCount - 1
                kids.Append(4 + p * 2).Append(" 0 R ")
            Next
            objects.Add(latin.GetBytes("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pageCount & " >>"))
            objects.Add(latin.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"))
            For p As Integer = 0 To pageCount - 1
                Dim width As Single = 595, height As Single = 842, left As Single = 36, top As Single = 36
                Dim lines As New List(Of String)
                If p < Me.PageCount Then
                    Dim page As Page = mSystem.Pages(p)
                    If page.PageSize.Width > 0 Then
                        width = page.PageSize.Width * 0.72F
                        height = page.PageSize.Height * 0.72F
                        If page.Landscape AndAlso height > width Then
                            Dim t As Single = width
                            width = height
                            height = t
                        End If
                    End If
                    If page.Margins IsNot Nothing Then
                        left = page.Margins.Left * 0.72F
                        top = page.Margins.Top * 0.72F
                    End If
                    lines = mSystem.GetPageLines(p)
                End If
                Dim content As New StringBuilder
                content.Append("BT /F1 8 Tf 10 TL ")
                content.Append(Num(left)).Append(" ").Append(Num(height - top - 8)).Append(" Td" & vbLf)
                For Each line As String In lines
                    content.Append("(").Append(PdfString(line)).Append(") Tj T*" & vbLf)
                Next
                content.Append("ET")
                Dim contentBytes As Byte() = latin.GetBytes(content.ToString())
                objects.Add(latin.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Num(width) & " " & Num(height) &
                                           "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + p * 2) & " 0 R >>"))
                Dim streamObject As New MemoryStream
                Dim head As Byte() = latin.GetBytes("<< /Length " & contentBytes.Length & " >>" & vbLf & "stream" & vbLf)
                streamObject.Write(head, 0, head.Length)
                streamObject.Write(contentBytes, 0, contentBytes.Length)
                Dim tail As Byte() = latin.GetBytes(vbLf & "endstream")
                streamObject.Write(tail, 0, tail.Length)
                objects.Add(streamObject.ToArray())
            Next
            Dim output As New MemoryStream
            Dim header As Byte() = latin.GetBytes("%PDF-1.4" & vbLf & "% Plain export of a report: the text of its pages." & vbLf)
            output.Write(header, 0, header.Length)
            Dim offsets As New List(Of Long)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(output.Position)
                Dim open As Byte() = latin.GetBytes((i + 1) & " 0 obj" & vbLf)
                output.Write(open, 0, open.Length)
                output.Write(objects(i), 0, objects(i).Length)
                Dim close As Byte() = latin.GetBytes(vbLf & "endobj" & vbLf)
                output.Write(close, 0, close.Length)
            Next
            Dim xrefStart As Long = output.Position
            Dim xref As New StringBuilder
            xref.Append("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                xref.Append(o.ToString("0000000000")).Append(" 00000 n " & vbLf)
            Next
            xref.Append("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf)
            xref.Append("startxref" & vbLf & xrefStart & vbLf & "%%EOF" & vbLf)
            Dim xrefBytes As Byte() = latin.GetBytes(xref.ToString())
            output.Write(xrefBytes, 0, xrefBytes.Length)
            output.WriteTo(stream)
        End Sub

        Private Shared Function Num(ByVal value As Single) As String
            Return value.ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function PdfString(ByVal text As String) As String
            Return text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
        End Function

        ' SpreadsheetML 2003: one worksheet, one row a line, one string cell a text cell.
        Public Sub WriteXmlSpreadsheet(ByVal stream As Stream)
            Dim sb As New StringBuilder
            sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
            sb.AppendLine("<?mso-application progid=""Excel.Sheet""?>")
            sb.AppendLine("<!-- Plain export of a report: an XML spreadsheet, one row a line of its pages. -->")
            sb.AppendLine("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
            sb.AppendLine("<Worksheet ss:Name=""Document""><Table>")
            For p As Integer = 0 To PageCount - 1
                For Each cells As List(Of String) In mSystem.GetPageCells(p)
                    sb.Append("<Row>")
                    For Each c As String In cells
                        sb.Append("<Cell><Data ss:Type=""String"">").Append(SecurityElement.Escape(c)).Append("</Data></Cell>")
                    Next
                    sb.AppendLine("</Row>")
                Next
            Next
            sb.AppendLine("</Table></Worksheet></Workbook>")
            Write(stream, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ' A minimal .xlsx package: content types, relations, workbook and one sheet of inline
        ' strings.
        Public Sub WriteXlsx(ByVal stream As Stream)
            Dim buffer As New MemoryStream
            Using zip As New ZipArchive(buffer, ZipArchiveMode.Create, True)
                AddEntry(zip, "[Content_Types].xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
                    "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types"">" &
                    "<Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/>" &
                    "<Default Extension=""xml"" ContentType=""application/xml""/>" &
                    "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
                    "<Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>" &
                    "</Types>")
                AddEntry(zip, "_rels/.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
                    "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/>" &
                    "</Relationships>")
                AddEntry(zip, "xl/workbook.xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
                    "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships"">" &
                    "<sheets><sheet name=""Document"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
                AddEntry(zip, "xl/_rels/workbook.xml.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" &
                    "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/>" &
                    "</Relationships>")
                Dim sheet As New StringBuilder
                sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
                sheet.Append("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
                Dim rowNumber As Integer = 0
                For p As Integer = 0 To PageCount - 1
                    For Each cells As List(Of String) In mSystem.GetPageCells(p)
                        rowNumber += 1
                        sheet.Append("<row r=""").Append(rowNumber).Append(""">")
                        For c As Integer = 0 To cells.Count - 1
                            sheet.Append("<c r=""").Append(ColumnName(c)).Append(rowNumber).Append(""" t=""inlineStr""><is><t xml:space=""preserve"">")
                            sheet.Append(SecurityElement.Escape(cells(c))).Append("</t></is></c>")
                        Next
                        sheet.Append("</row>")
                    Next
                Next
                sheet.Append("</sheetData></worksheet>")
                AddEntry(zip, "xl/worksheets/sheet1.xml", sheet.ToString())
            End Using
            buffer.WriteTo(stream)
        End Sub

        Private Shared Function ColumnName(ByVal index As Integer) As String
            Dim name As String = ""
            Dim n As Integer = index + 1
            While n > 0
                Dim r As Integer = (n - 1) Mod 26
                name = ChrW(65 + r) & name
                n = (n - 1) \ 26
            End While
            Return name
        End Function

        Private Shared Sub AddEntry(ByVal zip As ZipArchive, ByVal name As String, ByVal content As String)
            Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                w.Write(content)
            End Using
        End Sub

        ' All pages drawn one under the other in a monospaced font, on white.
        Public Sub WriteImage(ByVal stream As Stream, ByVal format As Imaging.ImageFormat)
            Dim lines As New List(Of String)
            For p As Integer = 0 To PageCount - 1
                If p > 0 Then lines.Add(New String("-"c, 40))
                lines.AddRange(mSystem.GetPageLines(p))
            Next
            Using font As New Font(FontFamily.GenericMonospace, 9.0F)
                Dim lineHeight As Integer = CInt(Math.Ceiling(font.GetHeight(96.0F)))
                Dim longest As Integer = If(lines.Count = 0, 1, Math.Max(1, lines.Max(Function(l) l.Length)))
                Dim width As Integer = 20 + CInt(longest * font.SizeInPoints * 0.8F)
                Dim height As Integer = 20 + Math.Max(1, lines.Count) * lineHeight
                Using bmp As New Bitmap(width, height)
                    Using g As Graphics = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        Dim y As Single = 10
                        For Each l As String In lines
                            g.DrawString(l, font, Brushes.Black, 10, y)
                            y += lineHeight
                        Next
                    End Using
                    bmp.Save(stream, format)
                End Using
            End Using
        End Sub
    End Class
End Namespace
