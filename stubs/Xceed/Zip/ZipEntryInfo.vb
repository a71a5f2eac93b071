' Part of the Xceed stand-in, with no counterpart in the library: one item of an archive, as it
' is written or waits to be written. Names use / and end with / for a folder; Source is the file
' whose data an item waiting to be written takes (Nothing for an item already written).
Imports Xceed.FileSystem

Namespace Xceed.Zip
    Friend Class ZipEntryInfo
        Friend ReadOnly Name As String
        Friend ReadOnly Length As Long
        Friend ReadOnly LastWriteTime As DateTime
        Friend ReadOnly Source As AbstractFile

        Friend Sub New(ByVal name As String, ByVal length As Long, ByVal lastWriteTime As DateTime, ByVal source As AbstractFile)
            Me.Name = name
            Me.Length = length
            Me.LastWriteTime = lastWriteTime
            Me.Source = source
        End Sub

        Friend ReadOnly Property IsFolder As Boolean
            Get
                Return Name.EndsWith("/")
            End Get
        End Property
    End Class
End Namespace
