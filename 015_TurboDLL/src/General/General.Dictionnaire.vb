Partial Public Module General

    ''' <summary>
    ''' The dictionary of the language in use (SE_DICO): each French text of the screens with its
    ''' translation. Empty in French.
    ''' </summary>
    Private _dictionnaire As New Dictionary(Of String, String)(StringComparer.Ordinal)

    ''' <summary>
    ''' Fills the dictionary SE_DICO from the dictionary file of gstrLangueUtilisee: the *.DICO file
    ''' of the programs' folder whose name ends with that language code (Dico_ENG.DICO for "ENG"),
    ''' its DICO table holding TEXT_FR and TEXT_TRADUIT. In French, or without a file, it stays
    ''' empty and the texts show as written.
    ''' </summary>
    Public Sub GeneralConstruireDictionnaire()
        Dim dictionnaire As New Dictionary(Of String, String)(StringComparer.Ordinal)
        Dim strLangue As String = TransformeCStr(gstrLangueUtilisee).ToUpperInvariant()
        If strLangue <> "" AndAlso strLangue <> "FRA" AndAlso strLangue <> "-1" Then
            For Each strFichier As String In Directory.GetFiles(RepertoireProgramme(), "*.DICO")
                Dim strNom As String = Path.GetFileNameWithoutExtension(strFichier)
                If strNom.Length < 3 OrElse Not strNom.EndsWith(strLangue, StringComparison.OrdinalIgnoreCase) Then Continue For
                Try
                    Dim ds As New DataSet()
                    ds.ReadXml(strFichier)
                    If ds.Tables.Contains("DICO") Then
                        For Each dr As DataRow In ds.Tables("DICO").Rows
                            Dim strFrancais As String = TransformeCStr(dr("TEXT_FR"), False, False)
                            Dim strTraduit As String = TransformeCStr(dr("TEXT_TRADUIT"), False, False)
                            If strFrancais <> "" AndAlso strTraduit <> "" Then dictionnaire(strFrancais) = strTraduit
                        Next
                    End If
                Catch ex As Exception
                    AddErreurSev2ToLog("GeneralConstruireDictionnaire > " & strFichier & " : " & ex.Message)
                End Try
                Exit For
            Next
        End If
        _dictionnaire = dictionnaire
    End Sub

    ''' <summary>
    ''' A French text of the screens in the language in use: its translation from the dictionary,
    ''' else the text as written. Also written "texte".Traduire.
    ''' </summary>
    <Runtime.CompilerServices.Extension()>
    Public Function Traduire(ByVal strTexte As String) As String
        If String.IsNullOrEmpty(strTexte) Then Return strTexte
        Dim strTraduit As String = Nothing
        If _dictionnaire.TryGetValue(strTexte, strTraduit) Then Return strTraduit
        Return strTexte
    End Function

End Module
