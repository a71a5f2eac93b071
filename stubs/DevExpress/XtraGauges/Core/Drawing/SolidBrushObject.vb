' Stand-in for DevExpress.XtraGauges.Core.Drawing.SolidBrushObject: a brush of one colour.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class SolidBrushObject
        Inherits BrushObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal assignData As String)
            MyBase.New(assignData)
        End Sub

        ''' <summary>
        ''' Read-only here, parsed from AssignData; DevExpress's SolidBrushObject lets Color be set.
        ''' </summary>
        Public ReadOnly Property Color As Color
            Get
                Return GetColor("Color", Color.Black)
            End Get
        End Property
    End Class
End Namespace
