' Stand-in for Xceed.FileSystem.FileSystemItem: a file or folder, on disk or in a zip archive.
' Names take both \ and / as separators, as on Windows.
Namespace Xceed.FileSystem
    Public MustInherit Class FileSystemItem
        Friend Sub New()
        End Sub

        Public MustOverride ReadOnly Property Name As String
        Public MustOverride ReadOnly Property FullName As String
        Public MustOverride ReadOnly Property Exists As Boolean

        Public Overrides Function ToString() As String
            Return FullName
        End Function

        ' The last part of a path, after its last \ or /.
        Friend Shared Function LastPart(ByVal path As String) As String
            Return path.Substring(path.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

        ' A disk path given in the code's Windows form (with \), made absolute for this system.
        Friend Shared Function DiskPath(ByVal path As String) As String
            If path Is Nothing Then Throw New ArgumentNullException("path")
            If IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Return IO.Path.GetFullPath(path)
        End Function
    End Class
End Namespace
