Partial Public Module General

    ''' <summary>
    ''' Moves an integrated statement file into the ARCHIVES folder beside it, its name dated when
    ''' the archive already holds one; "OK", else the error.
    ''' </summary>
    Public Function ArchiverReleve(ByVal strFichier As String) As String
        Try
            Dim strDossier As String = Path.Combine(Path.GetDirectoryName(strFichier), "ARCHIVES")
            Directory.CreateDirectory(strDossier)
            Dim strCible As String = Path.Combine(strDossier, Path.GetFileName(strFichier))
            If File.Exists(strCible) Then strCible = Path.Combine(strDossier, Path.GetFileNameWithoutExtension(strFichier) & "_" & Now.ToString("yyyyMMddHHmmss") & Path.GetExtension(strFichier))
            File.Move(strFichier, strCible)
            Return "OK"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Module
