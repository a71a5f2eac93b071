' Stands in for Microsoft.Win32.TaskScheduler.RepetitionPattern: a trigger fired again every
' Interval for Duration (zero interval: no repetition; zero duration: until the next start).
Namespace Microsoft.Win32.TaskScheduler
    Public Class RepetitionPattern
        Public Property Interval As System.TimeSpan = System.TimeSpan.Zero
        Public Property Duration As System.TimeSpan = System.TimeSpan.Zero
        Public Property StopAtDurationEnd As Boolean
    End Class
End Namespace
