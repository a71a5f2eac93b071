' Stand-in for Xceed.FileSystem.AbstractFile: a file on disk (DiskFile) or in a zip archive
' (ZippedFile). CopyTo and MoveTo copy it into a folder under its own name, or onto a given file;
' an existing target is overwritten only when replaceExistingFiles is True, and otherwise gives an
' IOException.
Namespace Xceed.FileSystem
    Public MustInherit Class AbstractFile
        Inherits FileSystemItem

        Friend Sub New()
        End Sub

        ' The size of the data, uncompressed.
        Public MustOverride ReadOnly Property Size As Long

        Friend MustOverride ReadOnly Property LastWriteTime As DateTime

        Friend MustOverride Function OpenRead() As Stream

        ' Writes the data of source into this file.
        Friend MustOverride Sub Receive(ByVal source As AbstractFile, ByVal events As FileSystemEvents, ByVal userData As Object, ByVal replaceExistingFiles As Boolean)

        Friend MustOverride Sub Remove(ByVal events As FileSystemEvents, ByVal userData As Object)

        Public Function CopyTo(ByVal destination As FileSystemItem, ByVal replaceExistingFiles As Boolean) As FileSystemItem
            Return CopyTo(Nothing, Nothing, destination, replaceExistingFiles)
        End Function

        Public Function CopyTo(ByVal events As FileSystemEvents, ByVal userData As Object, ByVal destination As FileSystemItem, ByVal replaceExistingFiles As Boolean) As FileSystemItem
            If destination Is Nothing Then Throw New ArgumentNullException("destination")
            If Not Exists Then Throw New FileNotFoundException("The file " & FullName & " does not exist.", FullName)
            Dim target As AbstractFile
            If TypeOf destination Is AbstractFolder Then
                target = CType(destination, AbstractFolder).FileItem(Name)
            Else
                target = CType(destination, AbstractFile)
            End If
            target.Receive(Me, events, userData, replaceExistingFiles)
            Return target
        End Function

        Public Function MoveTo(ByVal events As FileSystemEvents, ByVal userData As Object, ByVal destination As FileSystemItem, ByVal replaceExistingFiles As Boolean) As FileSystemItem
            Dim target As FileSystemItem = CopyTo(events, userData, destination, replaceExistingFiles)
            Remove(events, userData)
            Return target
        End Function
    End Class
End Namespace
