' Part of the XtraReports stand-in: the plain renderer behind XtraReport.CreateDocument. It walks
' the report's bands as a report does: report header, then for each data row (or
' RepeatCountOnEmptyDataSource times without data) the group headers whose fields change, the
' detail band and the detail reports, then the group footers and the report footer; page headers
' and footers on every page. Before each band and control prints it raises BeforePrint (so the
' report's own code sets texts, hides bands or cancels them), applies the data bindings and the
' running summaries, and lays the texts out as lines of pages (one character for 8 report units).
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Friend Class ReportRenderer
        Public Const CharUnit As Single = 8.0F
        Public Const LineUnit As Integer = 15

        Private ReadOnly mReport As XtraReport
        Private ReadOnly mContext As New PrintContext
        Private ReadOnly mPages As New List(Of Page)
        ' The open groups whose header (footer) prints again at the top (bottom) of each page.
        Private ReadOnly mOpenHeaders As New List(Of GroupHeaderBand)
        Private ReadOnly mOpenFooters As New List(Of GroupFooterBand)
        Private mPage As Page
        Private mUsed As Integer
        Private mBodyStarted As Boolean
        Private mPendingBreak As Boolean
        Private mInReportHeader As Boolean
        Private mPageHeaderPending As Boolean
        Private mPageLabels As New List(Of XRLabel)

        Public Sub New(ByVal report As XtraReport)
            mReport = report
        End Sub

        ' Builds the pages; none when the report's BeforePrint cancels it.
        Public Function Render() As List(Of Page)
            If Not mReport.Visible OrElse Not mReport.RaiseBeforePrint() Then Return mPages
            For Each lbl As XRLabel In SummaryLabels(mReport, True)
                lbl.Summary.Reset()
            Next
            PrintReportBase(mReport)
            If mPage Is Nothing AndAlso mPages.Count = 0 Then StartPage()
            If mPage IsNot Nothing Then EndPage(True)
            For i As Integer = 0 To mPages.Count - 1
                mPages(i).OriginalNumber = i + 1
                mPages(i).OriginalCount = mPages.Count
                mPages(i).PageSize = New Size(mReport.PageWidth, mReport.PageHeight)
                mPages(i).Margins = mReport.Margins
                mPages(i).Landscape = mReport.Landscape
            Next
            mReport.RaiseAfterPrint()
            Return mPages
        End Function

#Region " Data "

        ' The rows of a report level: its own DataSource/DataMember, or for a detail report with
        ' only a DataMember, the table or the child rows (by relation) of its parent's DataSet.
        Private Function GetRows(ByVal report As XtraReportBase) As ReportRowSource
            Dim source As Object = report.DataSource
            Dim member As String = If(report.DataMember, "")
            Dim rows As IEnumerable = Nothing
            If source Is Nothing AndAlso TypeOf report Is DetailReportBand AndAlso member <> "" Then
                Dim parent As XtraReportBase = report.Parent.Report
                While parent IsNot Nothing AndAlso parent.DataSource Is Nothing
                    parent = If(parent.Parent Is Nothing, Nothing, parent.Parent.Report)
                End While
                If parent IsNot Nothing Then
                    Dim ds As DataSet = TryCast(parent.DataSource, DataSet)
                    Dim relationName As String = member.Substring(member.LastIndexOf("."c) + 1)
                    Dim parentRow As DataRow = CurrentDataRow(report.Parent.Report)
                    If ds IsNot Nothing AndAlso member.Contains(".") AndAlso ds.Relations.Contains(relationName) AndAlso parentRow IsNot Nothing Then
                        rows = parentRow.GetChildRows(relationName)
                    Else
                        source = parent.DataSource
                    End If
                End If
            End If
            If rows Is Nothing Then
                If source Is Nothing Then Return Nothing
                Dim list As IList = ListBindingHelper.GetList(source, member)
                If list Is Nothing Then Return Nothing
                rows = list
            End If
            Dim result As New ReportRowSource(rows)
            If Not String.IsNullOrEmpty(report.FilterString) Then
                Dim filter As String = report.FilterString
                result.Filter(Function(r) CriteriaEvaluator.IsTrue(CriteriaEvaluator.Evaluate(filter, Function(f) result.GetValue(r, f), report)))
            End If
            Return result
        End Function

        Private Shared Function CurrentDataRow(ByVal report As XtraReportBase) As DataRow
            If report Is Nothing Then Return Nothing
            Dim current As Object = report.GetCurrentRow()
            If TypeOf current Is DataRowView Then Return CType(current, DataRowView).Row
            Return TryCast(current, DataRow)
        End Function

        Private Shared Function GroupKey(ByVal rows As ReportRowSource, ByVal header As GroupHeaderBand) As String
            Dim sb As New System.Text.StringBuilder
            For Each f As GroupField In header.GroupFields
                Dim v As Object = rows.GetValue(f.FieldName)
                sb.Append(If(v Is Nothing OrElse v Is DBNull.Value, ChrW(0), Convert.ToString(v))).Append(ChrW(31))
            Next
            Return sb.ToString()
        End Function

