' Stand-in for DevExpress.XtraCharts.ChartControl: a chart on a form. It keeps the series (with
' their points, added by code or filled from DataSource through each series' data fields), the
' diagram, legend, titles and palettes the code sets, and draws a plain chart of them: bars
' (side by side or stacked) and lines on an XY diagram, or a pie. It hit-tests that drawing,
' exports it as an image, prints its data through a PrintableComponentLink, and saves/loads its
' series layout as XML (Chart/SeriesSerializable/Item with Name, ArgumentDataMember,
' ValueDataMembersSerializable and a View with TypeNameSerializable).
Imports System.Xml
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraCharts
    Public Class ChartControl
        Inherits Windows.Forms.Control
        Implements ISupportInitialize, IPlainPrintable, ICloneable

        Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler
        Public Event ObjectHotTracked As HotTrackEventHandler
        Public Event ObjectSelected As HotTrackEventHandler
        Public Event BoundDataChanged As EventHandler

        Private ReadOnly mSeries As SeriesCollection
        Private ReadOnly mTitles As New ChartTitleCollection
        Private ReadOnly mPalettes As New PaletteRepository
        Private mDiagram As Diagram
        Private mDataSource As Object
        Private ReadOnly mHitAreas As New List(Of KeyValuePair(Of RectangleF, Object()))
        Private mPlotArea As RectangleF
        Private mCategories As New List(Of SeriesPoint)

        Public Sub New()
            mSeries = New SeriesCollection(Me)
            ' A transparent back color is taken, as the control does (the chart then shows its parent).
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
            Size = New Size(300, 200)
        End Sub

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return mSeries
            End Get
        End Property

        Public Property SeriesSerializable As Series()
            Get
                Return mSeries.ToArray()
            End Get
            Set(ByVal value As Series())
                mSeries.Clear()
                If value IsNot Nothing Then mSeries.AddRange(value)
            End Set
        End Property

        Public ReadOnly Property SeriesTemplate As New SeriesBase
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property BorderOptions As New RectangularBorder
        Public ReadOnly Property OptionsPrint As New ChartOptionsPrint
        Public ReadOnly Property FillStyle As New RectangleFillStyle
        Public ReadOnly Property EmptyChartText As New TitleBase
        Public ReadOnly Property SmallChartText As New TitleBase

        Public ReadOnly Property Titles As ChartTitleCollection
            Get
                Return mTitles
            End Get
        End Property

        Public ReadOnly Property PaletteRepository As PaletteRepository
            Get
                Return mPalettes
            End Get
        End Property

        Public Property PaletteName As String = "Default"
        Public Property PaletteBaseColorNumber As Integer
        Public Property AppearanceName As String = ""
        Public Property SeriesDataMember As String = ""
        Public Property SideBySideEqualBarWidth As Boolean
        Public Property SideBySideBarDistance As Double
        Public Property RuntimeHitTesting As Boolean = True
        Public Property RuntimeSelection As Boolean
        Public Property RefreshDataOnRepaint As Boolean = True
        Public Property HardwareAcceleration As Boolean
        Public Property CacheToMemory As Boolean

        ' The diagram: the one set, else an XY diagram (a simple one when the first series is a pie).
        Public Property Diagram As Diagram
            Get
                If mDiagram Is Nothing Then
                    If mSeries.Count > 0 AndAlso TypeOf mSeries(0).View Is PieSeriesView Then
                        mDiagram = New SimpleDiagram
                    Else
                        Me.Diagram = New XYDiagram
                    End If
                End If
                Return mDiagram
            End Get
            Set(ByVal value As Diagram)
                mDiagram = value
                Dim xy As XYDiagram = TryCast(value, XYDiagram)
                If xy IsNot Nothing Then
                    xy.Chart = Me
                    xy.AxisX.Range.AutoBounds = AddressOf ArgumentBounds
                End If
                Invalidate()
            End Set
        End Property

        ' Setting the data source fills the points of every series that has data fields.
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                RefreshData()
            End Set
        End Property

        ' The smallest and largest argument of the points (dates or numbers), Nothing without any.
        Private Function ArgumentBounds() As Object()
            Dim args As List(Of Object) = mSeries.Cast(Of Series)().SelectMany(Function(s) s.Points.Cast(Of SeriesPoint)()).Select(Function(p) p.ArgumentValue).Where(Function(a) a IsNot Nothing).ToList()
            If args.Count > 0 AndAlso args.All(Function(a) TypeOf a Is Date) Then Return {args.Min(Function(a) CDate(a)), args.Max(Function(a) CDate(a))}
            If args.Count > 0 AndAlso args.All(Function(a) IsNumeric(a)) Then Return {args.Min(Function(a) CDbl(a)), args.Max(Function(a) CDbl(a))}
            Return {Nothing, Nothing}
        End Function

        Public Sub RefreshData()
            For Each s As Series In mSeries
                If s.DataSource Is Nothing Then s.BindTo(mDataSource)
            Next
            RaiseEvent BoundDataChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Friend Sub SeriesAdded(ByVal s As Series)
            If mDataSource IsNot Nothing AndAlso s.DataSource Is Nothing Then s.BindTo(mDataSource)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' A new chart with copies of this chart's series, titles and settings.
        Public Function Clone() As Object Implements ICloneable.Clone
            ' Only size, palettes, appearance name, series, titles, diagram and legend visibility
            ' carry over, and the titles are the same objects rather than copies, so the clone
            ' shares them with this chart; DevExpress gives the clone its own titles.
            Dim c As New ChartControl With {.Size = Size, .PaletteName = PaletteName, .AppearanceName = AppearanceName}
            For Each p As String In mPalettes.PaletteNames
                c.PaletteRepository.Add(p, mPalettes(p))
            Next
            For Each s As Series In mSeries
                c.Series.Add(CType(s.Clone(), Series))
            Next
            c.Titles.AddRange(mTitles.ToArray())
            c.Diagram = If(mDiagram Is Nothing, Nothing, CType(mDiagram.Clone(), Diagram))
            c.Legend.Visible = Legend.Visible
            Return c
        End Function

