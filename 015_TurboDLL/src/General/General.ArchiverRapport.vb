Partial Public Module General

    ''' <summary>
    ''' Puts the report of the last run (log\gstrFileNameRapportTSS beside the programs) aside in
    ''' log\Archives, its name dated (RapportDeConversion_20240131_142530.txt), so that the run
    ''' starting writes a new one; the formatted report (log\RapportFormate.txt, which the report
    ''' window of the run reads whole) is moved there the same way. Nothing happens when there is
    ''' no report.
    ''' </summary>
    Public Sub archiverRapport()
        Dim strDossier As String = Path.Combine(RepertoireProgramme(), "log", "Archives")
        Dim strFormate As String = Path.Combine(RepertoireProgramme(), "log", "RapportFormate.txt")
        If File.Exists(strFormate) Then
            Directory.CreateDirectory(strDossier)
            File.Copy(strFormate, Path.Combine(strDossier, "RapportFormate_" & Now.ToString("yyyyMMdd_HHmmss") & ".txt"), True)
            File.Delete(strFormate)
        End If
        Dim strRapport As String = Path.Combine(RepertoireProgramme(), "log", TSS.gstrFileNameRapportTSS)
        If Not File.Exists(strRapport) Then Return
        Directory.CreateDirectory(strDossier)
        File.Copy(strRapport, Path.Combine(strDossier, Path.GetFileNameWithoutExtension(strRapport) & "_" & Now.ToString("yyyyMMdd_HHmmss") & Path.GetExtension(strRapport)), True)
    End Sub

End Module
