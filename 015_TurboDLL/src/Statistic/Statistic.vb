Imports System.Xml.Serialization

''' <summary>
''' TurboDLL.Statistic: the statistics of use that the suite sends to the TSS server (TSSLinker
''' /statistic): for each data folder, what it holds (StatisticClient.Load), then one post of
''' them all (UploadStatistic).
''' </summary>
Partial Public Module Statistic

    ''' <summary>The statistics of the run, one entry a data folder.</summary>
    Public gCurrentStatistic As StatisticClient = Nothing

    ''' <summary>
    ''' Posts the statistics (their XML, root Statistiques) to the TSS server, which answers OK;
    ''' the outcome goes to the report.
    ''' </summary>
    Public Sub UploadStatistic()
        Try
            If gCurrentStatistic Is Nothing Then Return
            Dim ms As New MemoryStream()
            Using ecrivain As New StreamWriter(ms, New Text.UTF8Encoding(False), 4096, True)
                Dim xs As New XmlSerializer(GetType(StatisticClient))
                xs.Serialize(ecrivain, gCurrentStatistic)
            End Using
            Dim strErreur As String = Nothing
            Dim reponse As Net.WebResponse = Internet.PostDonnee(TSS.gstrServeurTSS, ms.ToArray(), strErreur)
            If reponse Is Nothing Then
                AddEntreeRapport("Envoi des statistiques impossible : " & strErreur, , True, True)
                Return
            End If
            Dim strReponse As String
            Using lecteur As New StreamReader(reponse.GetResponseStream())
                strReponse = lecteur.ReadToEnd().Trim()
            End Using
            reponse.Close()
            If strReponse = "OK" Then
                AddEntreeRapport("Statistiques envoyées (" & gCurrentStatistic.Dossiers.Count & " jeu" & Pluriel(gCurrentStatistic.Dossiers.Count, True) & " de bases)", , True)
            Else
                AddEntreeRapport("Statistiques refusées : " & strReponse & " (" & TSS.TraductionCodeErreur(strReponse) & ")", , True, True)
            End If
        Catch ex As Exception
            AddEntreeRapport("Problème lors de l'envoi des statistiques : " & ex.Message, , , True)
        End Try
    End Sub

End Module
