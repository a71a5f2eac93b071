' Stand-in for DevExpress.XtraGauges.Win.Base.LabelComponent: a text of a gauge placed by the
' designer.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class LabelComponent
        Inherits DevExpress.XtraGauges.Core.Model.Label
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
