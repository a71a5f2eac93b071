' Stand-in for DevExpress.XtraGauges.Core.Drawing.BrushObject: a brush of a gauge element,
' written as the designer writes it ("Color:Black").
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BrushObject
        Inherits BaseShader

        Public Sub New()
        End Sub

        Public Sub New(ByVal assignData As String)
            MyBase.New(assignData)
        End Sub
    End Class
End Namespace
