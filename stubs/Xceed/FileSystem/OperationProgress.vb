' Part of the Xceed stand-in, with no counterpart in the library: copies the data of one
' operation and raises its progress events with the real byte and item counts, carrying UserData
' from one event to the next. A building operation (the writing of a zip archive) raises the
' BuildingZip events of ZipEvents, any other the ByteProgression and ItemProgression events.
Namespace Xceed.FileSystem
    Friend Class OperationProgress
        Private Const BufferSize As Integer = 65536

        Private ReadOnly mEvents As FileSystemEvents
        Private ReadOnly mBuilding As Boolean
        Private ReadOnly mTotalBytes As Long
        Private ReadOnly mTotalItems As Long
        Private mBytes As Long
        Private mItems As Long
        Private mUserData As Object

        Friend Sub New(ByVal events As FileSystemEvents, ByVal userData As Object, ByVal building As Boolean, ByVal totalBytes As Long, ByVal totalItems As Long)
            mEvents = events
            mUserData = userData
            mBuilding = building
            mTotalBytes = totalBytes
            mTotalItems = totalItems
        End Sub

        ' Copies source to target; an event follows each block written (none for an empty file).
        Friend Sub Copy(ByVal source As Stream, ByVal target As Stream, ByVal targetItem As FileSystemItem)
            Dim buffer(BufferSize - 1) As Byte
            Do
                Dim count As Integer = source.Read(buffer, 0, buffer.Length)
                If count <= 0 Then Exit Do
                target.Write(buffer, 0, count)
                mBytes += count
                If mEvents IsNot Nothing Then
                    Dim e As New ByteProgressionEventArgs(New ProgressionInfo(Math.Max(mTotalBytes, mBytes), mBytes), targetItem, mUserData)
                    If mBuilding Then
                        mEvents.RaiseBuildingByteProgression(e)
                    Else
                        mEvents.RaiseByteProgression(e)
                    End If
                    mUserData = e.UserData
                End If
            Loop
        End Sub

        Friend Sub ItemDone(ByVal currentItem As FileSystemItem)
            mItems += 1
            If mEvents Is Nothing Then Return
            Dim e As New ItemProgressionEventArgs(New ProgressionInfo(Math.Max(mTotalItems, mItems), mItems), currentItem, mUserData)
            If mBuilding Then
                mEvents.RaiseBuildingItemProgression(e)
            Else
                mEvents.RaiseItemProgression(e)
            End If
            mUserData = e.UserData
        End Sub
    End Class
End Namespace
