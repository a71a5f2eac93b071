' Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge: a linear gauge: scales and the
' state indicators that follow them. It draws each indicator as a light (filled with the first
' colour of its shader while in its first state), fitted from the gauge's model space into
' Bounds, and its labels' texts; a change of a scale's value or of a label's text asks for drawing
' again.
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Drawing

Namespace DevExpress.XtraGauges.Win.Gauges.Linear
    Public Class LinearGauge
        Inherits Component
        Implements IGauge, ISupportInitialize

        Public Event Changed As EventHandler Implements IGauge.Changed

        Private WithEvents mScales As New LinearScaleComponentCollection
        Private ReadOnly mIndicators As New LinearScaleStateIndicatorComponentCollection
        Private WithEvents mLabels As New DevExpress.XtraGauges.Win.Base.LabelComponentCollection

        Public Property Name As String = "" Implements IGauge.Name
        Public Property Bounds As Rectangle Implements IGauge.Bounds

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Scales As LinearScaleComponentCollection
            Get
                Return mScales
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Indicators As LinearScaleStateIndicatorComponentCollection
            Get
                Return mIndicators
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Labels As DevExpress.XtraGauges.Win.Base.LabelComponentCollection
            Get
                Return mLabels
            End Get
        End Property

        Private Sub mLabels_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mLabels.CollectionChanged
            For Each l In mLabels
                RemoveHandler l.Changed, AddressOf Scale_ValueChanged
                AddHandler l.Changed, AddressOf Scale_ValueChanged
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Sub mScales_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mScales.CollectionChanged
            For Each s In mScales
                RemoveHandler s.ValueChanged, AddressOf Scale_ValueChanged
                AddHandler s.ValueChanged, AddressOf Scale_ValueChanged
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Sub Scale_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Only the state indicators and the label texts are drawn in this stub; the scales serve
        ''' only to widen the model space, so no scale line, ticks or tick texts appear, while
        ''' DevExpress's LinearGauge draws them.
        ''' </summary>
        Public Sub Draw(ByVal g As Graphics) Implements IGauge.Draw
            If mIndicators.Count = 0 OrElse Bounds.Width <= 0 OrElse Bounds.Height <= 0 Then Return
            ' The model space: the indicators with their sizes, and the scales.
            Dim minX = Single.MaxValue, minY = Single.MaxValue, maxX = Single.MinValue, maxY = Single.MinValue
            For Each i In mIndicators
                minX = Math.Min(minX, i.Center.X - i.Size.Width / 2) : maxX = Math.Max(maxX, i.Center.X + i.Size.Width / 2)
                minY = Math.Min(minY, i.Center.Y - i.Size.Height / 2) : maxY = Math.Max(maxY, i.Center.Y + i.Size.Height / 2)
            Next
            For Each s In mScales
                minX = Math.Min(minX, Math.Min(s.StartPoint.X, s.EndPoint.X)) : maxX = Math.Max(maxX, Math.Max(s.StartPoint.X, s.EndPoint.X))
                minY = Math.Min(minY, Math.Min(s.StartPoint.Y, s.EndPoint.Y)) : maxY = Math.Max(maxY, Math.Max(s.StartPoint.Y, s.EndPoint.Y))
            Next
            Dim scale = Math.Min(Bounds.Width / Math.Max(1.0F, maxX - minX), Bounds.Height / Math.Max(1.0F, maxY - minY))
            Dim offX = Bounds.X + (Bounds.Width - (maxX - minX) * scale) / 2
            Dim offY = Bounds.Y + (Bounds.Height - (maxY - minY) * scale) / 2
            Dim smooth = g.SmoothingMode
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Each indicator is drawn as a filled ellipse whatever its current state's ShapeType,
            ' with one colour for state 0 and another for any other state; DevExpress draws the
            ' shape of the current state instead.
            For Each i In mIndicators.OrderBy(Function(x) -x.ZOrder)
                Dim w = i.Size.Width * scale, h = i.Size.Height * scale
                Dim r As New RectangleF(offX + (i.Center.X - minX) * scale - w / 2, offY + (i.Center.Y - minY) * scale - h / 2, w, h)
                Dim lit = i.StateIndex = 0
                Dim onColor = If(i.Shader Is Nothing, Color.SteelBlue, i.Shader.GetColor("Style1", Color.SteelBlue))
                Dim offColor = If(i.Shader Is Nothing, Color.White, i.Shader.GetColor("Style2", Color.White))
                Using br As New SolidBrush(If(lit, onColor, offColor))
                    g.FillEllipse(br, r)
                End Using
                g.DrawEllipse(Pens.Gray, r)
            Next
            For Each l In mLabels
                If l.Text = "" Then Continue For
                Dim font = If(l.AppearanceText.Font, Control.DefaultFont)
                Dim brush = TryCast(l.AppearanceText.TextBrush, SolidBrushObject)
                Dim textColor = If(brush Is Nothing, Drawing.Color.Black, brush.Color)
                Dim w = l.Size.Width * scale, h = l.Size.Height * scale
                Dim r As New Rectangle(CInt(offX + (l.Position.X - minX) * scale - w / 2), CInt(offY + (l.Position.Y - minY) * scale - h / 2), CInt(w), CInt(h))
                Using f As New Font(font.FontFamily, Math.Max(6.0F, font.Size * scale), font.Style)
                    TextRenderer.DrawText(g, l.Text, f, r, textColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End Using
            Next
            g.SmoothingMode = smooth
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
