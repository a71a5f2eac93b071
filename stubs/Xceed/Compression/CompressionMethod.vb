' Stand-in for Xceed.Compression.CompressionMethod: the way data is compressed. Values are the
' zip format's method numbers.
Namespace Xceed.Compression
    Public Enum CompressionMethod
        Stored = 0
        Deflated = 8
    End Enum
End Namespace
