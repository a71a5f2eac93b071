' Stand-in for Xceed.Zip.ZippedFile: a file inside a zip archive. Its FullName starts with a
' separator ("\Keys\a.p12" on Windows); copying into it adds or replaces the archive's item.
Imports Xceed.FileSystem

Namespace Xceed.Zip
    Public Class ZippedFile
        Inherits AbstractFile

        Private ReadOnly mArchive As ZipArchive
        Private ReadOnly mPath As String

        Friend Sub New(ByVal archive As ZipArchive, ByVal path As String)
            mArchive = archive
            mPath = path
        End Sub

        Public Overrides ReadOnly Property Name As String
            Get
                Return LastPart(mPath)
            End Get
        End Property

        Public Overrides ReadOnly Property FullName As String
            Get
                Return IO.Path.DirectorySeparatorChar & mPath.Replace("/"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Exists As Boolean
            Get
                Return mArchive.Find(mPath) IsNot Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property Size As Long
            Get
                Return Entry().Length
            End Get
        End Property

        Friend Overrides ReadOnly Property LastWriteTime As DateTime
            Get
                Return Entry().LastWriteTime
            End Get
        End Property

        Friend Overrides Function OpenRead() As Stream
            Return mArchive.OpenEntry(mPath)
        End Function

        Friend Overrides Sub Receive(ByVal source As AbstractFile, ByVal events As FileSystemEvents, ByVal userData As Object, ByVal replaceExistingFiles As Boolean)
            mArchive.QueueFile(mPath, source, replaceExistingFiles, events, userData)
        End Sub

        Friend Overrides Sub Remove(ByVal events As FileSystemEvents, ByVal userData As Object)
            mArchive.QueueRemoval(mPath, events, userData)
        End Sub

        Private Function Entry() As ZipEntryInfo
            Dim found As ZipEntryInfo = mArchive.Find(mPath)
            If found Is Nothing Then Throw New FileNotFoundException("The file " & FullName & " is not in the archive " & mArchive.HostedFullName & ".", FullName)
            Return found
        End Function
    End Class
End Namespace
