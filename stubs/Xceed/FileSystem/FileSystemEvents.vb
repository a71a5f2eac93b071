' Stand-in for Xceed.FileSystem.FileSystemEvents: the object whose events report the progress of
' the copies it is passed to (CopyTo, MoveTo, GetFiles...). Handlers are joined with Handles or
' AddHandler; the events are raised on the thread that makes the call.
Namespace Xceed.FileSystem
    Public Class FileSystemEvents
        Public Event ByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
        Public Event ItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)

        Friend Sub RaiseByteProgression(ByVal e As ByteProgressionEventArgs)
            RaiseEvent ByteProgression(Me, e)
        End Sub

        Friend Sub RaiseItemProgression(ByVal e As ItemProgressionEventArgs)
            RaiseEvent ItemProgression(Me, e)
        End Sub

        ' Progress of the writing of a zip archive: only ZipEvents reports it.
        Friend Overridable Sub RaiseBuildingByteProgression(ByVal e As ByteProgressionEventArgs)
        End Sub

        Friend Overridable Sub RaiseBuildingItemProgression(ByVal e As ItemProgressionEventArgs)
        End Sub
    End Class
End Namespace
