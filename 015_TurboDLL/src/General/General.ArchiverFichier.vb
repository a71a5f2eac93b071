Partial Public Module General

    ''' <summary>
    ''' Moves an integrated file into the archive folder strDossierArchivage (the ARCHIVES folder
    ''' beside it when none is given), made when absent; when the archive already holds a file of
    ''' that name, the name is dated. An error is written to the error log and leaves the file
    ''' where it was.
    ''' </summary>
    Public Sub archiverFichier(ByVal strCheminFichier As String, ByVal strDossierArchivage As String)
        Try
            If Not File.Exists(strCheminFichier) Then Return
            Dim strDossier As String = If(IsEmpty(strDossierArchivage), Path.Combine(Path.GetDirectoryName(strCheminFichier), "ARCHIVES"), strDossierArchivage)
            Directory.CreateDirectory(strDossier)
            Dim strCible As String = Path.Combine(strDossier, Path.GetFileName(strCheminFichier))
            If File.Exists(strCible) Then strCible = Path.Combine(strDossier, Path.GetFileNameWithoutExtension(strCheminFichier) & "_" & Now.ToString("yyyyMMddHHmmss") & Path.GetExtension(strCheminFichier))
            File.Move(strCheminFichier, strCible)
        Catch ex As Exception
            AddErreurSev2ToLog("archiverFichier " & strCheminFichier & " : " & ex.Message)
        End Try
    End Sub

End Module
