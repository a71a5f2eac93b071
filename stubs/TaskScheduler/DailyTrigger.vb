' Stands in for Microsoft.Win32.TaskScheduler.DailyTrigger: every DaysInterval days.
Namespace Microsoft.Win32.TaskScheduler
    ''' <summary>
    ''' Fire days are worked out here from StartBoundary's date, while with the real library the
    ''' Windows Task Scheduler service decides them.
    ''' </summary>
    Public Class DailyTrigger
        Inherits Trigger

        Public Sub New(Optional ByVal daysInterval As Short = 1)
            Me.DaysInterval = daysInterval
        End Sub

        Public Property DaysInterval As Short

        Friend Overrides Function PeriodeEnJours() As Integer
            Return Math.Max(1, CInt(DaysInterval))
        End Function

        Friend Overrides Function DemarreLe(ByVal jour As Date) As Boolean
            Return CInt((jour.Date - StartBoundary.Date).TotalDays) Mod PeriodeEnJours() = 0
        End Function
    End Class
End Namespace
