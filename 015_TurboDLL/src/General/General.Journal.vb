Partial Public Module General

    ''' <summary>
    ''' Writes an error of the suite, dated, at the end of log\SEv2Erreur.log beside the programs
    ''' (the file that the messages of the suite send the user to).
    ''' </summary>
    Public Sub AddErreurSev2ToLog(ByVal strMessage As String)
        Try
            Dim strDossier As String = Path.Combine(RepertoireProgramme(), "log")
            Directory.CreateDirectory(strDossier)
            File.AppendAllText(Path.Combine(strDossier, "SEv2Erreur.log"), Now.ToString("dd/MM/yyyy HH:mm:ss") & " : " & strMessage & Environment.NewLine)
        Catch
            ' The log is the last resort: a log that can't be written stops nothing.
        End Try
    End Sub

End Module
