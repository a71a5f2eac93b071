Imports Xceed.Compression.Formats
Imports System.IO

''' <summary>
''' Both Compression overloads write zlib Deflated data, the format Decompression reads back.
''' </summary>
Public Module Compress

    ''' <summary>
    ''' Compresser un fichier et le rapatrier dans un tableau d'octets
    ''' </summary>
    ''' <param name="FichierACompresser">Chemin complet du fichier à compresser</param>
    ''' <returns>Le fichier compressé rapatrié dans un tableau d'octets</returns>
    Public Function Compression(ByVal FichierACompresser As String) As Byte()

        Licenser.LicenseKey = "YOUR-XCEED-FORMATS-LICENSE-KEY"

        'On définit le fichier à compresser et sa destination (memoirestream)
        Dim FichierSource As New FileStream(FichierACompresser, FileMode.Open, FileAccess.Read)
        Dim DataOut As New MemoryStream

        'On compresse
        Dim format As Xceed.Compression.CompressionMethod
        format = Xceed.Compression.CompressionMethod.Deflated
        Dim Compressor As New ZLibCompressedStream(DataOut, format, Xceed.Compression.CompressionLevel.Normal)

        ' In VB the bound is the last index, so this buffer holds 32769 bytes.
        Dim Buffer(32768) As Byte
        Dim Nb As Integer = 0
        ' Read returns 0 only at end of file, so a short read does not end the loop; every chunk
        ' up to the end is compressed.
        Do
            Nb = FichierSource.Read(Buffer, 0, Buffer.Length)
            If Nb > 0 Then
                Compressor.Write(Buffer, 0, Nb)
            End If
        Loop While Nb <> 0

        FichierSource.Close()
        ' Close the compressor before ToArray so the remaining compressed data is written to
        ' DataOut; reading DataOut earlier would give incomplete output.
        Compressor.Close()

        'On retourne l'array
        Return DataOut.ToArray

    End Function

    ''' <summary>
    ''' Compresser un tableau d'octets
    ''' </summary>
    ''' <param name="bytesToCompress">Tableau d'octet à compresser</param>
    ''' <returns>Le tableau compressé</returns>
    Public Function Compression(ByVal bytesToCompress() As Byte) As Byte()

        Licenser.LicenseKey = "YOUR-XCEED-FORMATS-LICENSE-KEY"

        'On définit la destination (memorystream)
        Dim DataOut As New MemoryStream

        'On compresse
        Dim format As Xceed.Compression.CompressionMethod
        format = Xceed.Compression.CompressionMethod.Deflated
        Dim Compressor As New ZLibCompressedStream(DataOut, format, Xceed.Compression.CompressionLevel.Normal)

        ' The whole array is written in one call; passing Nothing throws on Length.
        Compressor.Write(bytesToCompress, 0, bytesToCompress.Length)
        Compressor.Close()

        'On retourne l'array
        Return DataOut.ToArray

    End Function

    ''' <summary>
    ''' Décompresser un tableau d'octets
    ''' </summary>
    ''' <returns>Le tableau décompressé</returns>
    Public Function Decompression(ByVal byteToDecompress() As Byte) As Byte()

        Licenser.LicenseKey = "YOUR-XCEED-FORMATS-LICENSE-KEY"
        Xceed.Compression.Licenser.LicenseKey = "YOUR-XCEED-COMPRESSION-LICENSE-KEY"


        'On alloue un stream avec ce qu'il faut décompresser
        Dim CompressedStream As New MemoryStream(byteToDecompress)
        'Et un stream pour stocker la décompression
        Dim DataOut As New MemoryStream

        'On définit le stream à décompresser
        Dim Compressor As New ZLibCompressedStream(CompressedStream)

        'On alloue un buffer pour un volume raisonnable de données (32k)
        Dim Buffer(32768) As Byte
        Dim Nb As Integer = 0

        'On lit le buffer
        Nb = Compressor.Read(Buffer, 0, Buffer.Length)

        ' A read of 0 marks the end of the decompressed data; each earlier chunk is appended in
        ' order.
        While Nb > 0
            'et tant qu'on a des données à lire => on les écrit sur le DataOut
            DataOut.Write(Buffer, 0, Nb)
            Nb = Compressor.Read(Buffer, 0, Buffer.Length)
        End While

        'Terminer !
        Compressor.Close()

        Return DataOut.ToArray
    End Function

End Module
