' Stands in for Microsoft.Win32.TaskScheduler.Trigger: when a task fires, from StartBoundary on.
Namespace Microsoft.Win32.TaskScheduler
    Public MustInherit Class Trigger

        Public Property Enabled As Boolean = True
        Public Property StartBoundary As Date = Date.Now
        Public ReadOnly Property Repetition As New RepetitionPattern

        ''' <summary>The number of days between two starts of the trigger.</summary>
        Friend MustOverride Function PeriodeEnJours() As Integer

        ''' <summary>Whether the trigger starts on that day (its time being StartBoundary's).</summary>
        Friend MustOverride Function DemarreLe(ByVal jour As Date) As Boolean

        ''' <summary>The first time after dtApres at which the trigger fires, or Date.MinValue.</summary>
        Friend Function ProchaineExecution(ByVal dtApres As Date) As Date
            If Not Enabled Then Return Date.MinValue
            Dim jour As Date = If(dtApres.Date > StartBoundary.Date, dtApres.Date.AddDays(-1), StartBoundary.Date)
            ' Two periods of days are enough to find the next start.
            For i As Integer = 0 To 2 * PeriodeEnJours() + 1
                Dim j As Date = jour.AddDays(i)
                If j < StartBoundary.Date OrElse Not DemarreLe(j) Then Continue For
                Dim debut As Date = j + StartBoundary.TimeOfDay
                Dim fin As Date = debut
                If Repetition.Interval > System.TimeSpan.Zero Then
                    fin = debut + If(Repetition.Duration > System.TimeSpan.Zero, Repetition.Duration, System.TimeSpan.FromDays(1))
                End If
                Dim t As Date = debut
                While t <= fin
                    If t > dtApres Then Return t
                    If Repetition.Interval <= System.TimeSpan.Zero Then Exit While
                    t += Repetition.Interval
                End While
            Next
            Return Date.MinValue
        End Function

    End Class
End Namespace
