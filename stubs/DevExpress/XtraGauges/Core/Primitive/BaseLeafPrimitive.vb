' Stand-in for DevExpress.XtraGauges.Core.Primitive.BaseLeafPrimitive: a drawn element of a gauge
' (an indicator, a label): its name, colours (Shader) and drawing order (ZOrder).
Imports DevExpress.XtraGauges.Core.Drawing

Namespace DevExpress.XtraGauges.Core.Primitive
    Public Class BaseLeafPrimitive
        Inherits Component

        Public Property Name As String = ""
        Public Property Shader As BaseShader
        Public Property ZOrder As Integer
    End Class
End Namespace
