' Stands in for Microsoft.Win32.TaskScheduler.TaskCreation: how RegisterTaskDefinition registers.
Namespace Microsoft.Win32.TaskScheduler
    Public Enum TaskCreation
        Create = 2
        Update = 4
        CreateOrUpdate = 6
    End Enum
End Namespace
