' Stand-in for DevExpress.XtraGauges.Core.Model.Label: a text of a gauge, centred at Position in
' the gauge's model space.
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Primitive

Namespace DevExpress.XtraGauges.Core.Model
    Public Class Label
        Inherits BaseLeafPrimitive

        Public Event Changed As EventHandler

        Private mText As String = ""

        Public Property Position As PointF2D
        Public Property Size As SizeF = New SizeF(100, 25)
        Public Property AppearanceText As New BaseTextAppearance

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class
End Namespace
