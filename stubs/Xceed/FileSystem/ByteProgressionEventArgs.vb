' Stand-in for Xceed.FileSystem.ByteProgressionEventArgs: raised as the bytes of an operation are
' copied. UserData is the value given to the call; a handler may change it, and the next events
' of the same operation carry the new value.
Namespace Xceed.FileSystem
    Public Class ByteProgressionEventArgs
        Inherits EventArgs

        Private ReadOnly mAllFilesBytes As ProgressionInfo
        Private ReadOnly mTargetItem As FileSystemItem

        Friend Sub New(ByVal allFilesBytes As ProgressionInfo, ByVal targetItem As FileSystemItem, ByVal userData As Object)
            mAllFilesBytes = allFilesBytes
            mTargetItem = targetItem
            Me.UserData = userData
        End Sub

        Public ReadOnly Property AllFilesBytes As ProgressionInfo
            Get
                Return mAllFilesBytes
            End Get
        End Property

        Public ReadOnly Property TargetItem As FileSystemItem
            Get
                Return mTargetItem
            End Get
        End Property

        Public Property UserData As Object
    End Class
End Namespace
