' Stand-in for DevExpress.XtraReports.UI.XRLabel: a text in a report. Its text may be bound to a
' data field and may show a running summary (Summary) of that field.
Namespace DevExpress.XtraReports.UI
    Public Class XRLabel
        Inherits XRControl

        Public Event SummaryGetResult As SummaryGetResultHandler
        Public Event SummaryReset As EventHandler
        Public Event SummaryRowChanged As EventHandler
        Public Event SummaryCalculated As TextFormatEventHandler

        Private mSummary As New XRSummary

        Public Property Summary As XRSummary
            Get
                Return mSummary
            End Get
            Set(ByVal value As XRSummary)
                mSummary = If(value, New XRSummary)
            End Set
        End Property

        Public Property ProcessNullValues As ValueSuppressType = ValueSuppressType.Leave
        Public Property ProcessDuplicates As ValueSuppressType = ValueSuppressType.Leave
        Public Property Angle As Single
        Public Property AutoWidth As Boolean
        Public Property NullValueText As String = ""
        Public Property TextFormatString As String = ""
        Public Property Lines As String()
            Get
                Return Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            End Get
            Set(ByVal value As String())
                Text = String.Join(vbCrLf, value)
            End Set
        End Property

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            If mSummary.Running <> SummaryRunning.None Then
                Dim e As New SummaryGetResultEventArgs(mSummary.Values)
                RaiseEvent SummaryGetResult(Me, e)
                Dim value As Object = If(e.Handled, e.Result, mSummary.GetResult())
                Dim shown As String = XRBinding.FormatValue(value, mSummary.FormatString)
                Dim f As New TextFormatEventArgs(mSummary.FormatString, value, shown)
                RaiseEvent SummaryCalculated(Me, f)
                Return f.Text
            End If
            ' This returns Text without applying TextFormatString, NullValueText or the null and
            ' duplicate settings, whereas DevExpress applies them when it prints a label.
            Return Text
        End Function

        Friend Sub RaiseSummaryReset()
            RaiseEvent SummaryReset(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseSummaryRowChanged()
            RaiseEvent SummaryRowChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
