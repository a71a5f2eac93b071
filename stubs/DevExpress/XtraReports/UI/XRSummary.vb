' Stand-in for DevExpress.XtraReports.UI.XRSummary: a running summary of the field bound to a
' label's text (Sum, Count, Avg, Min, Max...), over the group, the page or the whole report.
Namespace DevExpress.XtraReports.UI
    Public Class XRSummary
        Private ReadOnly mValues As New ArrayList

        Public Sub New()
        End Sub

        Public Sub New(ByVal running As SummaryRunning, ByVal func As SummaryFunc, ByVal formatString As String)
            Me.Running = running
            Me.Func = func
            Me.FormatString = formatString
        End Sub

        Public Property Running As SummaryRunning = SummaryRunning.None
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property FormatString As String = ""
        Public Property IgnoreNullValues As Boolean

        Friend ReadOnly Property Values As ArrayList
            Get
                Return mValues
            End Get
        End Property

        Friend Sub Reset()
            mValues.Clear()
        End Sub

        ' Adds the value of the label's text field for the row being printed.
        Friend Sub AddValue(ByVal label As XRLabel, ByVal context As PrintContext)
            Dim b As XRBinding = label.DataBindings("Text")
            Dim v As Object = If(b Is Nothing, label.Text, context.GetValue(label, b))
            If (v Is Nothing OrElse v Is DBNull.Value) AndAlso (IgnoreNullValues OrElse Func <> SummaryFunc.Count) Then Return
            mValues.Add(v)
            label.RaiseSummaryRowChanged()
        End Sub

        Friend Function GetResult() As Object
            Dim numbers As New List(Of Decimal)
            For Each v As Object In mValues
                Dim d As Decimal
                If v IsNot Nothing AndAlso v IsNot DBNull.Value AndAlso Decimal.TryParse(Convert.ToString(v), d) Then numbers.Add(d)
            Next
            Select Case Func
                Case SummaryFunc.Count
                    Return mValues.Count
                Case SummaryFunc.DCount
                    Return mValues.Cast(Of Object)().Select(Function(v) Convert.ToString(v)).Distinct().Count()
                Case SummaryFunc.Sum, SummaryFunc.RunningSum
                    Return numbers.Sum()
                Case SummaryFunc.Avg
                    Return If(numbers.Count = 0, 0D, numbers.Average())
                Case SummaryFunc.Min
                    Return If(numbers.Count = 0, CObj(Nothing), numbers.Min())
                Case SummaryFunc.Max
                    Return If(numbers.Count = 0, CObj(Nothing), numbers.Max())
                Case SummaryFunc.Median
                    If numbers.Count = 0 Then Return Nothing
                    numbers.Sort()
                    If numbers.Count Mod 2 = 1 Then Return numbers(numbers.Count \ 2)
                    Return (numbers(numbers.Count \ 2 - 1) + numbers(numbers.Count \ 2)) / 2
                Case SummaryFunc.RecordNumber
                    Return mValues.Count
                ' Functions with no case above fall back to the plain sum of the numbers, whereas
                ' DevExpress computes each of its other functions by its own rule.
                Case Else
                    Return If(numbers.Count = 0, 0D, numbers.Sum())
            End Select
        End Function
    End Class
End Namespace
