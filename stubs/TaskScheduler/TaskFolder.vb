' Stands in for Microsoft.Win32.TaskScheduler.TaskFolder: the folder of registered tasks, one
' "<name>.xml" file a task.
Namespace Microsoft.Win32.TaskScheduler
    Public Class TaskFolder

        Private ReadOnly strDossier As String

        Friend Sub New(ByVal strDossierPP As String)
            strDossier = strDossierPP
            System.IO.Directory.CreateDirectory(strDossier)
        End Sub

        Private Function Fichier(ByVal strNom As String) As String
            Return System.IO.Path.Combine(strDossier, strNom & ".xml")
        End Function

        ''' <summary>The tasks registered in this folder.</summary>
        Public ReadOnly Property Tasks As System.Collections.Generic.List(Of Task)
            Get
                Dim lst As New System.Collections.Generic.List(Of Task)
                For Each f As String In System.IO.Directory.GetFiles(strDossier, "*.xml")
                    lst.Add(New Task(f))
                Next
                Return lst
            End Get
        End Property

        ''' <summary>Task folders under this one: the tasks here all sit in the root.</summary>
        Public ReadOnly Property SubFolders As System.Collections.Generic.List(Of TaskFolder)
            Get
                Return New System.Collections.Generic.List(Of TaskFolder)
            End Get
        End Property

        Public Sub DeleteTask(ByVal name As String, Optional ByVal exceptionOnNotExists As Boolean = True)
            If System.IO.File.Exists(Fichier(name)) Then
                System.IO.File.Delete(Fichier(name))
            ElseIf exceptionOnNotExists Then
                Throw New System.IO.FileNotFoundException("Tâche introuvable : " & name)
            End If
        End Sub

        ''' <summary>Registers (writes) the definition under the name, run as the given account.</summary>
        Public Function RegisterTaskDefinition(ByVal path As String, ByVal definition As TaskDefinition, ByVal createType As TaskCreation,
                                               ByVal userId As String, Optional ByVal password As String = Nothing,
                                               Optional ByVal logonType As TaskLogonType = TaskLogonType.S4U,
                                               Optional ByVal sddl As String = Nothing) As Task
            ' Password and sddl are ignored and the account is only written down, while the real
            ' call passes them to the Windows service, which checks the credentials.
            If createType = TaskCreation.Create AndAlso System.IO.File.Exists(Fichier(path)) Then
                Throw New System.InvalidOperationException("La tâche existe déjà : " & path)
            End If
            definition.VersXml(path, userId, logonType, Date.MinValue).Save(Fichier(path))
            Return New Task(Fichier(path))
        End Function

    End Class
End Namespace
