' Stand-in for Xceed.Zip.ZippedFolder: a folder inside a zip archive ("Keys" gives the items
' "Keys/..."). Made from the archive's file and the folder's name, it works on an archive of its
' own; Create writes the folder's item into the archive when it is not there yet.
Imports Xceed.FileSystem

Namespace Xceed.Zip
    Public Class ZippedFolder
        Inherits AbstractFolder

        Private ReadOnly mArchive As ZipArchive
        Private ReadOnly mPath As String

        Public Sub New(ByVal zipFile As AbstractFile, ByVal name As String)
            Me.New(New ZipArchive(zipFile), FolderPath(name))
        End Sub

        ' The root folder of a ZipArchive.
        Friend Sub New()
            mPath = ""
        End Sub

        Friend Sub New(ByVal archive As ZipArchive, ByVal path As String)
            mArchive = archive
            mPath = path
        End Sub

        Friend Overridable ReadOnly Property Archive As ZipArchive
            Get
                Return mArchive
            End Get
        End Property

        Public Overrides ReadOnly Property Name As String
            Get
                Return LastPart(mPath.TrimEnd("/"c))
            End Get
        End Property

        Public Overrides ReadOnly Property FullName As String
            Get
                Return IO.Path.DirectorySeparatorChar & mPath.TrimEnd("/"c).Replace("/"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Exists As Boolean
            Get
                If mPath = "" Then Return Archive.Exists
                Return Archive.Entries().Exists(Function(e) e.Name.StartsWith(mPath, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Overrides Sub Create()
            If mPath = "" Then
                Archive.CreateEmpty()
            ElseIf Not Exists Then
                Archive.QueueFolder(mPath)
            End If
        End Sub

        Friend Overrides Function ChildFiles() As List(Of AbstractFile)
            Dim files As New List(Of AbstractFile)
            For Each entry As ZipEntryInfo In Archive.Entries()
                If Not entry.Name.StartsWith(mPath, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim rest As String = entry.Name.Substring(mPath.Length)
                If rest <> "" AndAlso Not rest.Contains("/") Then files.Add(New ZippedFile(Archive, entry.Name))
            Next
            Return files
        End Function

        Friend Overrides Function ChildFolders() As List(Of AbstractFolder)
            Dim names As New List(Of String)
            For Each entry As ZipEntryInfo In Archive.Entries()
                If Not entry.Name.StartsWith(mPath, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim rest As String = entry.Name.Substring(mPath.Length)
                Dim slash As Integer = rest.IndexOf("/"c)
                If slash <= 0 Then Continue For
                Dim name As String = rest.Substring(0, slash)
                If Not names.Exists(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase)) Then names.Add(name)
            Next
            Return names.Select(Function(n) CType(New ZippedFolder(Archive, mPath & n & "/"), AbstractFolder)).ToList()
        End Function

        Friend Overrides Function FileItem(ByVal name As String) As AbstractFile
            Return New ZippedFile(Archive, mPath & ZipArchive.EntryName(name))
        End Function

        Friend Overrides Function FolderItem(ByVal name As String) As AbstractFolder
            Return New ZippedFolder(Archive, mPath & FolderPath(name))
        End Function

        Friend Overrides Sub BeginBatch()
            Archive.BeginUpdate(Nothing, Nothing)
        End Sub

        Friend Overrides Sub EndBatch()
            Archive.EndUpdate(Nothing, Nothing)
        End Sub

        Private Shared Function FolderPath(ByVal name As String) As String
            Dim path As String = ZipArchive.EntryName(name).TrimEnd("/"c)
            Return If(path = "", "", path & "/")
        End Function
    End Class
End Namespace
