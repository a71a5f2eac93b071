Imports System.Data.SqlClient

Partial Public Module General

    ' The account and bank helpers: RIB parts, IBAN keys and checks, the company account of a RIB
    ' or an IBAN, the banks and branches of the reference bases. GeneralControlerIban is joined
    ' from 012 (Pivot.ConcatenationSDDEtGetICS.vb; 013's General.RapportEtControleBicIban.vb holds the same).

    ''' <summary>The request parameters @P1, @P2... of the values given.</summary>
    Private Function ParametresBanque(ByVal ParamArray valeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), If(valeurs(i), DBNull.Value)))
        Next
        Return lst
    End Function

    ''' <summary>The bank code of a French RIB (BBAN): characters 1 to 5.</summary>
    Public Function GetCodeBanqueFromRIB(ByVal strRib As String) As String
        Return Mid(TransformeCStr(strRib, False, False), 1, 5)
    End Function

    ''' <summary>The branch code (code guichet) of a French RIB: characters 6 to 10.</summary>
    Public Function GetCodeGuichetFromRIB(ByVal strRib As String) As String
        Return Mid(TransformeCStr(strRib, False, False), 6, 5)
    End Function

    ''' <summary>The account number of a French RIB: characters 11 to 21.</summary>
    Public Function GetNumeroDeCompteFromRIB(ByVal strRib As String) As String
        Return Mid(TransformeCStr(strRib, False, False), 11, 11)
    End Function

    ''' <summary>The key of a French RIB: characters 22 and 23.</summary>
    Public Function GetClefRibFromRIB(ByVal strRib As String) As String
        Return Mid(TransformeCStr(strRib, False, False), 22, 2)
    End Function

    ''' <summary>
    ''' Computes the two ISO 13616 mod-97 check digits for an IBAN-like string whose positions 3-4
    ''' are "00". Returns "22" unchanged when the computation throws, for example on input shorter
    ''' than four characters.
    ''' </summary>
    Public Function GeneralControlerIban(ByVal pValeur As String) As String
        Dim i As Integer
        Dim valeurCalcul As String
        Dim calcul As Integer = 0
        Dim longueur_compte As Integer
        Dim pSuiteCaractere As String
        Dim RetourValeur As String = "22"

        longueur_compte = Len(Trim(pValeur))
        Dim pValeur_Calcul As String

        Try
            'Controler les caractères spéciaux
            pValeur_Calcul = pValeur.Substring(4, (pValeur.Length - 4)) & pValeur.Substring(0, 4)
            valeurCalcul = ""
            For i = 1 To longueur_compte
                pSuiteCaractere = Mid(pValeur_Calcul, i, 1)

                If IsNumeric(pSuiteCaractere) = False Then
                    ' Letters become two-digit numbers (A=10 … Z=35), so "FR00" ends the string as
                    ' "152700".
                    valeurCalcul = valeurCalcul & (Asc(pSuiteCaractere) - 55).ToString
                Else
                    valeurCalcul = valeurCalcul & pSuiteCaractere
                End If
            Next

            ' The remainder is taken nine digits at a time so each chunk fits in an Integer:
            ' 999,999,999 is below 2,147,483,647. The remainder is at most two digits and is put
            ' back in front of the rest.
            While valeurCalcul.Length > 9
                calcul = CType(valeurCalcul.Substring(0, 9), Integer) Mod 97
                valeurCalcul = calcul & valeurCalcul.Substring(9)
            End While

            calcul = CType(valeurCalcul.Substring(0), Integer) Mod 97
            ' With "00" as placeholder digits, 98 minus the remainder gives the check digits,
            ' padded to two characters. For example, a remainder of 95 gives "03".
            RetourValeur = Format(98 - calcul, "00")

        Catch ex As Exception
            'La valeur IBAN fournie n'est pas numérique.
        End Try

        Return RetourValeur
    End Function

    ''' <summary>
    ''' The remark on an IBAN whose key is right: "" when there is none; a text starting with
    ''' "Le code banque" when its French bank code no longer exists (11907 and 13907, merged into
    ''' other banks), which blocks the account.
    ''' </summary>
    Public Function GeneralControlerValiditeIBAN(ByVal strIban As String) As String
        Dim strIbanNettoye As String = TransformeCStr(strIban, False, True).Replace(" ", "").ToUpperInvariant
        If strIbanNettoye.Length < 9 OrElse Not strIbanNettoye.StartsWith("FR") Then Return ""
        Dim strCodeBanque As String = strIbanNettoye.Substring(4, 5)
        Select Case strCodeBanque
            Case "11907", "13907"
                Return "Le code banque " & strCodeBanque & " n'existe plus : le compte doit être mis à jour."
        End Select
        Return ""
    End Function

    ''' <summary>The length of the IBANs of a country (ISO 13616 registry); 0 when unknown.</summary>
    Public Function GeneralGetLongueurIban(ByVal strCodePays As String) As Integer
        Select Case TransformeCStr(strCodePays, False, True).ToUpperInvariant
            Case "NO" : Return 15
            Case "BE" : Return 16
            Case "DK", "FI", "FO", "GL", "NL" : Return 18
            Case "MK", "SI" : Return 19
            Case "AT", "BA", "EE", "KZ", "LT", "LU", "XK" : Return 20
            Case "CH", "CR", "HR", "LI", "LV" : Return 21
            Case "BG", "BH", "DE", "GB", "GE", "IE", "ME", "RS", "VA" : Return 22
            Case "AE", "GI", "IL", "TL" : Return 23
            Case "AD", "CZ", "ES", "MD", "PK", "RO", "SA", "SE", "SK", "TN", "VG" : Return 24
            Case "PT" : Return 25
            Case "IS", "TR" : Return 26
            Case "FR", "GF", "GP", "MQ", "RE", "PF", "TF", "YT", "NC", "BL", "MF", "PM", "WF", "MC", "GR", "IT", "SM", "MR" : Return 27
            Case "AL", "AZ", "CY", "DO", "GT", "HU", "LB", "PL" : Return 28
            Case "BR", "PS", "QA" : Return 29
            Case "JO", "KW", "MU" : Return 30
            Case "MT" : Return 31
        End Select
        Return 0
    End Function

    ''' <summary>True for the countries of the European Economic Area (the EU, Iceland, Liechtenstein, Norway).</summary>
    Public Function isPaysEEE(ByVal strCodePays As String) As Boolean
        Select Case TransformeCStr(strCodePays, False, True).ToUpperInvariant
            Case "AT", "BE", "BG", "CY", "CZ", "DE", "DK", "EE", "ES", "FI", "FR", "GR", "HR", "HU", "IE", "IT",
                 "LT", "LU", "LV", "MT", "NL", "PL", "PT", "RO", "SE", "SI", "SK",
                 "GF", "GP", "MQ", "RE", "YT", "MF",
                 "IS", "LI", "NO"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Tells whether a BIC can be checked against the SWIFT directory (SWIFT_BICPlusIBAN, values
    ''' stored encrypted): Nothing when there is nothing to check (no IBAN, no BIC or NOTPROVIDED,
    ''' country or bank code length unknown); otherwise the BIC, with strErrMsg holding the message
    ''' when the IBAN's bank is missing from the directory ("" when it is there: the caller then
    ''' compares the BIC with the directory's). The directory is read from its base in both modes.
    ''' </summary>
    Public Function GeneralControlerBicIban(ByVal strIBAN As String, ByVal strBic As String, ByRef strErrMsg As String, Optional ByVal blnModeSansAcces As Boolean = False) As String
        strErrMsg = ""
        strIBAN = TransformeCStr(strIBAN, False, True)
        strBic = TransformeCStr(strBic, False, True)
        If strIBAN.Length <= 4 OrElse strBic = "" OrElse strBic = "NOTPROVIDED" Then Return Nothing
        Dim strCodePays As String = strIBAN.Substring(0, 2)

        Dim dtTaille As DataTable = RecupererDonneesBase("SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = @P1", ListeBDD.SWIFT_BICPlusIBAN, False, Nothing, -1, Nothing, ParametresBanque(strCodePays))
        If dtTaille Is Nothing OrElse dtTaille.Rows.Count = 0 Then Return Nothing
        Dim intTaille As Integer = TransformeCInt(dtTaille.Rows(0)("TAILLE"))
        Dim intPosition As Integer = TransformeCInt(dtTaille.Rows(0)("BankIdentifierPosition"), 5)
        If intTaille <= 0 OrElse strIBAN.Length < intPosition - 1 + intTaille Then Return Nothing
        Dim strCodeBanque As String = strIBAN.Substring(intPosition - 1, intTaille)

        Dim dtIban As DataTable = RecupererDonneesBase("SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = @P1 AND UniqueIbanNationalId = @P2", ListeBDD.SWIFT_BICPlusIBAN, False, Nothing, -1, Nothing, ParametresBanque(Crypter(strCodePays), Crypter(strCodeBanque)))
        If dtIban Is Nothing OrElse dtIban.Rows.Count = 0 Then
            strErrMsg = "Le code BIC est incohérent avec l'IBAN saisi (IBAN introuvable dans le référentiel)."
        End If
        Return strBic
    End Function

    ''' <summary>
    ''' The company account (DOS_CODE of DOMICILIATION_SOCIETE) of an IBAN or of a French RIB
    ''' (bank, branch and account number), in the currency given when there is one; Nothing when
    ''' there is none.
    ''' </summary>
    Public Function GetDosCodeFromRibIban(ByVal strRibIban As String, Optional ByVal strDevise As String = "") As String
        Dim strCompte As String = TransformeCStr(strRibIban, False, True).Replace(" ", "").ToUpperInvariant
        If strCompte = "" Then Return Nothing
        Dim strCondition As String
        Dim lstValeurs As New List(Of Object)
        If Char.IsLetter(strCompte(0)) Then
            strCondition = "DOS_IBAN = @P1"
            lstValeurs.Add(strCompte)
        Else
            strCondition = "DOS_CB = @P1 AND DOS_CG = @P2 AND DOS_COMPTE = @P3"
            lstValeurs.AddRange({GetCodeBanqueFromRIB(strCompte), GetCodeGuichetFromRIB(strCompte), GetNumeroDeCompteFromRIB(strCompte)})
        End If
        If Not IsEmpty(strDevise) Then
            strCondition &= " AND DOS_DEVISE = @P" & (lstValeurs.Count + 1)
            lstValeurs.Add(strDevise)
        End If
        Dim dr As DataRow = RecupererDonneesDataRow("SELECT DOS_CODE FROM DOMICILIATION_SOCIETE WHERE " & strCondition & " ORDER BY DOS_CODE", ListeBDD.SE_SOCW, Nothing, False, -1, Nothing, ParametresBanque(lstValeurs.ToArray()))
        If dr Is Nothing Then Return Nothing
        Return TransformeCStr(dr(0), True)
    End Function

    ''' <summary>GetDosCodeFromRibIban on the company accounts kept in memory.</summary>
    Public Function GetDosCodeFromRibIbanMemoire(ByVal strRibIban As String, Optional ByVal strDevise As String = "") As String
        Dim strCompte As String = TransformeCStr(strRibIban, False, True).Replace(" ", "").ToUpperInvariant
        If strCompte = "" Then Return Nothing
        If Not Char.IsLetter(strCompte(0)) Then Return GetDosCodeFromRIBMemoire(strCompte, strDevise)
        Return ChercherDosCodeMemoire(New Object() {strCompte}, New String() {"DOS_IBAN"}, strDevise)
    End Function

    ''' <summary>The company account of a French RIB (bank, branch, account number), from memory.</summary>
    Public Function GetDosCodeFromRIBMemoire(ByVal strRib As String, Optional ByVal strDevise As String = "") As String
        Dim strCompte As String = TransformeCStr(strRib, False, True).Replace(" ", "")
        Return ChercherDosCodeMemoire(New Object() {GetCodeBanqueFromRIB(strCompte), GetCodeGuichetFromRIB(strCompte), GetNumeroDeCompteFromRIB(strCompte)}, New String() {"DOS_CB", "DOS_CG", "DOS_COMPTE"}, strDevise)
    End Function

    ''' <summary>
    ''' The DOS_CODE of the first company account in memory whose fields hold the values (in the
    ''' currency given). An account not found is looked for once more after the accounts are read
    ''' again from their base, as one created since (by the converter) is not in memory yet.
    ''' </summary>
    Private Function ChercherDosCodeMemoire(ByVal valeurs As Object(), ByVal champs As String(), ByVal strDevise As String) As String
        For intEssai As Integer = 1 To 2
            For Each drv As DataRowView In RecupererDonneesBaseMemoire(valeurs, champs, ListeBDDMemoire.SE_SOC_DOMICILIATION)
                If IsEmpty(strDevise) OrElse TransformeCStr(drv("DOS_DEVISE")) = strDevise Then Return TransformeCStr(drv("DOS_CODE"), True)
            Next
            If intEssai = 1 Then BaseDeDonnees.InitialisationBase(ListeBDDMemoire.SE_SOC_DOMICILIATION, Nothing, Nothing, True)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The issuer number (NO_EMETTEUR.DOS_EMETTEUR: the ICS for SDD, the NNE for the old direct
    ''' debits) of a company account for an application ("SDD", "PREL"...); Nothing when none.
    ''' </summary>
    Public Function GetNumeroEmetteurFromDosCode(ByVal strDosCode As String, ByVal strApplication As String) As String
        If IsEmpty(strDosCode) Then Return Nothing
        Return TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, "DOS_EMETTEUR", New Object() {TransformeCInt(strDosCode), strApplication}, New String() {"DOS_CODE", "APPL_CODE"}), True, True)
    End Function

    ''' <summary>
    ''' The name of the bank of a bank code (BPBQUEAG, BANQUE; the codes are stored encrypted);
    ''' strBic receives its BIC. Nothing when the bank is unknown.
    ''' </summary>
    Public Function GetBanqueFromCodeBanque(ByVal strCodeBanque As String, ByRef strBic As String) As String
        Dim dr As DataRow = RecupererDonneesDataRow("SELECT NOM_BANQUE, BIC FROM BANQUE WHERE CODE_BANQUE = @P1", ListeBDD.BPBQUEAG, Nothing, False, -1, Nothing, ParametresBanque(Crypter(TransformeCStr(strCodeBanque))))
        If dr Is Nothing Then Return Nothing
        If IsEmpty(strBic) AndAlso Not IsEmpty(dr("BIC")) Then strBic = DeCrypter(TransformeCStr(dr("BIC"), False, True)).Trim
        Return TransformeCStr(dr("NOM_BANQUE"), False, True)
    End Function

    ''' <summary>
    ''' The name of the branch of a bank and branch code (BPBQUEAG, AGENCE.LIBELLE2_AGENCE);
    ''' strBic receives the BIC of the bank when it is still empty. Nothing when unknown.
    ''' </summary>
    Public Function GetAgenceFromCodeBanqueCodeGuichet(ByVal strCodeBanque As String, ByVal strCodeGuichet As String, ByRef strBic As String) As String
        Dim dr As DataRow = RecupererDonneesDataRow("SELECT LIBELLE2_AGENCE FROM AGENCE WHERE CODE_BANQUE = @P1 AND CODE_AGENCE = @P2", ListeBDD.BPBQUEAG, Nothing, False, -1, Nothing, ParametresBanque(Crypter(TransformeCStr(strCodeBanque)), Crypter(TransformeCStr(strCodeGuichet))))
        If IsEmpty(strBic) Then GetBanqueFromCodeBanque(strCodeBanque, strBic)
        If dr Is Nothing Then Return Nothing
        Return TransformeCStr(dr("LIBELLE2_AGENCE"), False, True)
    End Function

    ''' <summary>
    ''' The bank of an IBAN or a French RIB: strBic its BIC (from the SWIFT directory, else from
    ''' the bank base), strNomBanque the bank's name, strAgence the branch's name.
    ''' </summary>
    Public Sub GetBankFromIban(ByVal strRibIban As String, ByRef strBic As String, ByRef strNomBanque As String, ByRef strAgence As String)
        Dim strCompte As String = TransformeCStr(strRibIban, False, True).Replace(" ", "").ToUpperInvariant
        Dim strBBAN As String = If(strCompte.Length > 4 AndAlso Char.IsLetter(strCompte(0)), strCompte.Substring(4), strCompte)
        Dim strCodePays As String = If(strCompte.Length > 4 AndAlso Char.IsLetter(strCompte(0)), strCompte.Substring(0, 2), "FR")
        Dim dr As DataRow = RecupererDonneesDataRow("SELECT IbanBicCode FROM BANQUE WHERE IbanCountryCode = @P1 AND UniqueIbanNationalId = @P2", ListeBDD.SWIFT_BICPlusIBAN, Nothing, False, -1, Nothing, ParametresBanque(Crypter(strCodePays), Crypter(GetCodeBanqueFromRIB(strBBAN))))
        If dr IsNot Nothing Then strBic = DeCrypter(TransformeCStr(dr(0), False, True)).Trim
        Dim strBicBanque As String = strBic
        strNomBanque = GetBanqueFromCodeBanque(GetCodeBanqueFromRIB(strBBAN), strBicBanque)
        strAgence = GetAgenceFromCodeBanqueCodeGuichet(GetCodeBanqueFromRIB(strBBAN), GetCodeGuichetFromRIB(strBBAN), strBicBanque)
        If IsEmpty(strBic) Then strBic = strBicBanque
    End Sub

End Module
