' Stands in for Microsoft.Win32.TaskScheduler.ActionCollection: the actions of a definition.
Namespace Microsoft.Win32.TaskScheduler
    Public Class ActionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Action)
        Public Shadows Function Add(ByVal action As Action) As Action
            MyBase.Add(action)
            Return action
        End Function
    End Class
End Namespace
