''' <summary>
''' The corrections of bank details that the banks send (acmt.022 identification modification
''' advice, acmt.02z account switching report "flux 5" of the bank mobility): the account of a
''' customer moved from one IBAN and bank to another; the recipients of the direct debits (CORE
''' and B2B) and the beneficiaries of the transfers (SEPA and international) who had the old
''' account get the new one, with its bank, as the recipient screens change it.
''' </summary>
Partial Public Module Releve

    ''' <summary>
    ''' Integrates one modification of an acmt.022 (IntegrationCorrectionDomiciliation) or of an
    ''' acmt.02z (IntegrationCorrectionDomiciliationFlux5): see CorrigerDomiciliation.
    ''' </summary>
    Public Function IntegrationCorrectionDomiciliation(ByVal modif As acmt_022_001_02.IdentificationModification2) As Boolean
        Return CorrigerDomiciliation(modif.OrgnlPtyAndAcctId.Pty.Nm, modif.OrgnlPtyAndAcctId.Acct.IBAN, modif.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI,
                                     modif.UpdtdPtyAndAcctId.Acct.IBAN, modif.UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI, modif.UpdtdPtyAndAcctId.Agt.FinInstnId.Nm)
    End Function

    Public Function IntegrationCorrectionDomiciliationFlux5(ByVal modif As acmt_02z_001_01.IdentificationModification2) As Boolean
        Return CorrigerDomiciliation(modif.OrgnlPtyAndAcctId.Pty.Nm, modif.OrgnlPtyAndAcctId.Acct.IBAN, modif.OrgnlPtyAndAcctId.Agt.FinInstnId.BICFI,
                                     modif.UpdtdPtyAndAcctId.Acct.IBAN, modif.UpdtdPtyAndAcctId.Agt.FinInstnId.BICFI, modif.UpdtdPtyAndAcctId.Agt.FinInstnId.Nm)
    End Function

    ''' <summary>
    ''' A correction of bank details, which starts its own line of the formatted report (the file,
    ''' the original BIC and IBAN, its number, the new BIC and IBAN, as FormRapportMigration reads
    ''' them before the result and the messages that the job adds): applicable
    ''' only when it gives the original account's IBAN and BIC and the new IBAN (as the analysis of
    ''' the file counts them). Every recipient and beneficiary account with the original IBAN takes
    ''' the new one; their waiting operations too. False when it isn't applicable or no account had
    ''' the original IBAN.
    ''' </summary>
    Private Function CorrigerDomiciliation(ByVal strNom As String, ByVal strIbanDepart As String, ByVal strBicDepart As String, ByVal strIbanCible As String, ByVal strBicCible As String, ByVal strNomBanqueCible As String) As Boolean
        lstMessagesCourant.Clear()
        strNom = TransformeCStr(strNom)
        strIbanDepart = IbanRetour(strIbanDepart)
        strIbanCible = IbanRetour(strIbanCible)
        strBicDepart = TransformeCStr(strBicDepart).ToUpperInvariant()
        strLigneCouranteRapport = String.Join(";", Path.GetFileName(strFilePath), "", strBicDepart, strIbanDepart, intIndiceNotif + 1, TransformeCStr(strBicCible), strIbanCible, "")
        If IsEmpty(strIbanDepart) OrElse IsEmpty(strBicDepart) OrElse IsEmpty(strIbanCible) Then
            MessageRetourSepa("Correction de domiciliation" & If(IsEmpty(strNom), "", " de " & strNom) & " non applicable : compte d'origine ou nouveau compte incomplet")
            Return False
        End If
        Dim intNbComptes As Integer = 0
        Try
            For Each bdd As BaseDeDonnees.ListeBDD In {AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD}
                intNbComptes += CorrigerComptesRetour(bdd, True, strIbanDepart, strBicDepart, strIbanCible, strBicCible, strNomBanqueCible)
            Next
            For Each bdd As BaseDeDonnees.ListeBDD In {AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, AccesModules.ListeModule.ModuleVIRINT.BDD}
                intNbComptes += CorrigerComptesRetour(bdd, False, strIbanDepart, strBicDepart, strIbanCible, strBicCible, strNomBanqueCible)
            Next
        Catch ex As Exception
            AddErreurSev2ToLog("CorrigerDomiciliation > " & ex.Message)
            MessageRetourSepa("Erreur lors de la correction de domiciliation" & If(IsEmpty(strNom), "", " de " & strNom) & " : " & ex.Message)
            Return False
        End Try
        If intNbComptes = 0 Then
            MessageRetourSepa("Aucun destinataire ni bénéficiaire n'a le compte " & strIbanDepart & If(IsEmpty(strNom), "", " (" & strNom & ")"))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The correction in one base: recipients' accounts (DOMICILIATION_DESTINATAIRE) with
    ''' blnDestinataires, else beneficiaries' (DOMICILIATION_BENEFICIAIRE). The mandates in use
    ''' (RCUR) of a recipient whose bank changes (the first 8 characters of the BIC, or BIC and IBAN
    ''' together) keep the old BIC and go back to FRST; those whose IBAN alone changes keep the old
    ''' IBAN, so that the next direct debits carry the amendment. The waiting direct debits
    ''' (DEBIT_DIRECT) and SEPA credit transfers (CREDIT_TRANSFERT) of the account follow. The
    ''' number of accounts corrected.
    ''' </summary>
    Private Function CorrigerComptesRetour(ByVal bdd As BaseDeDonnees.ListeBDD, ByVal blnDestinataires As Boolean, ByVal strIbanDepart As String, ByVal strBicDepart As String, ByVal strIbanCible As String, ByVal strBicCible As String, ByVal strNomBanqueCible As String) As Integer
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(If(blnDestinataires,
                                                                    "SELECT DOD_CODE, DEST_RS FROM DOMICILIATION_DESTINATAIRE INNER JOIN DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST WHERE DOD_IBAN = @P1",
                                                                    "SELECT DOB_CODE, BENEF_RS FROM DOMICILIATION_BENEFICIAIRE INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF WHERE DOB_IBAN = @P1"),
                                                                 bdd, False, Nothing, -1, Nothing, ParametresReleve(strIbanDepart))
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return 0
        Dim strBic As String = strBicCible
        Dim strNomBanque As String = strNomBanqueCible
        Dim intIdBanque As Integer = IdBanqueRetour(bdd, strBic, strIbanCible, strNomBanque)
        If intIdBanque < 0 Then
            MessageRetourSepa("La banque " & strBic & " du compte " & strIbanCible & " n'a pas pu être créée")
            Return 0
        End If
        Dim blnChangementBanque As Boolean = CutString(strBic, 8) <> CutString(strBicDepart, 8) OrElse (strBic <> strBicDepart AndAlso strIbanCible <> strIbanDepart)
        Dim intNb As Integer = 0
        For Each dr As DataRow In dt.Rows
            Dim intCode As Integer = TransformeCInt(dr(0))
            If blnDestinataires Then
                If blnChangementBanque Then
                    BaseDeDonnees.ExecuterRequete("UPDATE MANDAT SET OLD_DEST_BIC = @P1, OLD_UPDATE_DEST_BIC = True, ETAT_MANDAT = 'FRST' WHERE DOD_CODE = @P2 AND ETAT_MANDAT = 'RCUR'", bdd, False, Nothing, True, -1, ParametresReleve(strBicDepart, intCode))
                ElseIf strIbanCible <> strIbanDepart Then
                    BaseDeDonnees.ExecuterRequete("UPDATE MANDAT SET OLD_DEST_IBAN = @P1, OLD_UPDATE_DEST_IBAN = True WHERE DOD_CODE = @P2 AND ETAT_MANDAT = 'RCUR'", bdd, False, Nothing, True, -1, ParametresReleve(strIbanDepart, intCode))
                End If
                If BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_DESTINATAIRE SET DOD_IBAN = @P1, ID_BANQUE = @P2, DOD_AGENCE = @P3 WHERE DOD_CODE = @P4", bdd, False, Nothing, True, -1, ParametresReleve(strIbanCible, intIdBanque, CutString(strNomBanque, 35), intCode)) < 1 Then Continue For
                BaseDeDonnees.ExecuterRequete("UPDATE DEBIT_DIRECT SET DD_IBAN = @P1, ID_BANQUE = @P2, DD_AGENCE = @P3, DD_BQE_NOM = @P4, DD_BQE_BIC = @P5 WHERE DOD_CODE = @P6 AND REDD_NUM IS NULL", bdd, False, Nothing, True, -1,
                                              ParametresReleve(strIbanCible, intIdBanque, CutString(strNomBanque, 35), CutString(strNomBanque, 70), strBic, intCode))
            Else
                If BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_IBAN = @P1, ID_BANQUE = @P2, DOB_AGENCE = @P3 WHERE DOB_CODE = @P4", bdd, False, Nothing, True, -1, ParametresReleve(strIbanCible, intIdBanque, CutString(strNomBanque, 35), intCode)) < 1 Then Continue For
                If bdd = AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD Then
                    BaseDeDonnees.ExecuterRequete("UPDATE CREDIT_TRANSFERT SET CT_IBAN = @P1, ID_BANQUE = @P2, CT_AGENCE = @P3, CT_BQE_NOM = @P4, CT_BQE_BIC = @P5 WHERE DOB_CODE = @P6 AND RECT_NUM IS NULL", bdd, False, Nothing, True, -1,
                                                  ParametresReleve(strIbanCible, intIdBanque, CutString(strNomBanque, 35), CutString(strNomBanque, 70), strBic, intCode))
                End If
            End If
            intNb += 1
            MessageRetourSepa(If(blnDestinataires, "Destinataire ", "Bénéficiaire ") & TransformeCStr(dr(1)) & " : compte " & strIbanDepart & " remplacé par " & strIbanCible)
        Next
        BaseDeDonnees.PurgeBddMemoire(bdd)
        Return intNb
    End Function

End Module
