' Stand-in for Xceed.FileSystem.DiskFolder: a folder on disk.
Namespace Xceed.FileSystem
    ''' <summary>
    ''' Wraps an absolute disk path, trailing separators dropped unless it is a root; children come
    ''' sorted by full path, case ignored, and FileItem and FolderItem just combine paths.
    ''' </summary>
    Public Class DiskFolder
        Inherits AbstractFolder

        Private ReadOnly mPath As String

        Public Sub New(ByVal fullName As String)
            Dim folder As String = DiskPath(fullName)
            If folder.Length > 1 AndAlso folder <> Path.GetPathRoot(folder) Then folder = folder.TrimEnd(Path.DirectorySeparatorChar)
            mPath = folder
        End Sub

        Public Overrides ReadOnly Property Name As String
            Get
                Return LastPart(mPath)
            End Get
        End Property

        Public Overrides ReadOnly Property FullName As String
            Get
                Return mPath
            End Get
        End Property

        Public Overrides ReadOnly Property Exists As Boolean
            Get
                Return Directory.Exists(mPath)
            End Get
        End Property

        Public Overrides Sub Create()
            Directory.CreateDirectory(mPath)
        End Sub

        Friend Overrides Function ChildFiles() As List(Of AbstractFile)
            Dim names As String() = Directory.GetFiles(mPath)
            Array.Sort(names, StringComparer.OrdinalIgnoreCase)
            Return names.Select(Function(n) CType(New DiskFile(n), AbstractFile)).ToList()
        End Function

        Friend Overrides Function ChildFolders() As List(Of AbstractFolder)
            Dim names As String() = Directory.GetDirectories(mPath)
            Array.Sort(names, StringComparer.OrdinalIgnoreCase)
            Return names.Select(Function(n) CType(New DiskFolder(n), AbstractFolder)).ToList()
        End Function

        Friend Overrides Function FileItem(ByVal name As String) As AbstractFile
            Return New DiskFile(Path.Combine(mPath, name))
        End Function

        Friend Overrides Function FolderItem(ByVal name As String) As AbstractFolder
            Return New DiskFolder(Path.Combine(mPath, name))
        End Function
    End Class
End Namespace
