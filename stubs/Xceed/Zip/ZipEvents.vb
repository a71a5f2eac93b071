' Stand-in for Xceed.Zip.ZipEvents: the FileSystemEvents of zip operations, adding the progress of
' the writing of an archive (BuildingZipByteProgression, BuildingZipItemProgression: raised when
' an update is written, at EndUpdate or at once outside BeginUpdate/EndUpdate, with the user data
' of that call) and the DiskRequired request, which the stand-in never makes (see
' DiskRequiredEventArgs).
Imports Xceed.FileSystem

Namespace Xceed.Zip
    Public Class ZipEvents
        Inherits FileSystemEvents

        Public Event BuildingZipByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
        Public Event BuildingZipItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)
        Public Event DiskRequired(ByVal sender As Object, ByVal e As DiskRequiredEventArgs)

        Friend Overrides Sub RaiseBuildingByteProgression(ByVal e As ByteProgressionEventArgs)
            RaiseEvent BuildingZipByteProgression(Me, e)
        End Sub

        Friend Overrides Sub RaiseBuildingItemProgression(ByVal e As ItemProgressionEventArgs)
            RaiseEvent BuildingZipItemProgression(Me, e)
        End Sub
    End Class
End Namespace
