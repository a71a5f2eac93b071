Partial Public Module General

    ''' <summary>
    ''' Checks the length of an IBAN against the length its country gives (dtLongueurs: the
    ''' CODE_PAYS_EUROPE table of the reference base, FOR_CODE the country and FOR_LONGUEUR the
    ''' length): the message to show when it differs; Nothing when it fits, or when the country
    ''' (or the table) gives no length to check against.
    ''' </summary>
    Public Function GeneralControlerLongueurIban(ByVal strIban As String, ByVal dtLongueurs As DataTable) As String
        Dim strCompte As String = TransformeCStr(strIban, False, True).Replace(" ", "").ToUpperInvariant()
        If strCompte.Length < 2 OrElse dtLongueurs Is Nothing OrElse Not Char.IsLetter(strCompte(0)) Then Return Nothing
        Dim strPays As String = strCompte.Substring(0, 2)
        For Each dr As DataRow In dtLongueurs.Rows
            If TransformeCStr(dr("FOR_CODE"), False, True).ToUpperInvariant() <> strPays Then Continue For
            Dim intLongueur As Integer = TransformeCInt(dr("FOR_LONGUEUR"))
            If intLongueur > 0 AndAlso intLongueur <> strCompte.Length Then
                Return " " & Traduire("Longueur Iban incorrecte.") & " (" & strCompte.Length & " / " & intLongueur & ") "
            End If
            Return Nothing
        Next
        Return Nothing
    End Function

End Module
