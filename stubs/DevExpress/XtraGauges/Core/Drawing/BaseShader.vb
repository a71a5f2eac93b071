' Stand-in for DevExpress.XtraGauges.Core.Drawing.BaseShader: the colouring of a gauge element,
' written as the designer writes it ("Opacity[1] Colors[Style1:#4141A1;Style2:White]").
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BaseShader
        Public Sub New()
        End Sub

        Public Sub New(ByVal assignData As String)
            Me.AssignData = If(assignData, "")
        End Sub

        Public Property AssignData As String = ""

        ' A named colour of the description ("Style1", "Color"...); the fallback when absent.
        Public Function GetColor(ByVal name As String, ByVal fallback As Color) As Color
            Dim m = Text.RegularExpressions.Regex.Match(AssignData, "(?:^|[\[;\s])" & name & ":([#\w]+)")
            If Not m.Success Then Return fallback
            Try
                Return ColorTranslator.FromHtml(m.Groups(1).Value)
            Catch ex As Exception
                Return fallback
            End Try
        End Function
    End Class
End Namespace
