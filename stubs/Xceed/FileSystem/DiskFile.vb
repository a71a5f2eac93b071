' Stand-in for Xceed.FileSystem.DiskFile: a file on disk. Copying into it creates its folder when
' missing, and keeps the source's last write time.
Namespace Xceed.FileSystem
    ''' <summary>
    ''' Wraps an absolute disk path; Receive streams the source through OperationProgress, one item
    ''' event after the bytes, and returns at once, raising nothing, when a DiskFile source has the
    ''' same path, case ignored.
    ''' </summary>
    Public Class DiskFile
        Inherits AbstractFile

        Private ReadOnly mPath As String

        Public Sub New(ByVal fullName As String)
            mPath = DiskPath(fullName)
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
                Return File.Exists(mPath)
            End Get
        End Property

        Public Overrides ReadOnly Property Size As Long
            Get
                Return New FileInfo(mPath).Length
            End Get
        End Property

        Friend Overrides ReadOnly Property LastWriteTime As DateTime
            Get
                Return File.GetLastWriteTime(mPath)
            End Get
        End Property

        Friend Overrides Function OpenRead() As Stream
            Return New FileStream(mPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Function

        Friend Overrides Sub Receive(ByVal source As AbstractFile, ByVal events As FileSystemEvents, ByVal userData As Object, ByVal replaceExistingFiles As Boolean)
            If TypeOf source Is DiskFile AndAlso String.Equals(source.FullName, mPath, StringComparison.OrdinalIgnoreCase) Then Return
            If File.Exists(mPath) AndAlso Not replaceExistingFiles Then
                Throw New IOException("The file " & mPath & " already exists.")
            End If
            Dim folder As String = Path.GetDirectoryName(mPath)
            If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
            Dim progress As New OperationProgress(events, userData, False, source.Size, 1)
            Using input As Stream = source.OpenRead(), output As New FileStream(mPath, FileMode.Create, FileAccess.Write, FileShare.None)
                progress.Copy(input, output, Me)
            End Using
            File.SetLastWriteTime(mPath, source.LastWriteTime)
            progress.ItemDone(source)
        End Sub

        Friend Overrides Sub Remove(ByVal events As FileSystemEvents, ByVal userData As Object)
            File.Delete(mPath)
        End Sub
    End Class
End Namespace
