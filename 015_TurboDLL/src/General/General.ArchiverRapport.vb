Partial Public Module General

    ''' <summary>
    ''' Puts the report of the last run (log\gstrFileNameRapportTSS beside the programs) aside in
    ''' log\Archives, its name dated (RapportDeConversion_20240131_142530.txt), so that the run
    ''' starting writes a new one. Nothing happens when there is no report.
    ''' </summary>
    Public Sub archiverRapport()
        Dim strRapport As String = Path.Combine(RepertoireProgramme(), "log", TSS.gstrFileNameRapportTSS)
        If Not File.Exists(strRapport) Then Return
        Dim strDossier As String = Path.Combine(RepertoireProgramme(), "log", "Archives")
        Directory.CreateDirectory(strDossier)
        File.Copy(strRapport, Path.Combine(strDossier, Path.GetFileNameWithoutExtension(strRapport) & "_" & Now.ToString("yyyyMMdd_HHmmss") & Path.GetExtension(strRapport)), True)
    End Sub

End Module
