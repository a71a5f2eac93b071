Partial Public Module GestionDesFichiersIni

    ''' <summary>
    ''' Makes the settings file of the suite (bpeuro.ini beside the programs) when it is missing,
    ''' with its [GENERAL] section: the transmission by teletransmission (MediaUtilise 1) through
    ''' the program installed beside the suite (ETEBAC, read with no default of its own by the
    ''' transmission and the settings form) and no automatic backup folder (CheminSauvegardeAuto
    ''' empty: the settings form reads a missing one as a backup to a folder "-1"); every other
    ''' setting takes its default until the settings forms write it. True when the file is there
    ''' afterwards.
    ''' </summary>
    Public Function GestionFichiersIniCreerFichierINIBPeuro() As Boolean
        Try
            If Not File.Exists(gstrPathBPEuroIni) Then
                File.WriteAllText(gstrPathBPEuroIni, "[GENERAL]" & vbCrLf, Text.Encoding.ASCII)
                EcrireFichierINI(gstrPathBPEuroIni, "GENERAL", "MediaUtilise", "1")
                EcrireFichierINI(gstrPathBPEuroIni, "GENERAL", "ETEBAC", Path.Combine(RepertoireProgramme(), "Turbo_Teletransmission.exe"))
                EcrireFichierINI(gstrPathBPEuroIni, "GENERAL", "CheminSauvegardeAuto", "")
            End If
            Return File.Exists(gstrPathBPEuroIni)
        Catch ex As Exception
            General.AddErreurSev2ToLog("GestionFichiersIniCreerFichierINIBPeuro > " & gstrPathBPEuroIni & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
