' Part of the Xceed stand-in, with no counterpart in the library: a read-only view of the first
' bytes of an archive file, up to the end of its end-of-central-directory record, so that bytes
' written after the zip data (the backups' trailer) are neither seen nor touched.
Namespace Xceed.Zip
    Friend Class ZipBoundedStream
        Inherits Stream

        Private ReadOnly mInner As Stream
        Private ReadOnly mLength As Long

        Friend Sub New(ByVal inner As Stream, ByVal length As Long)
            mInner = inner
            mLength = length
            mInner.Position = 0
        End Sub

        Public Overrides ReadOnly Property CanRead As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Return mLength
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Return mInner.Position
            End Get
            Set(ByVal value As Long)
                If value < 0 Then Throw New ArgumentOutOfRangeException("value")
                mInner.Position = value
            End Set
        End Property

        Public Overrides Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
            Dim left As Long = mLength - mInner.Position
            If left <= 0 Then Return 0
            Return mInner.Read(buffer, offset, CInt(Math.Min(count, left)))
        End Function

        Public Overrides Function Seek(ByVal offset As Long, ByVal origin As SeekOrigin) As Long
            Select Case origin
                Case SeekOrigin.Current : Position = mInner.Position + offset
                Case SeekOrigin.End : Position = mLength + offset
                Case Else : Position = offset
            End Select
            Return Position
        End Function

        Public Overrides Sub Flush()
        End Sub

        Public Overrides Sub SetLength(ByVal value As Long)
            Throw New NotSupportedException()
        End Sub

        Public Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mInner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
