' Stand-in for Xceed.Compression.CompressionLevel: how hard the data is compressed, from 0 (none)
' to 9 (highest). Mapped onto System.IO.Compression.CompressionLevel where data is written.
Namespace Xceed.Compression
    Public Enum CompressionLevel
        None = 0
        Lowest = 1
        Normal = 6
        Highest = 9
        Level0 = 0
        Level1 = 1
        Level2 = 2
        Level3 = 3
        Level4 = 4
        Level5 = 5
        Level6 = 6
        Level7 = 7
        Level8 = 8
        Level9 = 9
    End Enum
End Namespace
