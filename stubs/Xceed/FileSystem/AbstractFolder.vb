' Stand-in for Xceed.FileSystem.AbstractFolder: a folder on disk (DiskFolder) or in a zip archive
' (ZippedFolder, ZipArchive). GetFiles lists its files, with those of its subfolders when
' recursive; CopyFilesTo copies them into another folder, keeping the subfolders. Filters are name
' patterns with * and ? ("*.accdb"); a file must match them all.
Imports System.Text.RegularExpressions

Namespace Xceed.FileSystem
    Public MustInherit Class AbstractFolder
        Inherits FileSystemItem

        Friend Sub New()
        End Sub

        Public MustOverride Sub Create()

        Friend MustOverride Function ChildFiles() As List(Of AbstractFile)
        Friend MustOverride Function ChildFolders() As List(Of AbstractFolder)
        ' The file or subfolder of that name in this folder, whether it exists or not.
        Friend MustOverride Function FileItem(ByVal name As String) As AbstractFile
        Friend MustOverride Function FolderItem(ByVal name As String) As AbstractFolder

        ' Around a copy of many files into this folder: a zipped folder writes its archive once.
        Friend Overridable Sub BeginBatch()
        End Sub

        Friend Overridable Sub EndBatch()
        End Sub

        Public Function GetFiles(ByVal events As FileSystemEvents, ByVal userData As Object, ByVal recursive As Boolean, ByVal ParamArray filters() As Object) As AbstractFile()
            Dim files As New List(Of AbstractFile)
            CollectFiles(files, recursive, filters)
            Return files.ToArray()
        End Function

        Public Sub CopyFilesTo(ByVal destinationFolder As AbstractFolder, ByVal recursive As Boolean, ByVal replaceExistingFiles As Boolean, ByVal ParamArray filters() As Object)
            If destinationFolder Is Nothing Then Throw New ArgumentNullException("destinationFolder")
            destinationFolder.BeginBatch()
            Try
                CopyFilesInto(destinationFolder, recursive, replaceExistingFiles, filters)
            Finally
                destinationFolder.EndBatch()
            End Try
        End Sub

        Private Sub CollectFiles(ByVal files As List(Of AbstractFile), ByVal recursive As Boolean, ByVal filters() As Object)
            For Each file As AbstractFile In ChildFiles()
                If Matches(file.Name, filters) Then files.Add(file)
            Next
            If recursive Then
                For Each folder As AbstractFolder In ChildFolders()
                    folder.CollectFiles(files, True, filters)
                Next
            End If
        End Sub

        Private Sub CopyFilesInto(ByVal destination As AbstractFolder, ByVal recursive As Boolean, ByVal replaceExistingFiles As Boolean, ByVal filters() As Object)
            If Not destination.Exists Then destination.Create()
            For Each file As AbstractFile In ChildFiles()
                If Matches(file.Name, filters) Then file.CopyTo(Nothing, Nothing, destination, replaceExistingFiles)
            Next
            If recursive Then
                For Each folder As AbstractFolder In ChildFolders()
                    folder.CopyFilesInto(destination.FolderItem(folder.Name), True, replaceExistingFiles, filters)
                Next
            End If
        End Sub

        Private Shared Function Matches(ByVal name As String, ByVal filters() As Object) As Boolean
            If filters Is Nothing Then Return True
            For Each filter As Object In filters
                If filter Is Nothing Then Continue For
                If Not TypeOf filter Is String Then Throw New ArgumentException("Only name patterns are supported as filters.")
                Dim pattern As String = "^" & Regex.Escape(CStr(filter)).Replace("\*", ".*").Replace("\?", ".") & "$"
                If Not Regex.IsMatch(name, pattern, RegexOptions.IgnoreCase) Then Return False
            Next
            Return True
        End Function
    End Class
End Namespace
