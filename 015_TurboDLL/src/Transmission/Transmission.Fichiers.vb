Partial Public Module Transmission

    ''' <summary>
    ''' True when the file starts as an XML document: "&lt;?xml" within its first 10 characters (a
    ''' byte order mark doesn't count). False when it can't be read. Joined from 010's
    ''' Transmission.TypeFichierRemiseEtFormatage.vb, which the other programs call through TurboDLL.
    ''' </summary>
    Public Function isXML(ByVal StrPathFile As String) As Boolean
        Try
            Using StreamReader As StreamReader = New StreamReader(StrPathFile)
                Dim ChTampon(10) As Char
                StreamReader.ReadBlock(ChTampon, 0, 10)
                Return InStr(New String(ChTampon), "<?xml") <> 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
