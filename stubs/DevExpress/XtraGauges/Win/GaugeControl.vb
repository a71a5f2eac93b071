' Stand-in for DevExpress.XtraGauges.Win.GaugeControl: a control that draws its gauges, again
' each time one of them changes.
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeControl
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents mGauges As New GaugeCollection
        Private ReadOnly mJoined As New List(Of IGauge)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gauges As GaugeCollection
            Get
                Return mGauges
            End Get
        End Property

        Public Property AutoLayout As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property LayoutPadding As New Windows.Forms.Padding(0)

        Private Sub mGauges_CollectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGauges.CollectionChanged
            For Each g In mJoined
                RemoveHandler g.Changed, AddressOf Gauge_Changed
            Next
            mJoined.Clear()
            For Each g In mGauges
                AddHandler g.Changed, AddressOf Gauge_Changed
                mJoined.Add(g)
            Next
            Invalidate()
        End Sub

        Private Sub Gauge_Changed(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each g In mGauges
                ' With AutoLayout on, every gauge gets the whole client area in this stub, so
                ' several gauges overlap and LayoutPadding is ignored; DevExpress's GaugeControl
                ' splits the area among its gauges.
                If AutoLayout Then g.Bounds = ClientRectangle
                g.Draw(e.Graphics)
            Next
            If BorderStyle <> BorderStyles.NoBorder Then e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class
End Namespace
