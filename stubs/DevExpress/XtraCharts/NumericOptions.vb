' Stand-in for DevExpress.XtraCharts.NumericOptions: how the numbers of a label are written.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' FormatValue maps Format to a .NET format string with Precision digits; General ignores
    ''' Precision.
    ''' </summary>
    Public Class NumericOptions
        Inherits ChartElement

        Public Property Format As NumericFormat = NumericFormat.General
        Public Property Precision As Integer = 2

        ' The number as these options write it.
        Friend Function FormatValue(ByVal value As Double) As String
            Dim digits As String = Precision.ToString()
            Select Case Format
                Case NumericFormat.FixedPoint : Return value.ToString("F" & digits)
                Case NumericFormat.Currency : Return value.ToString("C" & digits)
                Case NumericFormat.Percent : Return value.ToString("P" & digits)
                Case NumericFormat.Number : Return value.ToString("N" & digits)
                Case NumericFormat.Scientific : Return value.ToString("E" & digits)
                Case Else : Return value.ToString("G")
            End Select
        End Function
    End Class
End Namespace