#Region " Drawing "

        Private ReadOnly Property CurrentPalette As Palette
            Get
                Dim p As Palette = mPalettes(If(PaletteName, ""))
                Return If(p, mPalettes("Default"))
            End Get
        End Property

        Private Function SeriesColor(ByVal s As Series, ByVal index As Integer) As Color
            If s.View IsNot Nothing AndAlso Not s.View.Color.IsEmpty Then Return s.View.Color
            Return CurrentPalette.ColorAt(index)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawChart(e.Graphics, ClientRectangle)
        End Sub

        ' Draws titles, then a pie (first series with a pie view) or the bars and lines of the XY
        ' series, then the legend; keeps the places drawn for hit-testing.
        Friend Sub DrawChart(ByVal g As Graphics, ByVal bounds As Rectangle)
            mHitAreas.Clear()
            ' A transparent or empty back colour is painted white, so the parent never shows
            ' through, although the constructor allows a transparent back colour and DevExpress
            ' lets the parent show in that case.
            g.Clear(If(BackColor.IsEmpty OrElse BackColor = Color.Transparent, Color.White, BackColor))
            Dim area As RectangleF = bounds
            Using font As New Font(FontFamily.GenericSansSerif, 8.0F)
                For Each t As ChartTitle In mTitles.Where(Function(x) x.Visible AndAlso x.Text <> "")
                    Dim f As Font = If(t.Font, font)
                    Dim h As Single = g.MeasureString(t.Text, f, CInt(Math.Max(1, area.Width))).Height
                    Dim r As RectangleF
                    If t.Dock = ChartTitleDockStyle.Bottom Then
                        r = New RectangleF(area.Left, area.Bottom - h, area.Width, h)
                        area.Height -= h
                    Else
                        r = New RectangleF(area.Left, area.Top, area.Width, h)
                        area.Y += h
                        area.Height -= h
                    End If
                    Using sf As New StringFormat With {.Alignment = t.Alignment}
                        g.DrawString(t.Text, f, Brushes.Black, r, sf)
                    End Using
                    mHitAreas.Add(New KeyValuePair(Of RectangleF, Object())(r, {t}))
                Next
                Dim visible As List(Of Series) = mSeries.Where(Function(s) s.Visible).ToList()
                If Legend.Visible AndAlso visible.Count > 0 Then
                    Dim legendWidth As Single = Math.Min(area.Width / 3, visible.Max(Function(s) g.MeasureString(s.Name, font).Width) + 24)
                    Dim y As Single = area.Top + 4
                    For i As Integer = 0 To visible.Count - 1
                        Using b As New SolidBrush(SeriesColor(visible(i), i))
                            g.FillRectangle(b, area.Right - legendWidth + 2, y + 2, 10, 10)
                        End Using
                        g.DrawString(If(visible(i).LegendText <> "", visible(i).LegendText, visible(i).Name), font, Brushes.Black, area.Right - legendWidth + 16, y)
                        y += font.Height + 2
                    Next
                    area.Width -= legendWidth
                End If
                area.Inflate(-6, -6)
                If area.Width < 4 OrElse area.Height < 4 OrElse visible.Count = 0 Then Return
                ' When the first visible series is a pie, only that series is drawn and the others
                ' are left out, whereas DevExpress draws one pie per series on a simple diagram.
                If TypeOf visible(0).View Is PieSeriesView Then
                    DrawPie(g, area, visible(0), font)
                Else
                    DrawXY(g, area, visible, font)
                End If
            End Using
        End Sub

        Private Sub DrawPie(ByVal g As Graphics, ByVal area As RectangleF, ByVal s As Series, ByVal font As Font)
            Dim total As Double = s.Points.Sum(Function(p) Math.Abs(p.GetValue(ValueLevel.Value)))
            If total = 0 Then Return
            Dim size As Single = Math.Min(area.Width, area.Height) * 0.8F
            Dim r As New RectangleF(area.Left + (area.Width - size) / 2, area.Top + (area.Height - size) / 2, size, size)
            Dim start As Single = -90
            For i As Integer = 0 To s.Points.Count - 1
                Dim p As SeriesPoint = s.Points(i)
                Dim sweep As Single = CSng(360 * Math.Abs(p.GetValue(ValueLevel.Value)) / total)
                Dim drawn As CustomDrawSeriesPointEventArgs = CustomDraw(s, p, total, If(p.Color.IsEmpty, CurrentPalette.ColorAt(i), p.Color))
                Dim text As String = drawn.LabelText
                Using b As New SolidBrush(drawn.SeriesDrawOptions.Color)
                    g.FillPie(b, r.X, r.Y, r.Width, r.Height, start, sweep)
                End Using
                If s.Label Is Nothing OrElse s.Label.Visible Then
                    Dim mid As Double = (start + sweep / 2) * Math.PI / 180
                    Dim lx As Single = CSng(r.X + r.Width / 2 + Math.Cos(mid) * r.Width * 0.35)
                    Dim ly As Single = CSng(r.Y + r.Height / 2 + Math.Sin(mid) * r.Height * 0.35)
                    g.DrawString(text, font, Brushes.Black, lx, ly)
                End If
                ' The hit area of each slice is the whole square round the pie; CalcHitInfo checks
                ' only the angle, so a place in a corner outside the circle still counts as on a
                ' slice, unlike DevExpress, which hit-tests the drawn slice.
                mHitAreas.Add(New KeyValuePair(Of RectangleF, Object())(r, {s, p, start, sweep}))
                start += sweep
            Next
        End Sub

        ' Lets the code's CustomDrawSeriesPoint handlers change the label and drawing options of a
        ' point; gives back what they leave.
        Private Function CustomDraw(ByVal s As Series, ByVal p As SeriesPoint, ByVal total As Double, ByVal color As Color) As CustomDrawSeriesPointEventArgs
            Dim options As PointOptions = If(s.PointOptions, New PointOptions)
            Dim drawOptions As DrawOptions
            If TypeOf s.View Is BarSeriesView Then
                Dim view As BarSeriesView = CType(s.View, BarSeriesView)
                drawOptions = New BarDrawOptions With {.FillStyle = CType(view.FillStyle.Clone(), FillStyle2D), .Border = CType(view.Border.Clone(), RectangularBorder)}
            ElseIf TypeOf s.View Is PieSeriesView Then
                Dim view As PieSeriesView = CType(s.View, PieSeriesView)
                drawOptions = New PieDrawOptions With {.FillStyle = CType(view.FillStyle.Clone(), FillStyle2D), .Border = CType(view.Border.Clone(), CustomBorder)}
            Else
                drawOptions = New PointDrawOptions
            End If
            drawOptions.Color = color
            Dim e As New CustomDrawSeriesPointEventArgs(s, p, options.GetText(s, p, total), drawOptions)
            RaiseEvent CustomDrawSeriesPoint(Me, e)
            Return e
        End Function

        Private Sub DrawXY(ByVal g As Graphics, ByVal area As RectangleF, ByVal visible As List(Of Series), ByVal font As Font)
            ' The arguments in order of first appearance across the series.
            Dim keys As New List(Of String)
            mCategories = New List(Of SeriesPoint)
            For Each s As Series In visible
                For Each p As SeriesPoint In s.Points
                    If Not keys.Contains(p.Argument) Then
                        keys.Add(p.Argument)
                        mCategories.Add(p)
                    End If
                Next
            Next
            If keys.Count = 0 Then Return
            Dim stacked As Boolean = visible.Any(Function(s) TypeOf s.View Is StackedBarSeriesView)
            Dim minValue As Double = 0, maxValue As Double = 0
            For Each key As String In keys
                Dim pos As Double = 0, neg As Double = 0
                For Each s As Series In visible
                    For Each p As SeriesPoint In s.Points.Where(Function(x) x.Argument = key)
                        Dim v As Double = p.GetValue(ValueLevel.Value)
                        If stacked AndAlso TypeOf s.View Is StackedBarSeriesView Then
                            If v >= 0 Then pos += v Else neg += v
                        Else
                            maxValue = Math.Max(maxValue, v)
                            minValue = Math.Min(minValue, v)
                        End If
                    Next
                Next
                maxValue = Math.Max(maxValue, pos)
                minValue = Math.Min(minValue, neg)
            Next
            Dim xy As XYDiagram = TryCast(Diagram, XYDiagram)
            If xy IsNot Nothing AndAlso Not xy.AxisY.Range.Auto Then
                If Not Double.IsNaN(xy.AxisY.Range.MinValueInternal) Then minValue = xy.AxisY.Range.MinValueInternal
                If Not Double.IsNaN(xy.AxisY.Range.MaxValueInternal) Then maxValue = xy.AxisY.Range.MaxValueInternal
            End If
            If maxValue = minValue Then maxValue = minValue + 1
            Dim labelHeight As Single = font.Height + 2
            ' A fixed 40-pixel margin holds only the largest and smallest value; the axis labels,
            ' tick marks, grid lines, strips and constant lines of the diagram's axes are not
            ' drawn, as DevExpress would draw them.
            mPlotArea = New RectangleF(area.Left + 40, area.Top, area.Width - 40, area.Height - labelHeight)
            If mPlotArea.Width < 4 OrElse mPlotArea.Height < 4 Then Return
            Dim yOf As Func(Of Double, Single) = Function(v) CSng(mPlotArea.Bottom - (v - minValue) / (maxValue - minValue) * mPlotArea.Height)
            g.DrawLine(Pens.Gray, mPlotArea.Left, mPlotArea.Top, mPlotArea.Left, mPlotArea.Bottom)
            g.DrawLine(Pens.Gray, mPlotArea.Left, yOf(0), mPlotArea.Right, yOf(0))
            g.DrawString(maxValue.ToString("G6"), font, Brushes.Black, area.Left, mPlotArea.Top)
            g.DrawString(minValue.ToString("G6"), font, Brushes.Black, area.Left, mPlotArea.Bottom - font.Height)
            Dim slot As Single = mPlotArea.Width / keys.Count
            For k As Integer = 0 To keys.Count - 1
                g.DrawString(keys(k), font, Brushes.Black, New RectangleF(mPlotArea.Left + k * slot, mPlotArea.Bottom + 1, slot, labelHeight))
            Next
            Dim barSeries As List(Of Series) = visible.Where(Function(s) TypeOf s.View Is BarSeriesView AndAlso Not TypeOf s.View Is StackedBarSeriesView).ToList()
            ' The view's BarWidth is ignored: side-by-side bars share 80% of each argument's slot,
            ' with one more share for the stack when any series is stacked. Example: a 100 px slot
            ' with two bar series and one stacked series gives 80 / 3, about 26.7 px per bar.
            Dim barWidth As Single = slot * 0.8F / Math.Max(1, barSeries.Count + If(stacked, 1, 0))
            Dim stackBase As New Dictionary(Of String, Double())
            For i As Integer = 0 To visible.Count - 1
                Dim s As Series = visible(i)
                Dim color As Color = SeriesColor(s, mSeries.IndexOf(s))
                Dim previous As PointF? = Nothing
                For Each p As SeriesPoint In s.Points
                    Dim k As Integer = keys.IndexOf(p.Argument)
                    Dim v As Double = p.GetValue(ValueLevel.Value)
                    Dim drawn As CustomDrawSeriesPointEventArgs = CustomDraw(s, p, 0, If(p.Color.IsEmpty, color, p.Color))
                    Dim pointColor As Color = drawn.SeriesDrawOptions.Color
                    Dim r As RectangleF
                    If TypeOf s.View Is StackedBarSeriesView Then
                        Dim bases As Double() = Nothing
                        If Not stackBase.TryGetValue(p.Argument, bases) Then
                            bases = {0, 0}
                            stackBase(p.Argument) = bases
                        End If
                        Dim from As Double = If(v >= 0, bases(0), bases(1))
                        Dim x As Single = mPlotArea.Left + k * slot + slot * 0.1F + barSeries.Count * barWidth
                        r = RectangleF.FromLTRB(x, Math.Min(yOf(from), yOf(from + v)), x + barWidth, Math.Max(yOf(from), yOf(from + v)))
                        If v >= 0 Then bases(0) += v Else bases(1) += v
                        FillBar(g, r, pointColor)
                    ElseIf TypeOf s.View Is BarSeriesView Then
                        Dim x As Single = mPlotArea.Left + k * slot + slot * 0.1F + barSeries.IndexOf(s) * barWidth
                        r = RectangleF.FromLTRB(x, Math.Min(yOf(0), yOf(v)), x + barWidth, Math.Max(yOf(0), yOf(v)))
                        FillBar(g, r, pointColor)
                    Else
                        Dim pt As New PointF(mPlotArea.Left + k * slot + slot / 2, yOf(v))
                        Using pen As New Pen(pointColor, 2)
                            If previous.HasValue AndAlso TypeOf s.View Is LineSeriesView Then g.DrawLine(pen, previous.Value, pt)
                        End Using
                        Using b As New SolidBrush(pointColor)
                            g.FillEllipse(b, pt.X - 3, pt.Y - 3, 6, 6)
                        End Using
                        previous = pt
                        r = New RectangleF(pt.X - 4, pt.Y - 4, 8, 8)
                    End If
                    If s.Label IsNot Nothing AndAlso s.Label.Visible AndAlso (v <> 0 OrElse s.Label.ShowForZeroValues) Then
                        g.DrawString(drawn.LabelText, font, Brushes.Black, r.Left, r.Top - font.Height)
                    End If
                    mHitAreas.Add(New KeyValuePair(Of RectangleF, Object())(r, {s, p}))
                Next
            Next
        End Sub

        Private Shared Sub FillBar(ByVal g As Graphics, ByVal r As RectangleF, ByVal color As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New SolidBrush(color)
                g.FillRectangle(b, r)
            End Using
        End Sub

#End Region

#Region " Hit-testing "

        Public Function CalcHitInfo(ByVal p As Point) As ChartHitInfo
            Dim info As New ChartHitInfo With {.HitPoint = p, .Chart = Me, .Diagram = mDiagram}
            For Each area As KeyValuePair(Of RectangleF, Object()) In mHitAreas
                If Not area.Key.Contains(p) Then Continue For
                If TypeOf area.Value(0) Is ChartTitle Then
                    info.ChartTitle = CType(area.Value(0), ChartTitle)
                ElseIf area.Value.Length = 4 Then
                    ' A pie slice: the angle of the place must fall in the slice.
                    Dim cx As Single = area.Key.X + area.Key.Width / 2, cy As Single = area.Key.Y + area.Key.Height / 2
                    Dim angle As Double = Math.Atan2(p.Y - cy, p.X - cx) * 180 / Math.PI
                    Dim start As Single = CSng(area.Value(2)), sweep As Single = CSng(area.Value(3))
                    Dim rel As Double = ((angle - start) Mod 360 + 360) Mod 360
                    If rel <= sweep Then
                        info.Series = area.Value(0)
                        info.SeriesPoint = CType(area.Value(1), SeriesPoint)
                    End If
                Else
                    info.Series = area.Value(0)
                    info.SeriesPoint = CType(area.Value(1), SeriesPoint)
                End If
            Next
            info.InDiagram = mPlotArea.Contains(p)
            Return info
        End Function

        Public Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As ChartHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function

        ' The argument (category) and value at a place of the plain XY drawing.
        Friend Function PointToDiagram(ByVal p As Point) As DiagramCoordinates
            Dim c As New DiagramCoordinates
            If mCategories.Count = 0 OrElse Not mPlotArea.Contains(p) Then Return c
            ' Only the argument is filled; the value at the place is never set, whereas DevExpress
            ' also gives the axis value there.
            Dim k As Integer = CInt(Math.Floor((p.X - mPlotArea.Left) / (mPlotArea.Width / mCategories.Count)))
            k = Math.Max(0, Math.Min(k, mCategories.Count - 1))
            Dim point As SeriesPoint = mCategories(k)
            c.IsEmpty = False
            c.QualitativeArgument = point.Argument
            c.NumericalArgument = point.NumericalArgument
            If TypeOf point.ArgumentValue Is Date Then
                c.ArgumentScaleType = ScaleType.DateTime
                c.DateTimeArgument = point.DateTimeArgument
            End If
            Return c
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If RuntimeHitTesting Then RaiseEvent ObjectHotTracked(Me, New HotTrackEventArgs(CalcHitInfo(e.Location)))
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If RuntimeSelection Then RaiseEvent ObjectSelected(Me, New HotTrackEventArgs(CalcHitInfo(e.Location)))
        End Sub

#End Region

#Region " Image, print, layout "

        Public Sub ExportToImage(ByVal path As String, ByVal format As Imaging.ImageFormat)
            Using stream As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                ExportToImage(stream, format)
            End Using
        End Sub

        Public Sub ExportToImage(ByVal stream As IO.Stream, ByVal format As Imaging.ImageFormat)
            Dim w As Integer = If(Width > 0, Width, 640), h As Integer = If(Height > 0, Height, 480)
            Using bmp As New Bitmap(w, h)
                Using g As Graphics = Graphics.FromImage(bmp)
                    DrawChart(g, New Rectangle(0, 0, w, h))
                End Using
                bmp.Save(stream, format)
            End Using
        End Sub

        ' The chart as lines of text: titles, then each series and its points.
        Friend Function GetPrintLines() As IEnumerable(Of String) Implements IPlainPrintable.GetPrintLines
            ' Printing gives these lines of text, not the drawn chart that DevExpress prints.
            Dim lines As New List(Of String)
            For Each t As ChartTitle In mTitles.Where(Function(x) x.Visible AndAlso x.Text <> "")
                lines.Add(t.Text)
            Next
            For Each s As Series In mSeries.Where(Function(x) x.Visible)
                lines.Add(s.Name)
                For Each p As SeriesPoint In s.Points
                    lines.Add("  " & p.Argument & " : " & String.Join(" ; ", p.Values.Select(Function(v) v.ToString("G"))))
                Next
            Next
            Return lines
        End Function

        Public Sub SaveToStream(ByVal stream As IO.Stream)
            ' Writes only the palette name, each series' name, data fields, argument scale type
            ' and view type name, and the titles' text and dock; DevExpress saves the whole chart
            ' layout, so points, colours, axes and the diagram are lost on a round trip here.
            Dim doc As New XmlDocument
            Dim root As XmlElement = doc.CreateElement("Chart")
            doc.AppendChild(root)
            root.SetAttribute("PaletteName", PaletteName)
            Dim seriesNode As XmlElement = doc.CreateElement("SeriesSerializable")
            root.AppendChild(seriesNode)
            For i As Integer = 0 To mSeries.Count - 1
                Dim s As Series = mSeries(i)
                Dim item As XmlElement = doc.CreateElement("Item" & (i + 1))
                item.SetAttribute("Name", s.Name)
                item.SetAttribute("ArgumentDataMember", s.ArgumentDataMember)
                item.SetAttribute("ValueDataMembersSerializable", s.ValueDataMembersSerializable)
                item.SetAttribute("ArgumentScaleType", s.ArgumentScaleType.ToString())
                If s.View IsNot Nothing Then
                    Dim view As XmlElement = doc.CreateElement("View")
                    view.SetAttribute("TypeNameSerializable", s.View.GetType().Name)
                    item.AppendChild(view)
                End If
                seriesNode.AppendChild(item)
            Next
            Dim titlesNode As XmlElement = doc.CreateElement("Titles")
            root.AppendChild(titlesNode)
            For i As Integer = 0 To mTitles.Count - 1
                Dim item As XmlElement = doc.CreateElement("Item" & (i + 1))
                item.SetAttribute("Text", mTitles(i).Text)
                item.SetAttribute("Dock", mTitles(i).Dock.ToString())
                titlesNode.AppendChild(item)
            Next
            doc.Save(stream)
        End Sub

        Public Sub SaveToFile(ByVal path As String)
            Using stream As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                SaveToStream(stream)
            End Using
        End Sub

        ' Reads a saved layout: the series (name, data fields, view) and titles it holds replace
        ' the chart's.
        Public Sub LoadFromStream(ByVal stream As IO.Stream)
            Dim doc As New XmlDocument
            doc.Load(stream)
            Dim root As XmlElement = doc.DocumentElement
            If root.HasAttribute("PaletteName") Then PaletteName = root.GetAttribute("PaletteName")
            Dim seriesNode As XmlNode = root.SelectSingleNode(".//SeriesSerializable")
            If seriesNode IsNot Nothing Then
                mSeries.Clear()
                For Each item As XmlElement In seriesNode.ChildNodes.OfType(Of XmlElement)()
                    Dim s As New Series With {.Name = item.GetAttribute("Name"), .ArgumentDataMember = item.GetAttribute("ArgumentDataMember"),
                        .ValueDataMembersSerializable = item.GetAttribute("ValueDataMembersSerializable")}
                    Dim scale As ScaleType
                    If [Enum].TryParse(item.GetAttribute("ArgumentScaleType"), scale) Then s.ArgumentScaleType = scale
                    Dim view As XmlElement = TryCast(item.SelectSingleNode("View"), XmlElement)
                    If view IsNot Nothing Then
                        Dim t As Type = GetType(ChartControl).Assembly.GetType("DevExpress.XtraCharts." & view.GetAttribute("TypeNameSerializable"))
                        If t IsNot Nothing AndAlso GetType(SeriesViewBase).IsAssignableFrom(t) Then s.View = CType(Activator.CreateInstance(t), SeriesViewBase)
                    End If
                    mSeries.Add(s)
                Next
            End If
            Dim titlesNode As XmlNode = root.SelectSingleNode("Titles")
            If titlesNode IsNot Nothing Then
                mTitles.Clear()
                For Each item As XmlElement In titlesNode.ChildNodes.OfType(Of XmlElement)()
                    Dim t As New ChartTitle With {.Text = item.GetAttribute("Text")}
                    Dim dock As ChartTitleDockStyle
                    If [Enum].TryParse(item.GetAttribute("Dock"), dock) Then t.Dock = dock
                    mTitles.Add(t)
                Next
            End If
            Invalidate()
        End Sub

        Public Sub LoadFromFile(ByVal path As String)
            Using stream As IO.Stream = IO.File.OpenRead(path)
                LoadFromStream(stream)
            End Using
        End Sub

        Public Sub ShowPrintPreview()
            Dim link As New PrintableComponentLink(New PrintingSystem) With {.Component = Me}
            link.ShowPreview()
        End Sub

        Public Sub Print()
            Dim link As New PrintableComponentLink(New PrintingSystem) With {.Component = Me}
            link.Print("")
        End Sub

#End Region
    End Class
End Namespace
