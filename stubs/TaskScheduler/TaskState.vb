' Stands in for Microsoft.Win32.TaskScheduler.TaskState: the state of a registered task.
Namespace Microsoft.Win32.TaskScheduler
    Public Enum TaskState
        Unknown = 0
        Disabled = 1
        Queued = 2
        Ready = 3
        Running = 4
    End Enum
End Namespace
