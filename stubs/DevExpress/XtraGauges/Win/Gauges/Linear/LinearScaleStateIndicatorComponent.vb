' Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent: a
' light of a linear gauge that shows the state whose interval holds its scale's value (the last
' state when none does).
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Model

Namespace DevExpress.XtraGauges.Win.Gauges.Linear
    Public Class LinearScaleStateIndicatorComponent
        Inherits DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive
        Implements ISupportInitialize

        Public Property Center As PointF2D
        Public Property Size As SizeF = New SizeF(20, 20)
        Public Property IndicatorScale As LinearScaleComponent
        Public ReadOnly Property States As New IndicatorStateCollection

        Public ReadOnly Property StateIndex As Integer
            Get
                If States.Count = 0 Then Return -1
                If IndicatorScale IsNot Nothing Then
                    For i = 0 To States.Count - 1
                        Dim s = TryCast(States(i), ScaleIndicatorState)
                        If s IsNot Nothing AndAlso s.Contains(IndicatorScale.Value) Then Return i
                    Next
                End If
                Return States.Count - 1
            End Get
        End Property

        Public ReadOnly Property State As IIndicatorState
            Get
                Dim i = StateIndex
                Return If(i < 0, Nothing, States(i))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
