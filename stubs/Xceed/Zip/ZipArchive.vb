' Stand-in for Xceed.Zip.ZipArchive: a zip archive held in a file, and the root folder of its
' items. Between BeginUpdate and EndUpdate the changes (files copied in, folders created, files
' moved out) wait, and EndUpdate writes them all at once; outside them each change is written at
' once. Writing builds the new archive beside the old one with System.IO.Compression, then puts
' it in its place; an update that changes nothing leaves the file as it is. Reading stops at the
' end of the zip data, so bytes written after it (the backups' trailer) are allowed and kept.
' The passwords are kept but not used: the code writes no encrypted archive.
Imports Xceed.Compression
Imports Xceed.FileSystem
Imports SystemZip = System.IO.Compression

Namespace Xceed.Zip
    Public Class ZipArchive
        Inherits ZippedFolder

        Private Const EndRecordSize As Integer = 22
        Private Const EndRecordSearch As Integer = 1048576

        Private ReadOnly mHost As AbstractFile
        Private ReadOnly mAdded As New List(Of ZipEntryInfo)
        Private ReadOnly mRemoved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private mUpdateLevel As Integer
        Private mDiskNumber As Integer

        Public Sub New(ByVal zipFile As AbstractFile)
            MyBase.New()
            If zipFile Is Nothing Then Throw New ArgumentNullException("zipFile")
            mHost = zipFile
        End Sub

        Public Property DefaultEncryptionPassword As String = ""
        Public Property DefaultDecryptionPassword As String = ""
        Public Property DefaultCompressionLevel As CompressionLevel = CompressionLevel.Normal
        Public Property DefaultCompressionMethod As CompressionMethod = CompressionMethod.Deflated
        Public Property AllowSpanning As Boolean

        Friend Overrides ReadOnly Property Archive As ZipArchive
            Get
                Return Me
            End Get
        End Property

        Public Overrides ReadOnly Property Exists As Boolean
            Get
                Return mHost.Exists
            End Get
        End Property

        ' The full name of the archive's root folder with its host: the full name of the file
        ' that holds the archive, followed by the root's own name (a separator).
        Public ReadOnly Property HostedFullName As String
            Get
                Return mHost.FullName & FullName
            End Get
        End Property

        ' The number of the disk that holds the end of the archive, as Refresh read it (0 for an
        ' archive in one piece).
        Public ReadOnly Property DiskNumber As Integer
            Get
                Return mDiskNumber
            End Get
        End Property

        Public Sub Refresh()
            mDiskNumber = 0
            If Not HasData() Then Return
            Using stream As New FileStream(HostPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim record As Byte() = ReadEndRecord(stream, Nothing)
                mDiskNumber = record(4) Or (CInt(record(5)) << 8)
            End Using
        End Sub

        Public Sub BeginUpdate(ByVal events As ZipEvents, ByVal userData As Object)
            mUpdateLevel += 1
        End Sub

        Public Sub EndUpdate(ByVal events As ZipEvents, ByVal userData As Object)
            If mUpdateLevel = 0 Then Throw New InvalidOperationException("EndUpdate was called without BeginUpdate.")
            mUpdateLevel -= 1
            If mUpdateLevel = 0 Then Commit(events, userData)
        End Sub

        ' An item name of the archive: / as separator, none at the start.
        Friend Shared Function EntryName(ByVal name As String) As String
            Return name.Replace("\"c, "/"c).TrimStart("/"c)
        End Function

        ' The items as they are now: those written, less those removed, with those waiting.
        Friend Function Entries() As List(Of ZipEntryInfo)
            Dim result As New List(Of ZipEntryInfo)
            If HasData() Then
                Using archive As SystemZip.ZipArchive = OpenForReading()
                    For Each entry As SystemZip.ZipArchiveEntry In archive.Entries
                        Dim name As String = EntryName(entry.FullName)
                        If name <> "" AndAlso Not mRemoved.Contains(name) Then
                            result.Add(New ZipEntryInfo(name, entry.Length, entry.LastWriteTime.DateTime, Nothing))
                        End If
                    Next
                End Using
            End If
            result.AddRange(mAdded)
            Return result
        End Function

        Friend Function Find(ByVal name As String) As ZipEntryInfo
            Return Entries().Find(Function(e) String.Equals(e.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function OpenEntry(ByVal name As String) As Stream
            Dim waiting As ZipEntryInfo = mAdded.FindLast(Function(e) String.Equals(e.Name, name, StringComparison.OrdinalIgnoreCase))
            If waiting IsNot Nothing AndAlso waiting.Source IsNot Nothing Then Return waiting.Source.OpenRead()
            If HasData() AndAlso Not mRemoved.Contains(name) Then
                Dim archive As SystemZip.ZipArchive = OpenForReading()
                For Each entry As SystemZip.ZipArchiveEntry In archive.Entries
                    If String.Equals(EntryName(entry.FullName), name, StringComparison.OrdinalIgnoreCase) Then
                        Try
                            Return New ZipEntryStream(entry.Open(), archive)
                        Catch
                            archive.Dispose()
                            Throw
                        End Try
                    End If
                Next
                archive.Dispose()
            End If
            Throw New FileNotFoundException("The item " & name & " is not in the archive " & mHost.FullName & ".", name)
        End Function

        Friend Sub QueueFile(ByVal name As String, ByVal source As AbstractFile, ByVal replaceExistingFiles As Boolean, ByVal events As FileSystemEvents, ByVal userData As Object)
            Dim existing As ZipEntryInfo = Find(name)
            If existing IsNot Nothing Then
                If Not replaceExistingFiles Then
                    Throw New IOException("The item " & name & " already exists in the archive " & mHost.FullName & ".")
                End If
                mAdded.RemoveAll(Function(e) String.Equals(e.Name, name, StringComparison.OrdinalIgnoreCase))
                mRemoved.Add(name)
            End If
            mAdded.Add(New ZipEntryInfo(name, source.Size, source.LastWriteTime, source))
            If mUpdateLevel = 0 Then Commit(events, userData)
        End Sub

        Friend Sub QueueFolder(ByVal name As String)
            mAdded.Add(New ZipEntryInfo(name, 0, DateTime.Now, Nothing))
            If mUpdateLevel = 0 Then Commit(Nothing, Nothing)
        End Sub

        Friend Sub QueueRemoval(ByVal name As String, ByVal events As FileSystemEvents, ByVal userData As Object)
            mAdded.RemoveAll(Function(e) String.Equals(e.Name, name, StringComparison.OrdinalIgnoreCase))
            mRemoved.Add(name)
            If mUpdateLevel = 0 Then Commit(events, userData)
        End Sub

        ' Writes an archive without items where there is no file yet.
        Friend Sub CreateEmpty()
            If Exists Then Return
            Dim folder As String = Path.GetDirectoryName(HostPath)
            If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
            Using output As New FileStream(HostPath, FileMode.CreateNew, FileAccess.Write), archive As New SystemZip.ZipArchive(output, SystemZip.ZipArchiveMode.Create)
            End Using
        End Sub

        ' Writes the waiting changes: the items kept, then the items added in their order, raising
        ' the BuildingZip events for the files added.
        Private Sub Commit(ByVal events As FileSystemEvents, ByVal userData As Object)
            If mAdded.Count = 0 AndAlso mRemoved.Count = 0 Then Return
            Try
                Dim target As String = HostPath
                Dim totalBytes As Long = 0
                Dim totalItems As Long = 0
                For Each added As ZipEntryInfo In mAdded
                    If Not added.IsFolder Then
                        totalBytes += added.Length
                        totalItems += 1
                    End If
                Next
                Dim progress As New OperationProgress(events, userData, True, totalBytes, totalItems)
                Dim level As SystemZip.CompressionLevel = LevelMapping.ToSystemLevel(DefaultCompressionMethod, DefaultCompressionLevel)
                Dim folder As String = Path.GetDirectoryName(target)
                If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
                Dim temporary As String = target & "." & Guid.NewGuid().ToString("N") & ".tmp"
                Try
                    Using output As New FileStream(temporary, FileMode.CreateNew, FileAccess.Write), built As New SystemZip.ZipArchive(output, SystemZip.ZipArchiveMode.Create)
                        If HasData() Then
                            Using previous As SystemZip.ZipArchive = OpenForReading()
                                For Each entry As SystemZip.ZipArchiveEntry In previous.Entries
                                    Dim name As String = EntryName(entry.FullName)
                                    If name = "" OrElse mRemoved.Contains(name) Then Continue For
                                    Dim copy As SystemZip.ZipArchiveEntry = built.CreateEntry(name, level)
                                    copy.LastWriteTime = entry.LastWriteTime
                                    If Not name.EndsWith("/") Then
                                        Using input As Stream = entry.Open(), written As Stream = copy.Open()
                                            input.CopyTo(written)
                                        End Using
                                    End If
                                Next
                            End Using
                        End If
                        For Each added As ZipEntryInfo In mAdded
                            Dim entry As SystemZip.ZipArchiveEntry = built.CreateEntry(added.Name, level)
                            If added.LastWriteTime.Year >= 1980 AndAlso added.LastWriteTime.Year <= 2107 Then entry.LastWriteTime = New DateTimeOffset(added.LastWriteTime)
                            If Not added.IsFolder Then
                                Dim item As New ZippedFile(Me, added.Name)
                                Using input As Stream = added.Source.OpenRead(), written As Stream = entry.Open()
                                    progress.Copy(input, written, item)
                                End Using
                                progress.ItemDone(added.Source)
                            End If
                        Next
                    End Using
                    If File.Exists(target) Then File.Delete(target)
                    File.Move(temporary, target)
                Catch
                    If File.Exists(temporary) Then File.Delete(temporary)
                    Throw
                End Try
            Finally
                mAdded.Clear()
                mRemoved.Clear()
            End Try
        End Sub

        Private ReadOnly Property HostPath As String
            Get
                If Not TypeOf mHost Is DiskFile Then Throw New NotSupportedException("Only archives held in disk files are supported.")
                Return mHost.FullName
            End Get
        End Property

        Private Function HasData() As Boolean
            Return File.Exists(HostPath) AndAlso New FileInfo(HostPath).Length > 0
        End Function

        ' Opens the archive for reading, through a stream that ends with its zip data.
        Private Function OpenForReading() As SystemZip.ZipArchive
            Dim stream As New FileStream(HostPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Try
                Dim zipEnd As Long
                ReadEndRecord(stream, zipEnd)
                Return New SystemZip.ZipArchive(New ZipBoundedStream(stream, zipEnd), SystemZip.ZipArchiveMode.Read, False)
            Catch
                stream.Dispose()
                Throw
            End Try
        End Function

        ' Finds the end-of-central-directory record, searching back from the end of the file
        ' past any bytes written after the zip data. Returns the record; zipEnd receives the
        ' position just after it and its comment.
        Private Function ReadEndRecord(ByVal stream As Stream, ByRef zipEnd As Long) As Byte()
            Dim length As Long = stream.Length
            Dim window As Integer = CInt(Math.Min(length, EndRecordSearch))
            Dim buffer(window - 1) As Byte
            stream.Position = length - window
            Dim read As Integer = 0
            While read < window
                Dim count As Integer = stream.Read(buffer, read, window - read)
                If count <= 0 Then Exit While
                read += count
            End While
            For i As Integer = window - EndRecordSize To 0 Step -1
                If buffer(i) <> &H50 OrElse buffer(i + 1) <> &H4B OrElse buffer(i + 2) <> 5 OrElse buffer(i + 3) <> 6 Then Continue For
                Dim position As Long = length - window + i
                Dim commentLength As Long = buffer(i + 20) Or (CLng(buffer(i + 21)) << 8)
                Dim directorySize As Long = BitConverter.ToUInt32(buffer, i + 12)
                Dim directoryOffset As Long = BitConverter.ToUInt32(buffer, i + 16)
                If position + EndRecordSize + commentLength > length Then Continue For
                If directoryOffset <> &HFFFFFFFFL AndAlso directoryOffset + directorySize > position Then Continue For
                zipEnd = position + EndRecordSize + commentLength
                Dim record(EndRecordSize - 1) As Byte
                Array.Copy(buffer, i, record, 0, EndRecordSize)
                Return record
            Next
            Throw New InvalidDataException("The file " & mHost.FullName & " is not a zip archive.")
        End Function
    End Class
End Namespace
