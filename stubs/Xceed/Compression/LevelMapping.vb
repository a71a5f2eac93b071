' Part of the Xceed stand-in, with no counterpart in the library: turns a method and level of
' Xceed.Compression into the System.IO.Compression level that writes the data.
Namespace Xceed.Compression
    Friend Module LevelMapping
        Friend Function ToSystemLevel(ByVal method As CompressionMethod, ByVal level As CompressionLevel) As Global.System.IO.Compression.CompressionLevel
            If method = CompressionMethod.Stored OrElse level <= CompressionLevel.None Then
                Return Global.System.IO.Compression.CompressionLevel.NoCompression
            ElseIf level < CompressionLevel.Normal Then
                Return Global.System.IO.Compression.CompressionLevel.Fastest
            Else
                Return Global.System.IO.Compression.CompressionLevel.Optimal
            End If
        End Function
    End Module
End Namespace
