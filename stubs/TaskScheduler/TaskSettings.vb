' Stands in for Microsoft.Win32.TaskScheduler.TaskSettings: whether the task may run.
Namespace Microsoft.Win32.TaskScheduler
    Public Class TaskSettings
        Public Property Enabled As Boolean = True
    End Class
End Namespace
