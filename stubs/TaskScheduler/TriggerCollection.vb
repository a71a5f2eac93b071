' Stands in for Microsoft.Win32.TaskScheduler.TriggerCollection: the triggers of a definition.
Namespace Microsoft.Win32.TaskScheduler
    Public Class TriggerCollection
        Inherits System.Collections.ObjectModel.Collection(Of Trigger)
        Public Shadows Function Add(ByVal trigger As Trigger) As Trigger
            MyBase.Add(trigger)
            Return trigger
        End Function
    End Class
End Namespace
