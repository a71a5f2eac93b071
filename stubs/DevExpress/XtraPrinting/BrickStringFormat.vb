' Stand-in for DevExpress.XtraPrinting.BrickStringFormat: the alignment of drawn texts.
Namespace DevExpress.XtraPrinting
    Public Class BrickStringFormat
        Public Sub New()
        End Sub

        Public Sub New(ByVal alignment As StringAlignment)
            Me.Alignment = alignment
        End Sub

        Public Sub New(ByVal alignment As StringAlignment, ByVal lineAlignment As StringAlignment)
            Me.Alignment = alignment
            Me.LineAlignment = lineAlignment
        End Sub

        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LineAlignment As StringAlignment = StringAlignment.Near
    End Class
End Namespace
