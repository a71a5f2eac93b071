Partial Public Module General

    ''' <summary>
    ''' A line of a formatted report (a tab-separated text file, CheminRapport): the values of its
    ''' columns (setInfos), whether the line went well (isCorrect) and its comments. The column
    ''' names (addEnTetes) are written first when the file is empty.
    ''' </summary>
    Public Class EntreeRapport

        ''' <summary>The report file (by default log\RapportFormate.txt beside the programs).</summary>
        Public Shared CheminRapport As String = Path.Combine(RepertoireProgramme(), "log", "RapportFormate.txt")

        Public isCorrect As Boolean = True
        Private _lstEnTetes As New List(Of String)
        Private _lstInfos As New List(Of String)
        Private ReadOnly _lstCommentaires As New List(Of String)

        ''' <summary>Starts a new report: the previous file is emptied.</summary>
        Public Shared Sub creerNouveau()
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(CheminRapport))
                File.WriteAllText(CheminRapport, "", Text.Encoding.GetEncoding(1252))
            Catch ex As Exception
                AddErreurSev2ToLog("EntreeRapport.creerNouveau > " & ex.Message)
            End Try
        End Sub

        Public Sub addEnTetes(ByVal lstEnTetes As IEnumerable(Of String))
            _lstEnTetes = New List(Of String)(lstEnTetes)
        End Sub

        ''' <summary>The values of the next line; its comments start again empty.</summary>
        Public Sub setInfos(ByVal lstInfos As IEnumerable(Of String))
            _lstInfos = New List(Of String)(lstInfos)
            _lstCommentaires.Clear()
        End Sub

        Public Sub ajouterCommentaire(ByVal strCommentaire As String)
            _lstCommentaires.Add(strCommentaire)
        End Sub

        ''' <summary>Appends the line: its values, 1 or 0 (isCorrect) and its comments joined by "|".</summary>
        Public Sub write()
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(CheminRapport))
                Dim lstLignes As New List(Of String)
                If _lstEnTetes.Count > 0 AndAlso (Not File.Exists(CheminRapport) OrElse New FileInfo(CheminRapport).Length = 0) Then
                    lstLignes.Add(String.Join(vbTab, _lstEnTetes.Concat({"Correct", "Commentaire"})))
                End If
                lstLignes.Add(String.Join(vbTab, _lstInfos.Concat({If(isCorrect, "1", "0"), String.Join("|", _lstCommentaires)})))
                File.AppendAllLines(CheminRapport, lstLignes, Text.Encoding.GetEncoding(1252))
            Catch ex As Exception
                AddErreurSev2ToLog("EntreeRapport.write > " & ex.Message)
            End Try
        End Sub

    End Class

End Module
