' Stands in for the TSS server: one piece (Message) of a Tss_Xml message: its smartphones, its
' order id, the kind of its content and the content itself (XML in UTF-8, gzip when ZIP, Base64).
Public Class PieceTss
    Public Property Destinataires As String
    Public Property OrderId As String
    Public Property TypeDonnee As String
    Public Property Zip As Boolean
    Public Property OrderData As String

    ''' <summary>The content as XML.</summary>
    Public Function Contenu() As XElement
        Dim octets As Byte() = Convert.FromBase64String(OrderData)
        If Zip Then
            Using gz As New IO.Compression.GZipStream(New MemoryStream(octets), IO.Compression.CompressionMode.Decompress)
                Dim ms As New MemoryStream()
                gz.CopyTo(ms)
                octets = ms.ToArray()
            End Using
        End If
        Return XDocument.Parse(Text.Encoding.UTF8.GetString(octets).TrimStart(ChrW(&HFEFF))).Root
    End Function

    Public Shared Function Depuis(ByVal contenu As XElement, ByVal strTypeDonnee As String) As PieceTss
        Return New PieceTss With {.TypeDonnee = strTypeDonnee, .Zip = False, .OrderData = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(contenu.ToString()))}
    End Function
End Class
