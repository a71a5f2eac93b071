' Stand-in for the progression figures of Xceed.FileSystem's progress events (e.AllFilesBytes,
' e.AllItems): how many bytes or items an operation handles in all, and how many are done.
Namespace Xceed.FileSystem
    Public Class ProgressionInfo
        Private ReadOnly mTotal As Long
        Private ReadOnly mProcessed As Long

        Friend Sub New(ByVal total As Long, ByVal processed As Long)
            mTotal = total
            mProcessed = processed
        End Sub

        Public ReadOnly Property Total As Long
            Get
                Return mTotal
            End Get
        End Property

        Public ReadOnly Property Processed As Long
            Get
                Return mProcessed
            End Get
        End Property
    End Class
End Namespace
