' Stand-in for DevExpress.XtraGauges.Core.Drawing.ComplexShader: a shader with several colours.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class ComplexShader
        Inherits BaseShader

        Public Sub New()
        End Sub

        Public Sub New(ByVal assignData As String)
            MyBase.New(assignData)
        End Sub
    End Class
End Namespace