#End Region

#Region " Bands "

        Private Sub PrintReportBase(ByVal report As XtraReportBase)
            Dim rows As ReportRowSource = GetRows(report)
            If TypeOf report Is DetailReportBand AndAlso (rows Is Nothing OrElse rows.Count = 0) AndAlso Not report.PrintOnEmptyDataSource Then Return
            report.mCurrentRows = rows

            Dim headers As New List(Of GroupHeaderBand)
            Dim footers As New List(Of GroupFooterBand)
            Dim details As New List(Of DetailReportBand)
            For Each b As Band In report.Bands
                If TypeOf b Is GroupHeaderBand Then headers.Add(CType(b, GroupHeaderBand))
                If TypeOf b Is GroupFooterBand Then footers.Add(CType(b, GroupFooterBand))
                If TypeOf b Is DetailReportBand Then details.Add(CType(b, DetailReportBand))
            Next
            headers = headers.OrderByDescending(Function(h) h.Level).ToList()
            footers = footers.OrderBy(Function(f) f.Level).ToList()
            details = details.OrderBy(Function(d) d.Level).ToList()
            Dim detail As DetailBand = report.FindBand(Of DetailBand)()
            Dim summaries As List(Of XRLabel) = SummaryLabels(report, False)

            Dim reportHeader As Band = report.FindBand(Of ReportHeaderBand)()
            mInReportHeader = report Is mReport
            PrintBand(reportHeader)
            mInReportHeader = False
            If mPageHeaderPending Then PrintPageHeader()

            If rows IsNot Nothing AndAlso rows.Count > 0 Then
                Dim sortFields As New List(Of GroupField)
                For Each h As GroupHeaderBand In headers
                    sortFields.AddRange(h.GroupFields)
                Next
                If detail IsNot Nothing Then sortFields.AddRange(detail.SortFields)
                rows.Sort(sortFields)
                Dim previous(headers.Count - 1) As String
                For i As Integer = 0 To rows.Count - 1
                    rows.Position = i
                    Dim keys(headers.Count - 1) As String
                    Dim firstChanged As Integer = If(i = 0, 0, -1)
                    For g As Integer = 0 To headers.Count - 1
                        keys(g) = GroupKey(rows, headers(g))
                        If firstChanged < 0 AndAlso keys(g) <> previous(g) Then firstChanged = g
                    Next
                    If i > 0 AndAlso firstChanged >= 0 Then
                        rows.Position = i - 1
                        For g As Integer = headers.Count - 1 To firstChanged Step -1
                            CloseGroup(headers(g), footers)
                        Next
                        rows.Position = i
                    End If
                    If firstChanged >= 0 AndAlso headers.Count > 0 Then
                        For g As Integer = firstChanged To headers.Count - 1
                            PrintGroupHeader(headers(g), footers)
                        Next
                    End If
                    previous = keys
                    For Each lbl As XRLabel In summaries
                        lbl.Summary.AddValue(lbl, mContext)
                    Next
                    PrintDetailRow(detail, details)
                Next
                rows.Position = rows.Count - 1
                PrintFooters(headers, footers)
            Else
                Dim count As Integer = 1
                If detail IsNot Nothing Then count = If(detail.PrintOnEmptyDataSource, detail.RepeatCountOnEmptyDataSource, 0)
                If count > 0 Then
                    For Each h As GroupHeaderBand In headers
                        PrintGroupHeader(h, footers)
                    Next
                    Dim i As Integer = 0
                    Do
                        PrintDetailRow(detail, details)
                        i += 1
                    Loop While detail IsNot Nothing AndAlso detail.PrintOnEmptyDataSource AndAlso i < detail.RepeatCountOnEmptyDataSource
                    PrintFooters(headers, footers)
                End If
            End If
            PrintBand(report.FindBand(Of ReportFooterBand)())
        End Sub

        ' Ends a group: its header no longer repeats and its footer prints.
        Private Sub CloseGroup(ByVal header As GroupHeaderBand, ByVal footers As List(Of GroupFooterBand))
            mOpenHeaders.Remove(header)
            ' GroupFooterUnion is not read either, so a footer can land alone on a new page.
            ' XtraReports with WithLastDetail prints the footer on the same page as the group's
            ' last row.
            For Each f As GroupFooterBand In footers
                If f.Level = header.Level Then
                    mOpenFooters.Remove(f)
                    PrintBand(f)
                End If
            Next
        End Sub

        ' Ends every group of a report level, innermost first (footers without a header too).
        Private Sub PrintFooters(ByVal headers As List(Of GroupHeaderBand), ByVal footers As List(Of GroupFooterBand))
            For Each h As GroupHeaderBand In headers
                mOpenHeaders.Remove(h)
            Next
            For Each f As GroupFooterBand In footers
                mOpenFooters.Remove(f)
                PrintBand(f)
            Next
        End Sub

        ''' <summary>
        ''' GroupUnion is never read, so a group header can end a page while its rows go on the next
        ''' one. XtraReports instead keeps them together when GroupUnion is WithFirstDetail or
        ''' WholePage.
        ''' </summary>
        Private Sub PrintGroupHeader(ByVal header As GroupHeaderBand, ByVal footers As List(Of GroupFooterBand))
            mOpenHeaders.Remove(header)
            If PrintBand(header) AndAlso header.RepeatEveryPage Then mOpenHeaders.Add(header)
            For Each f As GroupFooterBand In footers
                If f.Level = header.Level AndAlso f.RepeatEveryPage AndAlso Not mOpenFooters.Contains(f) Then mOpenFooters.Add(f)
            Next
        End Sub

        ''' <summary>
        ''' KeepTogetherWithDetailReports is not read here. In XtraReports it keeps the detail band
        ''' on one page with its detail reports.
        ''' </summary>
        Private Sub PrintDetailRow(ByVal detail As DetailBand, ByVal details As List(Of DetailReportBand))
            PrintBand(detail)
            For Each d As DetailReportBand In details
                If Not d.Visible OrElse Not d.RaiseBeforePrint() OrElse Not d.Visible Then Continue For
                PrintReportBase(d)
                d.RaiseAfterPrint()
            Next
        End Sub

        ' Prints a band where the page is; False when it is hidden or cancelled.
        Private Function PrintBand(ByVal band As Band) As Boolean
            If band Is Nothing OrElse Not band.Visible Then Return False
            If Not band.RaiseBeforePrint() OrElse Not band.Visible Then Return False
            Dim lines As List(Of PageLine) = LayoutBand(band)
            ' BeforeBandExceptFirstEntry passes the same test as BeforeBand, which only asks
            ' whether the page body has begun. Its first entry can therefore also start a new
            ' page, unlike XtraReports, which never breaks before the band's first entry.
            If band.PageBreak = PageBreak.BeforeBand OrElse (band.PageBreak = PageBreak.BeforeBandExceptFirstEntry AndAlso mBodyStarted) Then
                If mBodyStarted Then mPendingBreak = True
            End If
            AddLines(lines, band.Height)
            ' AfterBandExceptLastEntry sets the same pending break as AfterBand, so the band's
            ' last entry also pushes the next lines to a new page. XtraReports adds no break after
            ' the last entry.
            If band.PageBreak = PageBreak.AfterBand OrElse band.PageBreak = PageBreak.AfterBandExceptLastEntry Then mPendingBreak = True
            band.RaiseAfterPrint()
            For Each lbl As XRLabel In SummaryLabelsOf(band)
                If lbl.Summary.Running = SummaryRunning.Group Then lbl.Summary.Reset()
            Next
            Return True
        End Function

#End Region

#Region " Pages "

        Private ReadOnly Property PageBodyHeight As Integer
            Get
                Dim h As Integer = mReport.PageHeight - mReport.Margins.Top - mReport.Margins.Bottom
                Dim footer As Band = mReport.FindBand(Of PageFooterBand)()
                If footer IsNot Nothing AndAlso footer.Visible Then h -= footer.Height
                Return Math.Max(h, LineUnit)
            End Get
        End Property

        Private Sub StartPage()
            mPage = New Page
            mUsed = 0
            mBodyStarted = False
            PrintOnPageEdge(mReport.FindBand(Of TopMarginBand)())
            If mInReportHeader Then
                mPageHeaderPending = True
            Else
                PrintPageHeader()
            End If
        End Sub

        Private Sub PrintPageHeader()
            mPageHeaderPending = False
            Dim header As PageHeaderBand = mReport.FindBand(Of PageHeaderBand)()
            ' NotWithReportFooter is not checked. XtraReports leaves the page header off the page
            ' that holds the report footer when that flag is set.
            If header IsNot Nothing AndAlso header.Visible AndAlso
                Not (mPages.Count = 0 AndAlso mBodyStarted AndAlso (header.PrintOn And PrintOnPages.NotWithReportHeader) <> 0) Then
                mUsed += PrintOnPageEdge(header)
            End If
            ' The open groups' headers print again, from the labels' current texts.
            For Each h As GroupHeaderBand In mOpenHeaders.ToArray()
                mUsed += PrintOnPageEdge(h)
            Next
        End Sub

        ' Prints a band at the top or bottom of the page, outside the flow of bands; gives back
        ' its height.
        Private Function PrintOnPageEdge(ByVal band As Band) As Integer
            If band Is Nothing OrElse Not band.Visible OrElse Not band.RaiseBeforePrint() OrElse Not band.Visible Then Return 0
            Dim lines As List(Of PageLine) = LayoutBand(band)
            mPage.Lines.AddRange(lines.Where(Function(l) l IsNot Nothing))
            band.RaiseAfterPrint()
            Return BandHeight(lines, band.Height)
        End Function

        ' Closes the page: the footers of the groups that go on (unless the document ends), the
        ' page footer and the bottom margin.
        Private Sub EndPage(Optional ByVal last As Boolean = False)
            If mPageHeaderPending Then PrintPageHeader()
            If Not last Then
                For Each f As GroupFooterBand In mOpenFooters.ToArray()
                    PrintOnPageEdge(f)
                Next
            End If
            Dim footer As PageFooterBand = mReport.FindBand(Of PageFooterBand)()
            ' The page footer prints whatever its PrintOn says. XtraReports leaves it off the page
            ' holding the report header or report footer when NotWithReportHeader or
            ' NotWithReportFooter is set.
            PrintOnPageEdge(footer)
            If footer IsNot Nothing Then
                For Each lbl As XRLabel In SummaryLabelsOf(footer)
                    If lbl.Summary.Running = SummaryRunning.Page Then lbl.Summary.Reset()
                Next
            End If
            PrintOnPageEdge(mReport.FindBand(Of BottomMarginBand)())
            mPages.Add(mPage)
            mPage = Nothing
        End Sub

        Private Shared Function BandHeight(ByVal lines As List(Of PageLine), ByVal height As Integer) As Integer
            Return Math.Max(height, lines.Where(Function(l) l IsNot Nothing).Count() * LineUnit)
        End Function

        ' Puts a band's lines on the page, starting a new page when they do not fit or where the
        ' band holds a visible page break (a Nothing line).
        Private Sub AddLines(ByVal lines As List(Of PageLine), ByVal height As Integer)
            Dim chunks As New List(Of List(Of PageLine)) From {New List(Of PageLine)}
            For Each l As PageLine In lines
                If l Is Nothing Then
                    chunks.Add(New List(Of PageLine))
                Else
                    chunks(chunks.Count - 1).Add(l)
                End If
            Next
            For c As Integer = 0 To chunks.Count - 1
                If c > 0 AndAlso mBodyStarted Then mPendingBreak = True
                Dim h As Integer = BandHeight(chunks(c), If(c = 0, height, 0))
                If mPage IsNot Nothing AndAlso mPendingBreak AndAlso mBodyStarted Then
                    EndPage()
                End If
                mPendingBreak = False
                If mPage Is Nothing Then StartPage()
                If mBodyStarted AndAlso mUsed + h > PageBodyHeight Then
                    EndPage()
                    StartPage()
                End If
                mPage.Lines.AddRange(chunks(c))
                mUsed += h
                If chunks(c).Count > 0 OrElse h > 0 Then mBodyStarted = True
            Next
        End Sub

#End Region

#Region " Layout "

        Private Class LayoutItem
            Public Left As Integer
            Public Top As Integer
            Public Width As Integer
            Public Height As Integer
            Public Alignment As TextAlignment
            Public Lines As String()
            Public IsBreak As Boolean
        End Class

        ' Raises BeforePrint on the band's controls, applies their bindings, and lays their texts
        ' out as lines. A Nothing line stands for a visible page break control.
        Private Function LayoutBand(ByVal band As Band) As List(Of PageLine)
            Dim items As New List(Of LayoutItem)
            CollectItems(band.Controls, 0, 0, items)
            Dim result As New List(Of PageLine)
            Dim ordered As List(Of LayoutItem) = items.OrderBy(Function(i) i.Top).ThenBy(Function(i) i.Left).ToList()
            Dim rowItems As New List(Of LayoutItem)
            Dim rowTop As Integer = 0
            Dim rowHeight As Integer = 0
            For Each item As LayoutItem In ordered
                If item.IsBreak Then
                    FlushRow(rowItems, result)
                    result.Add(Nothing)
                    Continue For
                End If
                If rowItems.Count > 0 AndAlso item.Top >= rowTop + Math.Max(1, rowHeight \ 2) Then FlushRow(rowItems, result)
                If rowItems.Count = 0 Then
                    rowTop = item.Top
                    rowHeight = item.Height
                Else
                    rowHeight = Math.Min(rowHeight, item.Height)
                End If
                rowItems.Add(item)
            Next
            FlushRow(rowItems, result)
            Return result
        End Function

        Private Shared Sub FlushRow(ByVal rowItems As List(Of LayoutItem), ByVal result As List(Of PageLine))
            If rowItems.Count = 0 Then Return
            Dim sorted As List(Of LayoutItem) = rowItems.OrderBy(Function(i) i.Left).ToList()
            Dim lineCount As Integer = sorted.Max(Function(i) i.Lines.Length)
            For k As Integer = 0 To lineCount - 1
                Dim line As New PageLine
                For Each item As LayoutItem In sorted
                    If k < item.Lines.Length AndAlso item.Lines(k) <> "" Then
                        ' Cells snap to a grid of one character per 8 report units, so a control
                        ' at Left 100 starts at column 13 here. XtraReports draws each control at
                        ' its exact bounds.
                        line.Cells.Add(New PageCell(CInt(item.Left / CharUnit), Math.Max(1, CInt(item.Width / CharUnit)), item.Alignment, item.Lines(k)))
                    End If
                Next
                If line.Cells.Count > 0 Then result.Add(line)
            Next
            rowItems.Clear()
        End Sub

        ' Visible after its bindings, formatting rules (a rule whose condition holds shows or hides
        ' the control for this print), empty-value suppression and BeforePrint handlers.
        Private Function PreparePrint(ByVal control As XRControl) As Boolean
            Dim visible As Boolean = control.Visible
            For Each rule As FormattingRule In control.FormattingRules
                ' Only a rule's Visible setting is applied. XtraReports also applies the
                ' BackColor, ForeColor and Font that a matching rule sets.
                If rule.Formatting.Visible <> Utils.DefaultBoolean.Default AndAlso RuleApplies(control, rule) Then
                    visible = rule.Formatting.Visible = Utils.DefaultBoolean.True
                End If
            Next
            If Not visible Then Return False
            If control.DataBindings.Count > 0 Then control.ApplyBindings(mContext)
            Dim label As XRLabel = TryCast(control, XRLabel)
            If label IsNot Nothing AndAlso label.ProcessNullValues <> ValueSuppressType.Leave AndAlso
                label.DataBindings("Text") IsNot Nothing AndAlso label.Text = "" Then Return False
            Dim wasVisible As Boolean = control.Visible
            If Not control.RaiseBeforePrint() Then Return False
            ' A handler that hides the control keeps it from printing.
            Return Not (wasVisible AndAlso Not control.Visible)
        End Function

        Private Shared Function RuleApplies(ByVal control As XRControl, ByVal rule As FormattingRule) As Boolean
            If String.IsNullOrEmpty(rule.Condition) Then Return False
            Dim report As XtraReportBase = control.Report
            Return CriteriaEvaluator.IsTrue(CriteriaEvaluator.Evaluate(rule.Condition, Function(f) report.GetCurrentColumnValue(f), report))
        End Function

        Private Sub CollectItems(ByVal controls As XRControlCollection, ByVal ox As Integer, ByVal oy As Integer, ByVal items As List(Of LayoutItem))
            For Each c As XRControl In controls
                If TypeOf c Is XtraReportBase Then Continue For
                If Not PreparePrint(c) Then Continue For
                If TypeOf c Is XRPageBreak Then
                    items.Add(New LayoutItem With {.Top = oy + c.Top, .Left = 0, .IsBreak = True})
                ElseIf TypeOf c Is XRTable Then
                    CollectTable(CType(c, XRTable), ox, oy, items)
                Else
                    AddItem(c, ox + c.Left, oy + c.Top, c.Width, c.Height, items)
                    If c.Controls.Count > 0 Then CollectItems(c.Controls, ox + c.Left, oy + c.Top, items)
                End If
                c.RaiseAfterPrint()
            Next
        End Sub

        Private Sub CollectTable(ByVal table As XRTable, ByVal ox As Integer, ByVal oy As Integer, ByVal items As List(Of LayoutItem))
            Dim rows As List(Of XRTableRow) = table.Rows.Cast(Of XRTableRow)().ToList()
            Dim totalWeight As Double = rows.Sum(Function(r) If(r.Weight > 0, r.Weight, 1.0))
            Dim y As Double = oy + table.Top
            For Each row As XRTableRow In rows
                Dim h As Double = table.Height * If(row.Weight > 0, row.Weight, 1.0) / totalWeight
                If PreparePrint(row) Then
                    Dim cells As List(Of XRTableCell) = row.Cells.Cast(Of XRTableCell)().ToList()
                    Dim cellWeight As Double = cells.Sum(Function(c) If(c.Weight > 0, c.Weight, 1.0))
                    Dim x As Double = ox + table.Left
                    For Each cell As XRTableCell In cells
                        Dim w As Double = table.Width * If(cell.Weight > 0, cell.Weight, 1.0) / cellWeight
                        If PreparePrint(cell) Then
                            ' A cell that holds controls shows them, not its own text.
                            If cell.Controls.Count = 0 Then AddItem(cell, CInt(x), CInt(y), CInt(w), CInt(h), items)
                            If cell.Controls.Count > 0 Then CollectItems(cell.Controls, CInt(x), CInt(y), items)
                            cell.RaiseAfterPrint()
                        End If
                        x += w
                    Next
                    row.RaiseAfterPrint()
                End If
                y += h
            Next
        End Sub

        Private Sub AddItem(ByVal c As XRControl, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal items As List(Of LayoutItem))
            Dim text As String = c.GetPrintText(mContext)
            If String.IsNullOrEmpty(text) Then Return
            Dim lines As New List(Of String)
            Dim chars As Integer = Math.Max(1, CInt(width / CharUnit))
            For Each l As String In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
                If c.Multiline AndAlso c.WordWrap AndAlso l.Length > chars Then
                    lines.AddRange(Wrap(l, chars))
                Else
                    lines.Add(l)
                End If
            Next
            items.Add(New LayoutItem With {.Left = left, .Top = top, .Width = width, .Height = Math.Max(height, 1), .Alignment = c.TextAlignment, .Lines = lines.ToArray()})
        End Sub

        Private Shared Function Wrap(ByVal text As String, ByVal width As Integer) As List(Of String)
            Dim result As New List(Of String)
            Dim rest As String = text
            While rest.Length > width
                Dim cut As Integer = rest.LastIndexOf(" "c, width)
                If cut <= 0 Then cut = width
                result.Add(rest.Substring(0, cut).TrimEnd())
                rest = rest.Substring(cut).TrimStart()
            End While
            result.Add(rest)
            Return result
        End Function

#End Region

#Region " Summaries "

        ' The labels with a running summary in the bands of a report level (and, when asked, of
        ' the detail reports below it).
        Private Shared Function SummaryLabels(ByVal report As XtraReportBase, ByVal nested As Boolean) As List(Of XRLabel)
            Dim result As New List(Of XRLabel)
            For Each b As Band In report.Bands
                If TypeOf b Is XtraReportBase Then
                    If nested Then result.AddRange(SummaryLabels(CType(b, XtraReportBase), True))
                Else
                    result.AddRange(SummaryLabelsOf(b))
                End If
            Next
            Return result
        End Function

        Private Shared Function SummaryLabelsOf(ByVal control As XRControl) As List(Of XRLabel)
            Dim result As New List(Of XRLabel)
            For Each c As XRControl In control.Controls
                Dim lbl As XRLabel = TryCast(c, XRLabel)
                If lbl IsNot Nothing AndAlso lbl.Summary.Running <> SummaryRunning.None Then result.Add(lbl)
                If Not TypeOf c Is XtraReportBase Then result.AddRange(SummaryLabelsOf(c))
            Next
            Return result
        End Function

#End Region
    End Class
End Namespace
