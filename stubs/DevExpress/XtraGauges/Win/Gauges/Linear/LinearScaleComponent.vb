' Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent: the scale of a linear
' gauge: a value within MinValue and MaxValue, laid from StartPoint to EndPoint.
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Model

Namespace DevExpress.XtraGauges.Win.Gauges.Linear
    Public Class LinearScaleComponent
        Inherits Component
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Private mValue As Single
        Private mMinValue As Single
        Private mMaxValue As Single = 100

        Public Property Name As String = ""
        Public Property StartPoint As PointF2D
        Public Property EndPoint As PointF2D = New PointF2D(0, 100)
        ''' <summary>
        ''' The tick counts and the Tickmark settings are only stored in this stub, and nothing
        ''' draws them; DevExpress's scale lays out and draws that many major ticks, with the minor
        ''' ticks between them.
        ''' </summary>
        Public Property MajorTickCount As Integer = 11
        Public Property MinorTickCount As Integer = 4
        Public Property MajorTickmark As New Tickmark
        Public Property MinorTickmark As New Tickmark
        Public Property AppearanceTickmarkText As New BaseTextAppearance

        ' The value, kept within the range.
        Public Property Value As Single
            Get
                Return mValue
            End Get
            Set(ByVal v As Single)
                v = Math.Max(Math.Min(mMinValue, mMaxValue), Math.Min(Math.Max(mMinValue, mMaxValue), v))
                If v = mValue Then Return
                mValue = v
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MinValue As Single
            Get
                Return mMinValue
            End Get
            Set(ByVal v As Single)
                mMinValue = v
                Value = mValue
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MaxValue As Single
            Get
                Return mMaxValue
            End Get
            Set(ByVal v As Single)
                mMaxValue = v
                Value = mValue
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The value as a share of the range, from 0 to 1.
        Public ReadOnly Property Percent As Single
            Get
                If mMaxValue = mMinValue Then Return 0
                Return (mValue - mMinValue) / (mMaxValue - mMinValue)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
