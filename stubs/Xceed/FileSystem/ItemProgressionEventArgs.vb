' Stand-in for Xceed.FileSystem.ItemProgressionEventArgs: raised when an item of an operation has
' been handled. AllItems.Processed counts the items done, this one included. UserData works as in
' ByteProgressionEventArgs.
Namespace Xceed.FileSystem
    Public Class ItemProgressionEventArgs
        Inherits EventArgs

        Private ReadOnly mAllItems As ProgressionInfo
        Private ReadOnly mCurrentItem As FileSystemItem

        Friend Sub New(ByVal allItems As ProgressionInfo, ByVal currentItem As FileSystemItem, ByVal userData As Object)
            mAllItems = allItems
            mCurrentItem = currentItem
            Me.UserData = userData
        End Sub

        Public ReadOnly Property AllItems As ProgressionInfo
            Get
                Return mAllItems
            End Get
        End Property

        Public ReadOnly Property CurrentItem As FileSystemItem
            Get
                Return mCurrentItem
            End Get
        End Property

        Public Property UserData As Object
    End Class
End Namespace
