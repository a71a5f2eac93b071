' Stand-in for DevExpress.XtraReports.UI.XRCheckBox: a check box with its text, printed as "[X]" or
' "[ ]" before the text.
Namespace DevExpress.XtraReports.UI
    ''' <summary>
    ''' Prints its state as the text "[X]", "[-]" or "[ ]", whereas DevExpress draws a check-box
    ''' glyph.
    ''' </summary>
    Public Class XRCheckBox
        Inherits XRControl

        Public Property CheckState As CheckState = CheckState.Unchecked

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(ByVal value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            Dim box As String = If(CheckState = CheckState.Checked, "[X]", If(CheckState = CheckState.Indeterminate, "[-]", "[ ]"))
            Return If(Text = "", box, box & " " & Text)
        End Function

        Friend Overrides Sub SetBoundValue(ByVal propertyName As String, ByVal value As Object)
            If propertyName = "Checked" OrElse propertyName = "CheckState" Then
                Checked = value IsNot Nothing AndAlso value IsNot DBNull.Value AndAlso CBool(value)
            Else
                MyBase.SetBoundValue(propertyName, value)
            End If
        End Sub
    End Class
End Namespace
