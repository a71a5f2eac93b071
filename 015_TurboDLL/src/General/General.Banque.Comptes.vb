Partial Public Module General

    ' The company accounts (DOMICILIATION_SOCIETE of SE_SOCW) looked for by a national account
    ' number, and what they say of themselves: their name, their bank and branch.

    ''' <summary>
    ''' The company account (DOS_CODE) of a national account number (BBAN: a French RIB, or the
    ''' account part of an IBAN of any country), in the currency given when there is one: the
    ''' account whose IBAN ends with it, or whose RIB (bank, branch, account number, key) is it. A
    ''' whole IBAN is found too. Nothing when no company account has it.
    ''' </summary>
    Public Function GetDosCodeFromBBAN(ByVal strBBAN As String, Optional ByVal strDevise As String = "") As String
        Dim dr As DataRow = CompteSocieteDuCompte(strBBAN, strDevise)
        If dr Is Nothing Then Return Nothing
        Return TransformeCStr(dr("DOS_CODE"), True)
    End Function

    ''' <summary>The name of the company account (DOS_INTITULE) of a RIB; "" when it is no company account.</summary>
    Public Function GetIntituleCompteFromRib(ByVal strRib As String) As String
        Return GetIntituleCompteFromRibIban(strRib)
    End Function

    ''' <summary>The name of the company account (DOS_INTITULE) of a RIB or an IBAN; "" when it is no company account.</summary>
    Public Function GetIntituleCompteFromRibIban(ByVal strRibIban As String, Optional ByVal strDevise As String = "") As String
        Dim dr As DataRow = CompteSocieteDuCompte(strRibIban, strDevise)
        If dr Is Nothing Then Return ""
        Return TransformeCStr(dr("DOS_INTITULE"), False, True)
    End Function

    ''' <summary>
    ''' The bank of a RIB: the bank that the company account of the RIB names (DOS_BANQUE); for a
    ''' RIB that is no company account, with blnAnnuaire, the bank of its bank code in the bank
    ''' directory (BPBQUEAG), else "".
    ''' </summary>
    Public Function GetBanqueFromRIB(ByVal strRib As String, Optional ByVal blnAnnuaire As Boolean = False) As String
        Dim dr As DataRow = CompteSocieteDuCompte(strRib, "")
        If dr IsNot Nothing AndAlso Not IsEmpty(dr("DOS_BANQUE")) Then Return TransformeCStr(dr("DOS_BANQUE"), False, True)
        If Not blnAnnuaire Then Return ""
        Dim strBic As String = ""
        Return TransformeCStr(GetBanqueFromCodeBanque(GetCodeBanqueFromRIB(NettoyerCompte(strRib)), strBic), False, True)
    End Function

    ''' <summary>
    ''' The branch of a RIB: the branch that the company account of the RIB names (DOS_AGENCE);
    ''' for a RIB that is no company account, with blnAnnuaire, the branch of its bank and branch
    ''' codes in the bank directory (BPBQUEAG), else "".
    ''' </summary>
    Public Function GetAgenceFromRIB(ByVal strRib As String, Optional ByVal blnAnnuaire As Boolean = False) As String
        Dim dr As DataRow = CompteSocieteDuCompte(strRib, "")
        If dr IsNot Nothing AndAlso Not IsEmpty(dr("DOS_AGENCE")) Then Return TransformeCStr(dr("DOS_AGENCE"), False, True)
        If Not blnAnnuaire Then Return ""
        Dim strCompte As String = NettoyerCompte(strRib)
        Return TransformeCStr(GetAgenceFromCodeBanqueCodeGuichet(GetCodeBanqueFromRIB(strCompte), GetCodeGuichetFromRIB(strCompte)), False, True)
    End Function

    ''' <summary>An account number without its blanks, in capitals.</summary>
    Private Function NettoyerCompte(ByVal strCompte As String) As String
        Return TransformeCStr(strCompte, False, True).Replace(" ", "").ToUpperInvariant()
    End Function

    ''' <summary>
    ''' The first company account (by DOS_CODE) of an IBAN, of the account part of an IBAN (BBAN)
    ''' or of a French RIB, in the currency given when there is one; Nothing when none.
    ''' </summary>
    Private Function CompteSocieteDuCompte(ByVal strCompte As String, ByVal strDevise As String) As DataRow
        Dim strCherche As String = NettoyerCompte(strCompte)
        If strCherche = "" Then Return Nothing
        Dim dt As DataTable = RecupererDonneesBase("SELECT DOS_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_DEVISE FROM DOMICILIATION_SOCIETE ORDER BY DOS_CODE", ListeBDD.SE_SOCW, False, Nothing, -1, Nothing, Nothing)
        If dt Is Nothing Then Return Nothing
        For Each dr As DataRow In dt.Rows
            If Not IsEmpty(strDevise) AndAlso TransformeCStr(dr("DOS_DEVISE")) <> strDevise Then Continue For
            Dim strIban As String = NettoyerCompte(TransformeCStr(dr("DOS_IBAN")))
            Dim strRib As String = TransformeCStr(dr("DOS_CB")) & TransformeCStr(dr("DOS_CG")) & TransformeCStr(dr("DOS_COMPTE")) & TransformeCStr(dr("DOS_CLERIB"))
            If (strIban <> "" AndAlso (strIban = strCherche OrElse (strIban.Length > 4 AndAlso strIban.Substring(4) = strCherche))) OrElse
               (strRib <> "" AndAlso strRib.ToUpperInvariant() = strCherche) Then Return dr
        Next
        Return Nothing
    End Function

End Module
