Partial Public Module General

    ''' <summary>
    ''' A QXBAN (the account identifier of SEPAmail, written like an IBAN: country, key, account)
    ''' as the screens and reports show it: in capitals, in groups of four separated by a blank
    ''' ("FR7612345000010123456789012" gives "FR76 1234 5000 0101 2345 6789 012"); "" for nothing.
    ''' strIsoPays is the country of the account as the caller knows it: a QXBAN is written the same
    ''' way whatever its country.
    ''' </summary>
    Public Function GeneralFormaterQXBAN(ByVal strQXBAN As String, Optional ByVal strIsoPays As String = "") As String
        Dim strCompte As String = TransformeCStr(strQXBAN, False, True).Replace(" ", "").ToUpperInvariant()
        Dim lstGroupes As New List(Of String)
        For intDebut As Integer = 0 To strCompte.Length - 1 Step 4
            lstGroupes.Add(strCompte.Substring(intDebut, Math.Min(4, strCompte.Length - intDebut)))
        Next
        Return String.Join(" ", lstGroupes)
    End Function

    ''' <summary>The country of a QXBAN (or an IBAN): its first two letters, in capitals; "" when it doesn't start with a country.</summary>
    Public Function GetCodePaysFromQXBAN(ByVal strQXBAN As String) As String
        Dim strCompte As String = TransformeCStr(strQXBAN, False, True).Replace(" ", "").ToUpperInvariant()
        If strCompte.Length < 2 OrElse Not Char.IsLetter(strCompte(0)) OrElse Not Char.IsLetter(strCompte(1)) Then Return ""
        Return strCompte.Substring(0, 2)
    End Function

End Module
