' Stands in for Microsoft.Win32.TaskScheduler.WeeklyTrigger: on DaysOfWeek every WeeksInterval weeks.
Namespace Microsoft.Win32.TaskScheduler
    Public Class WeeklyTrigger
        Inherits Trigger

        Public Sub New(Optional ByVal daysOfWeek As DaysOfTheWeek = DaysOfTheWeek.Sunday, Optional ByVal weeksInterval As Short = 1)
            Me.DaysOfWeek = daysOfWeek
            Me.WeeksInterval = weeksInterval
        End Sub

        Public Property DaysOfWeek As DaysOfTheWeek
        Public Property WeeksInterval As Short

        Friend Overrides Function PeriodeEnJours() As Integer
            Return 7 * Math.Max(1, CInt(WeeksInterval))
        End Function

        Friend Overrides Function DemarreLe(ByVal jour As Date) As Boolean
            ' Fire days are computed here from the day-of-week bits, while with the real library
            ' the Task Scheduler service computes them.
            Dim jourSemaine As DaysOfTheWeek = CType(1 << CInt(jour.DayOfWeek), DaysOfTheWeek)
            If (DaysOfWeek And jourSemaine) = 0 Then Return False
            ' Weeks are counted from the week (starting on Sunday) of StartBoundary.
            Dim semaine0 As Date = StartBoundary.Date.AddDays(-CInt(StartBoundary.DayOfWeek))
            Dim semaine As Date = jour.Date.AddDays(-CInt(jour.DayOfWeek))
            Return (CInt((semaine - semaine0).TotalDays) \ 7) Mod Math.Max(1, CInt(WeeksInterval)) = 0
        End Function
    End Class
End Namespace
