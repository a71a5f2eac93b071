' Stands in for Microsoft.Win32.TaskScheduler.TaskLogonType: the account a task runs under.
Namespace Microsoft.Win32.TaskScheduler
    Public Enum TaskLogonType
        None = 0
        Password = 1
        S4U = 2
        InteractiveToken = 3
        Group = 4
        ServiceAccount = 5
        InteractiveTokenOrPassword = 6
    End Enum
End Namespace
