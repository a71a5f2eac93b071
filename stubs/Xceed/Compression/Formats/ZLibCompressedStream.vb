' Stand-in for Xceed.Compression.Formats.ZLibCompressedStream: a stream that compresses what is
' written to it, or decompresses what is read from it, in the zlib format (RFC 1950: a two-byte
' header, deflate data, the Adler-32 checksum of the data). The direction is set by the first
' Write or Read. Close ends the zlib data and closes the inner stream.
Imports Xceed.Compression

Namespace Xceed.Compression.Formats
    Public Class ZLibCompressedStream
        Inherits Stream

        Private Const AdlerModulus As UInteger = 65521UI

        Private ReadOnly mInner As Stream
        Private ReadOnly mMethod As CompressionMethod
        Private ReadOnly mLevel As CompressionLevel
        Private mDeflate As Global.System.IO.Compression.DeflateStream
        Private mWriting As Boolean
        Private mAdlerA As UInteger = 1UI
        Private mAdlerB As UInteger = 0UI
        Private mClosed As Boolean

        Public Sub New(ByVal inner As Stream)
            Me.New(inner, CompressionMethod.Deflated, CompressionLevel.Normal)
        End Sub

        Public Sub New(ByVal inner As Stream, ByVal method As CompressionMethod, ByVal level As CompressionLevel)
            If inner Is Nothing Then Throw New ArgumentNullException("inner")
            mInner = inner
            mMethod = method
            mLevel = level
        End Sub

        Public Overrides ReadOnly Property CanRead As Boolean
            Get
                Return Not mClosed AndAlso Not mWriting AndAlso mInner.CanRead
            End Get
        End Property

        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return Not mClosed AndAlso (mWriting OrElse mDeflate Is Nothing) AndAlso mInner.CanWrite
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property Length As Long
            Get
                Throw New NotSupportedException()
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Throw New NotSupportedException()
            End Get
            Set(ByVal value As Long)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            If mClosed Then Throw New ObjectDisposedException("ZLibCompressedStream")
            If mDeflate Is Nothing Then
                ' zlib header: method 8 (deflate) with a 32 KB window, the level as a hint, and a
                ' check value that makes CMF * 256 + FLG a multiple of 31.
                Dim systemLevel = LevelMapping.ToSystemLevel(mMethod, mLevel)
                Dim flevel As Integer
                Select Case systemLevel
                    Case Global.System.IO.Compression.CompressionLevel.NoCompression : flevel = 0
                    Case Global.System.IO.Compression.CompressionLevel.Fastest : flevel = 1
                    Case Else : flevel = 2
                End Select
                Dim cmf As Integer = &H78
                Dim flg As Integer = flevel << 6
                flg += (31 - (cmf * 256 + flg) Mod 31) Mod 31
                mInner.WriteByte(CByte(cmf))
                mInner.WriteByte(CByte(flg))
                mDeflate = New Global.System.IO.Compression.DeflateStream(mInner, systemLevel, True)
                mWriting = True
            ElseIf Not mWriting Then
                Throw New NotSupportedException("The stream is being read.")
            End If
            mDeflate.Write(buffer, offset, count)
            UpdateAdler(buffer, offset, count)
        End Sub

        Public Overrides Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
            If mClosed Then Throw New ObjectDisposedException("ZLibCompressedStream")
            If mDeflate Is Nothing Then
                Dim cmf As Integer = mInner.ReadByte()
                Dim flg As Integer = mInner.ReadByte()
                If cmf < 0 OrElse flg < 0 OrElse (cmf And &HF) <> 8 OrElse (cmf * 256 + flg) Mod 31 <> 0 Then
                    Throw New InvalidDataException("The data is not in the zlib format.")
                End If
                If (flg And &H20) <> 0 Then
                    Throw New InvalidDataException("zlib data that needs a preset dictionary is not supported.")
                End If
                mDeflate = New Global.System.IO.Compression.DeflateStream(mInner, Global.System.IO.Compression.CompressionMode.Decompress, True)
            ElseIf mWriting Then
                Throw New NotSupportedException("The stream is being written.")
            End If
            Return mDeflate.Read(buffer, offset, count)
        End Function

        Public Overrides Sub Flush()
            If mDeflate IsNot Nothing AndAlso mWriting Then mDeflate.Flush()
        End Sub

        Public Overrides Function Seek(ByVal offset As Long, ByVal origin As SeekOrigin) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub SetLength(ByVal value As Long)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not mClosed Then
                mClosed = True
                If mDeflate IsNot Nothing Then
                    ' Fermer le flux deflate écrit son dernier bloc ; la sum Adler-32 suit, poids
                    ' fort en tête.
                    mDeflate.Dispose()
                    If mWriting Then
                        Dim sum As UInteger = (mAdlerB << 16) Or mAdlerA
                        mInner.Write(New Byte() {CByte(sum >> 24), CByte((sum >> 16) And &HFFUI), CByte((sum >> 8) And &HFFUI), CByte(sum And &HFFUI)}, 0, 4)
                    End If
                End If
                mInner.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub UpdateAdler(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            For i As Integer = offset To offset + count - 1
                mAdlerA = (mAdlerA + buffer(i)) Mod AdlerModulus
                mAdlerB = (mAdlerB + mAdlerA) Mod AdlerModulus
            Next
        End Sub
    End Class
End Namespace
