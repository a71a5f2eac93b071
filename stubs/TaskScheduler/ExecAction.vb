' Stands in for Microsoft.Win32.TaskScheduler.ExecAction: a program (here the suite's .bat files)
' started with its arguments in its working folder.
Namespace Microsoft.Win32.TaskScheduler
    Public Class ExecAction
        Inherits Action

        Public Sub New(ByVal path As String, Optional ByVal arguments As String = Nothing, Optional ByVal workingDirectory As String = Nothing)
            Me.Path = path
            Me.Arguments = arguments
            Me.WorkingDirectory = workingDirectory
        End Sub

        Public Property Path As String
        Public Property Arguments As String
        Public Property WorkingDirectory As String

        Friend Overrides Sub Executer()
            Dim psi As New System.Diagnostics.ProcessStartInfo(Path.Trim(""""c), If(Arguments, ""))
            psi.UseShellExecute = False
            If Not String.IsNullOrEmpty(WorkingDirectory) Then psi.WorkingDirectory = WorkingDirectory
            System.Diagnostics.Process.Start(psi)
        End Sub
    End Class
End Namespace
