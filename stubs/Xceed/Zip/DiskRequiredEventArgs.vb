' Stand-in for Xceed.Zip.DiskRequiredEventArgs: the request for another disk of an archive spanned
' over removable disks. The stand-in writes and reads archives in one piece, so it never asks.
Namespace Xceed.Zip
    Public Class DiskRequiredEventArgs
        Inherits EventArgs

        Private ReadOnly mDiskNumber As Integer

        Friend Sub New(ByVal diskNumber As Integer, ByVal userData As Object)
            mDiskNumber = diskNumber
            Me.UserData = userData
        End Sub

        Public Property Action As DiskRequiredAction = DiskRequiredAction.Fail

        Public ReadOnly Property DiskNumber As Integer
            Get
                Return mDiskNumber
            End Get
        End Property

        Public Property UserData As Object
    End Class
End Namespace
