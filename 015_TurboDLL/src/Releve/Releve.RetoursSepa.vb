''' <summary>
''' What the integrations of the SEPA returns (ThreadIntegrationRetourSepa: camt.054 rejects and
''' returns, credit transfers received, acmt.022 and acmt.02z corrections of bank details) share:
''' the messages of the operation being integrated, the company account a notification is for, its
''' amount, and the banks of the payers and beneficiaries (BANQUE of each base).
''' </summary>
Partial Public Module Releve

    ''' <summary>
    ''' A message of the operation being integrated: into its line of the formatted report
    ''' (lstMessagesCourant) and into the text report, prefixed by its place in the file as the
    ''' integration's own lines are.
    ''' </summary>
    Private Sub MessageRetourSepa(ByVal strTexte As String)
        lstMessagesCourant.Add(strTexte)
        lstRapport.AppendLine(Now.ToString & " - Remise n°" & intIndiceNotif & ", Lot n°" & intIndiceEntry & ", Opération n°" & intIndiceTransaction & " - " & strTexte)
    End Sub

    ''' <summary>
    ''' An error of the integration: a message of the operation, and the error box (intCode) the
    ''' first time only (blnErreur then stays True for the rest of the file).
    ''' </summary>
    Private Sub ErreurRetourSepa(ByVal strTexte As String, ByVal intCode As Integer, ByRef blnErreur As Boolean)
        MessageRetourSepa(strTexte)
        If Not blnErreur Then Alerte1.AlerteAfficherMessage(intCode, strTexte)
        blnErreur = True
    End Sub

    ''' <summary>An IBAN as the bases keep it: capitals, no blanks.</summary>
    Private Function IbanRetour(ByVal strIban As String) As String
        Return TransformeCStr(strIban, False, True).Replace(" ", "").ToUpperInvariant()
    End Function

    ''' <summary>
    ''' The company (SOC_CODE) of the company account of an IBAN (DOMICILIATION_SOCIETE), its
    ''' DOS_CODE in intDosCode; -1 when the account is unknown.
    ''' </summary>
    Private Function SocieteDuCompte(ByVal strIban As String, Optional ByRef intDosCode As Integer = -1) As Integer
        Dim strDosCode As String = GetDosCodeFromRibIban(IbanRetour(strIban))
        If IsEmpty(strDosCode) Then Return -1
        intDosCode = TransformeCInt(strDosCode)
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = @P1", AccesModules.ListeModule.ModuleSociete.BDD, Nothing, False, -1, Nothing, ParametresReleve(intDosCode))
        If dr Is Nothing OrElse IsDBNull(dr(0)) Then Return -1
        Return TransformeCInt(dr(0))
    End Function

    ''' <summary>
    ''' The amount of a transaction of a notification: its instructed amount, else its transaction
    ''' amount, else the entry's; strDevise its currency (EUR when none is given).
    ''' </summary>
    Private Function MontantRetour(ByVal entry As camt_054_001_02.ReportEntry2, ByVal txDtls As camt_054_001_02.EntryTransaction2, ByRef strDevise As String) As Decimal
        For Each montant As camt_054_001_02.ActiveOrHistoricCurrencyAndAmount In {txDtls.AmtDtls.InstdAmt.Amt, txDtls.AmtDtls.TxAmt.Amt, entry.Amt}
            If montant.Value <> 0D Then
                strDevise = If(IsEmpty(montant.Ccy), "EUR", montant.Ccy.Trim())
                Return montant.Value
            End If
        Next
        strDevise = "EUR"
        Return 0D
    End Function

    ''' <summary>The first line of the unstructured remittance information of a transaction ("" when none).</summary>
    Private Function LibelleRetour(ByVal txDtls As camt_054_001_02.EntryTransaction2) As String
        If txDtls.RmtInf.UstrdCollection.Count = 0 Then Return ""
        Return CutString(TransformeCStr(txDtls.RmtInf.UstrdCollection(0)), 140)
    End Function

    ''' <summary>
    ''' The bank of a BIC in the BANQUE table of a base, added when it isn't there: its id, its name
    ''' in strNomBanque (the bank's in the base, else the SWIFT directory's for the IBAN, else the
    ''' name given, else the BIC). Without BIC the directory's BIC of the IBAN is taken. -1 when the
    ''' bank can't be written.
    ''' </summary>
    Private Function IdBanqueRetour(ByVal bdd As BaseDeDonnees.ListeBDD, ByRef strBic As String, ByVal strIban As String, ByRef strNomBanque As String) As Integer
        Dim strBicAnnuaire As String = Nothing
        Dim strNomAnnuaire As String = Nothing
        Dim strAgence As String = Nothing
        GetBankFromIban(strIban, strBicAnnuaire, strNomAnnuaire, strAgence)
        If IsEmpty(strBic) Then strBic = TransformeCStr(strBicAnnuaire)
        strBic = TransformeCStr(strBic).ToUpperInvariant()
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT ID_BANQUE, BQE_NOM FROM BANQUE WHERE BQE_BIC = @P1 ORDER BY ID_BANQUE", bdd, Nothing, False, -1, Nothing, ParametresReleve(strBic))
        If dr IsNot Nothing Then
            strNomBanque = TransformeCStr(dr("BQE_NOM"))
            Return TransformeCInt(dr("ID_BANQUE"))
        End If
        If Not IsEmpty(strNomAnnuaire) Then strNomBanque = strNomAnnuaire
        If IsEmpty(strNomBanque) Then strNomBanque = strBic
        Dim strCodePays As String = If(strBic.Length >= 6, strBic.Substring(4, 2), CutString(IbanRetour(strIban), 2))
        If BaseDeDonnees.ExecuterRequete("INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES (@P1, @P2, @P3)", bdd, False, Nothing, True, -1, ParametresReleve(strCodePays, CutString(strNomBanque, 70), strBic)) < 1 Then Return -1
        Return BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
    End Function

End Module
