Partial Public Module GestionDesFichiersIni

    ''' <summary>
    ''' Makes the settings file of the suite (bpeuro.ini beside the programs) when it is missing,
    ''' with its [GENERAL] section: every setting then takes its default until the settings forms
    ''' write it. True when the file is there afterwards.
    ''' </summary>
    Public Function GestionFichiersIniCreerFichierINIBPeuro() As Boolean
        Try
            If Not File.Exists(gstrPathBPEuroIni) Then File.WriteAllText(gstrPathBPEuroIni, "[GENERAL]" & vbCrLf, Text.Encoding.Default)
            Return File.Exists(gstrPathBPEuroIni)
        Catch ex As Exception
            General.AddErreurSev2ToLog("GestionFichiersIniCreerFichierINIBPeuro > " & gstrPathBPEuroIni & " : " & ex.Message)
            Return False
        End Try
    End Function

End Module
