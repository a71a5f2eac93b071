' Stands in for Microsoft.Win32.TaskScheduler.Action: what a task does when it runs.
Namespace Microsoft.Win32.TaskScheduler
    Public MustInherit Class Action
        ''' <summary>Does the action (a program is started).</summary>
        Friend MustOverride Sub Executer()
    End Class
End Namespace
