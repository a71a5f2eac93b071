Partial Public Module General

    ' The bank of an IBAN or of a BIC in SE_SWIFT_BICPlusIBAN (BANQUE: IbanCountryCode,
    ' UniqueIbanNationalId, IbanBicCode, UniqueBicCode, InstitutionName, stored encrypted;
    ' TAILLE_CODE_BANQUE: CODE_PAYS, TAILLE, BankIdentifierPosition), as GetBicFromIban reads it.

    ''' <summary>
    ''' The RIB of a French IBAN: its 23 characters after the country code and the check digits
    ''' ("FR7630001007941234567890185" gives "30001007941234567890185"); "" for a shorter value.
    ''' </summary>
    Public Function getRibFromIBAN(ByVal strIban As String) As String
        Dim strCompte As String = TransformeCStr(strIban).Replace(" ", "")
        If strCompte.Length < 27 Then Return ""
        Return strCompte.Substring(4, 23)
    End Function

    ''' <summary>
    ''' The name of the bank of an IBAN: its national bank code, of the size and at the position
    ''' that TAILLE_CODE_BANQUE gives for its country (French IBANs: 5 characters after the check
    ''' digits). "" when the bank isn't known.
    ''' </summary>
    Public Function GetNomBankFromIban(ByVal strIban As String) As String
        Try
            Dim strCompte As String = TransformeCStr(strIban).Replace(" ", "").ToUpperInvariant
            If strCompte.Length < 5 Then Return ""
            Dim strPays As String = strCompte.Substring(0, 2)
            Dim intTaille As Integer = 5
            Dim intPosition As Integer = 4
            Dim drTaille As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT TAILLE, BankIdentifierPosition FROM TAILLE_CODE_BANQUE WHERE CODE_PAYS = @P1", ListeBDD.SWIFT_BICPlusIBAN, Nothing, False, -1, Nothing, ParametresBanque(strPays))
            If drTaille IsNot Nothing Then
                intTaille = TransformeCInt(drTaille("TAILLE"), 5D)
                ' The position of the table counts from 1.
                If strPays <> "FR" Then intPosition = TransformeCInt(drTaille("BankIdentifierPosition"), 5D) - 1
            End If
            If strCompte.Length < intPosition + intTaille Then Return ""
            Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT InstitutionName FROM BANQUE WHERE IbanCountryCode = @P1 AND UniqueIbanNationalId = @P2", ListeBDD.SWIFT_BICPlusIBAN, Nothing, False, -1, Nothing,
                                                                     ParametresBanque(Crypter(strPays), Crypter(strCompte.Substring(intPosition, intTaille))))
            If dr Is Nothing OrElse IsEmpty(dr(0)) Then Return ""
            Return DeCrypter(TransformeCStr(dr(0)))
        Catch ex As Exception
            AddErreurSev2ToLog("GetNomBankFromIban > " & ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The name of the bank of a BIC (of 8 or 11 characters, XXX for the head office); "" when
    ''' the BIC isn't known.
    ''' </summary>
    Public Function GetAgenceFromCodeBic(ByVal strBic As String) As String
        Try
            Dim strCode As String = TransformeCStr(strBic).Trim.ToUpperInvariant
            If strCode = "" Then Return ""
            Dim lstCodes As New List(Of String) From {strCode}
            If strCode.Length = 8 Then lstCodes.Add(strCode & "XXX")
            If strCode.Length = 11 AndAlso strCode.EndsWith("XXX") Then lstCodes.Add(strCode.Substring(0, 8))
            For Each strBicCherche As String In lstCodes
                Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT InstitutionName FROM BANQUE WHERE IbanBicCode = @P1 OR UniqueBicCode = @P2", ListeBDD.SWIFT_BICPlusIBAN, Nothing, False, -1, Nothing, ParametresBanque(Crypter(strBicCherche), Crypter(strBicCherche)))
                If dr IsNot Nothing AndAlso Not IsEmpty(dr(0)) Then Return DeCrypter(TransformeCStr(dr(0)))
            Next
        Catch ex As Exception
            AddErreurSev2ToLog("GetAgenceFromCodeBic > " & ex.Message)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Checks that a BIC is the one of an IBAN's bank: "" when they agree (on their first 8
    ''' characters); otherwise the reason, with strCodeBicFromIban set to the BIC that the reference
    ''' base gives for the IBAN (empty when it gives none). With blnBicObligatoire, a missing BIC is
    ''' a fault.
    ''' </summary>
    Public Function GeneralControlerBicIbanBDD(ByVal strIban As String, ByVal strBic As String, ByRef strCodeBicFromIban As String, Optional ByVal blnBicObligatoire As Boolean = False) As String
        strCodeBicFromIban = GetBicFromIban(strIban)
        If IsEmpty(strBic, True) Then Return If(blnBicObligatoire, "Le code BIC est obligatoire", "")
        If strCodeBicFromIban = "" Then Return "La banque de l'IBAN " & strIban & " est introuvable dans le référentiel"
        If strCodeBicFromIban.ToUpperInvariant.PadRight(8).Substring(0, 8) <> strBic.Trim.ToUpperInvariant.PadRight(8).Substring(0, 8) Then
            Return "Le code BIC " & strBic & " ne correspond pas à l'IBAN " & strIban & " (" & strCodeBicFromIban & ")"
        End If
        Return ""
    End Function

    ''' <summary>The code (DOS_CODE) of the company account of a RIB or an IBAN; Nothing when none (see GetDosCodeFromRibIban).</summary>
    Public Function GetDosCodeFromRIB(ByVal strRib As String) As String
        Return GetDosCodeFromRibIban(strRib)
    End Function

    ''' <summary>The name of the bank of a bank code, for the callers that don't want the BIC.</summary>
    Public Function GetBanqueFromCodeBanque(ByVal strCodeBanque As String) As String
        Dim strBic As String = ""
        Return GetBanqueFromCodeBanque(strCodeBanque, strBic)
    End Function

    ''' <summary>The branch of a bank code and a branch code, for the callers that don't want the BIC.</summary>
    Public Function GetAgenceFromCodeBanqueCodeGuichet(ByVal strCodeBanque As String, ByVal strCodeGuichet As String) As String
        Dim strBic As String = ""
        Return GetAgenceFromCodeBanqueCodeGuichet(strCodeBanque, strCodeGuichet, strBic)
    End Function

    ''' <summary>
    ''' IsEmpty of a text, also written strTexte.IsEmpty(True): True for Nothing and "" (and blanks
    ''' with blnTrim).
    ''' </summary>
    <Runtime.CompilerServices.Extension()>
    Public Function IsEmpty(ByVal strTexte As String, Optional ByVal blnTrim As Boolean = True) As Boolean
        Return IsEmpty(CObj(strTexte), blnTrim)
    End Function

End Module
