' Stands in for Microsoft.Win32.TaskScheduler.TaskService: the connection to the scheduler; its
' tasks are kept in the user's local data folder ("TaskScheduler").
Namespace Microsoft.Win32.TaskScheduler
    Public Class TaskService
        Implements System.IDisposable

        Private ReadOnly objRacine As TaskFolder

        Public Sub New()
            objRacine = New TaskFolder(System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), "TaskScheduler"))
        End Sub

        Public ReadOnly Property RootFolder As TaskFolder
            Get
                Return objRacine
            End Get
        End Property

        ''' <summary>The Task Scheduler 2.0 interface, as the Windows versions the suite targets have.</summary>
        Public ReadOnly Property HighestSupportedVersion As System.Version
            Get
                Return New System.Version(1, 2)
            End Get
        End Property

        Public Function NewTask() As TaskDefinition
            Return New TaskDefinition
        End Function

        ''' <summary>The task of that name, Nothing when there is none.</summary>
        Public Function FindTask(ByVal name As String, Optional ByVal searchAllFolders As Boolean = True) As Task
            For Each t As Task In objRacine.Tasks
                If String.Equals(t.Name, name, System.StringComparison.OrdinalIgnoreCase) Then Return t
            Next
            Return Nothing
        End Function

        Public Sub Dispose() Implements System.IDisposable.Dispose
        End Sub

    End Class
End Namespace
