''' <summary>
''' The rejected and returned SEPA operations of a camt.054 (ThreadIntegrationRetourSepa, codes B3
''' and B4 for the direct debits, 12 for the credit transfers): each is generated again as a
''' waiting operation of the company of the account notified (no batch: REDD_NUM, RECT_NUM
''' empty), for its payer or beneficiary, who is created when the base doesn't know the IBAN.
''' </summary>
Partial Public Module Releve

    ''' <summary>
    ''' The sequence of a rejected direct debit (FRST, RCUR, FNAL, OOFF) as the bank gives it in
    ''' the additional information of the transaction ("SQTP FRST"); "" when it gives none.
    ''' </summary>
    Private Function SequenceRetour(ByVal txDtls As camt_054_001_02.EntryTransaction2) As String
        Dim strInfo As String = TransformeCStr(txDtls.AddtlTxInf).ToUpperInvariant()
        For Each strSequence As String In {"FRST", "RCUR", "FNAL", "OOFF"}
            If strInfo.Contains(strSequence) Then Return strSequence
        Next
        Return ""
    End Function

    ''' <summary>True when the bank rejected the operation before its settlement (/RTYP/RJCT), not a return after it.</summary>
    Private Function IsRejetAvantReglement(ByVal txDtls As camt_054_001_02.EntryTransaction2) As Boolean
        Return txDtls.RtrInf.AddtlInfCollection.Count > 0 AndAlso TransformeCStr(txDtls.RtrInf.AddtlInfCollection(0)) = "/RTYP/RJCT"
    End Function

    ''' <summary>The reason code of the reject or return (its ISO code, else the bank's own).</summary>
    Private Function MotifRetour(ByVal txDtls As camt_054_001_02.EntryTransaction2) As String
        Return TransformeCStr(If(IsEmpty(txDtls.RtrInf.Rsn.Cd), txDtls.RtrInf.Rsn.Prtry, txDtls.RtrInf.Rsn.Cd))
    End Function

    ''' <summary>
    ''' Integrates a rejected or returned SEPA direct debit (CORE, or B2B with blnB2B, each in its
    ''' base) of a camt.054: its payer is the recipient (DESTINATAIRE) whose account has the
    ''' debtor's IBAN; an unknown one is created when the user agrees, asked each time until he
    ''' gives his answer for the whole file (blnToujoursAjouter, blnJamaisAjouter), and counted in
    ''' intNbCreationDest. A waiting direct debit of the same amount, reference and mandate is then
    ''' made for him and counted in intNbFait. A first direct debit (FRST) rejected before its
    ''' settlement puts its mandate back to FRST, and the new one is a FRST too; otherwise the new
    ''' one takes the state of the mandate. The first error is shown (blnErreur), every one goes to
    ''' the report.
    ''' </summary>
    Public Sub IntegrationSDDRejete(ByVal notification As camt_054_001_02.AccountNotification2, ByVal entry As camt_054_001_02.ReportEntry2, ByVal txDtls As camt_054_001_02.EntryTransaction2, ByVal blnB2B As Boolean,
                                    ByRef blnErreur As Boolean, ByRef intNbCreationDest As Integer, ByRef intNbFait As Integer, ByRef blnToujoursAjouter As Boolean, ByRef blnJamaisAjouter As Boolean)
        Dim bdd As BaseDeDonnees.ListeBDD = If(blnB2B, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
        Dim strIban As String = IbanRetour(txDtls.RltdPties.DbtrAcct.Id.IBAN)
        Dim strNom As String = TransformeCStr(If(IsEmpty(txDtls.RltdPties.Dbtr.Nm), txDtls.RltdPties.UltmtDbtr.Nm, txDtls.RltdPties.Dbtr.Nm))
        If IsEmpty(strNom) Then strNom = strIban
        Dim strDevise As String = Nothing
        Dim decMontant As Decimal = MontantRetour(entry, txDtls, strDevise)
        Try
            Dim intSocCode As Integer = SocieteDuCompte(notification.Acct.Id.IBAN)
            If intSocCode < 0 Then
                ErreurRetourSepa("Le compte créancier " & notification.Acct.Id.IBAN & " n'est pas un compte de la Suite : prélèvement de " & strNom & " non intégré", 89120, blnErreur)
                Return
            End If
            If IsEmpty(strIban) Then
                ErreurRetourSepa("Le prélèvement rejeté de " & strNom & " ne donne pas l'IBAN du débiteur : non intégré", 89120, blnErreur)
                Return
            End If

            ' Le destinataire, par l'IBAN de son compte
            Dim drDest As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DESTINATAIRE.ID_DEST, DEST_CODE, DEST_RS, DEST_CODEPAYS, DOD_CODE, DOD_AGENCE, DOMICILIATION_DESTINATAIRE.ID_BANQUE FROM DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST WHERE DOD_IBAN = @P1 ORDER BY DOD_CODE",
                                                                          bdd, Nothing, False, -1, Nothing, ParametresReleve(strIban))
            If drDest Is Nothing Then
                If blnJamaisAjouter Then
                    MessageRetourSepa("Destinataire " & strNom & " (" & strIban & ") inconnu, non créé : prélèvement non intégré")
                    Return
                End If
                If Not blnToujoursAjouter Then
                    Dim blnAjouter As Boolean = Alerte1.AlerteAfficherMessage(69120, strNom, strIban) = MsgBoxResult.Yes
                    If Alerte1.AlerteAfficherMessage(69121) = MsgBoxResult.Yes Then
                        blnToujoursAjouter = blnAjouter
                        blnJamaisAjouter = Not blnAjouter
                    End If
                    If Not blnAjouter Then
                        MessageRetourSepa("Destinataire " & strNom & " (" & strIban & ") inconnu, non créé : prélèvement non intégré")
                        Return
                    End If
                End If
                drDest = CreerDestinataireRetour(bdd, intSocCode, strNom, strIban, txDtls.RltdAgts.DbtrAgt.FinInstnId.BIC, txDtls.RltdAgts.DbtrAgt.FinInstnId.Nm)
                If drDest Is Nothing Then
                    ErreurRetourSepa("Le destinataire " & strNom & " (" & strIban & ") n'a pas pu être créé : prélèvement non intégré", 89120, blnErreur)
                    Return
                End If
                intNbCreationDest += 1
                MessageRetourSepa("Destinataire " & strNom & " créé")
            End If

            ' Son mandat, et l'état du prélèvement à présenter de nouveau
            Dim strMandat As String = TransformeCStr(txDtls.Refs.MndtId)
            Dim drMandat As DataRow = If(IsEmpty(strMandat), Nothing, BaseDeDonnees.RecupererDonneesDataRow("SELECT ID_MANDAT, ETAT_MANDAT, MANDAT_DATE_SIGN FROM MANDAT WHERE MANDAT_REF = @P1 ORDER BY ID_MANDAT", bdd, Nothing, False, -1, Nothing, ParametresReleve(strMandat)))
            Dim strSequence As String = SequenceRetour(txDtls)
            Dim strEtat As String
            If strSequence = "FRST" AndAlso IsRejetAvantReglement(txDtls) Then
                strEtat = "FRST"
                If drMandat IsNot Nothing AndAlso TransformeCStr(drMandat("ETAT_MANDAT")) <> "FRST" Then
                    BaseDeDonnees.ExecuterRequete("UPDATE MANDAT SET ETAT_MANDAT = 'FRST' WHERE ID_MANDAT = @P1", bdd, False, Nothing, True, -1, ParametresReleve(drMandat("ID_MANDAT")))
                    MessageRetourSepa("Mandat " & strMandat & " remis à l'état FRST")
                End If
            ElseIf drMandat IsNot Nothing AndAlso Not IsEmpty(drMandat("ETAT_MANDAT")) Then
                strEtat = TransformeCStr(drMandat("ETAT_MANDAT"))
            Else
                strEtat = If(strSequence = "", "RCUR", strSequence)
            End If
            If drMandat Is Nothing Then MessageRetourSepa("Mandat " & If(IsEmpty(strMandat), "non renseigné", strMandat & " absent de la base"))

            ' Le prélèvement en attente
            Dim drBanque As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT BQE_NOM, BQE_CODEPAYS, BQE_BIC FROM BANQUE WHERE ID_BANQUE = @P1", bdd, Nothing, False, -1, Nothing, ParametresReleve(drDest("ID_BANQUE")))
            If BaseDeDonnees.ExecuterRequete("INSERT INTO DEBIT_DIRECT (SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, DD_RS, DD_DEST_CODEPAYS, DD_AGENCE, ID_BANQUE, DD_BQE_NOM, DD_BQE_CODEPAYS, DD_BQE_BIC, DD_IBAN, DD_MONTANT, DD_DEVISE, DD_REF_ID, DD_RI, " &
                                             "DD_MANDAT_REF, ID_MANDAT, DD_ETAT_MANDAT, DD_MANDAT_DATE_SIGN, DD_DEST_TYPE_JURIDIQUE) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11, @P12, @P13, @P14, @P15, @P16, @P17, @P18, @P19, @P20, @P21)",
                                             bdd, False, Nothing, True, -1,
                                             ParametresReleve(intSocCode, drDest("DOD_CODE"), drDest("DEST_CODE"), drDest("ID_DEST"), drDest("DEST_RS"), drDest("DEST_CODEPAYS"), drDest("DOD_AGENCE"), drDest("ID_BANQUE"),
                                                              If(drBanque Is Nothing, Nothing, drBanque("BQE_NOM")), If(drBanque Is Nothing, Nothing, drBanque("BQE_CODEPAYS")), If(drBanque Is Nothing, Nothing, drBanque("BQE_BIC")),
                                                              strIban, decMontant, strDevise, TransformeCStr(txDtls.Refs.EndToEndId), LibelleRetour(txDtls),
                                                              strMandat, If(drMandat Is Nothing, Nothing, drMandat("ID_MANDAT")), strEtat, If(drMandat Is Nothing, Nothing, drMandat("MANDAT_DATE_SIGN")), If(blnB2B, "B2B", "CORE"))) < 1 Then
                ErreurRetourSepa("Le prélèvement de " & strNom & " n'a pas pu être remis en attente", 89120, blnErreur)
                Return
            End If
            intNbFait += 1
            BaseDeDonnees.PurgeBddMemoire(bdd)
            Dim strMotif As String = MotifRetour(txDtls)
            MessageRetourSepa("Prélèvement de " & decMontant.ToString("0.00") & " " & strDevise & " remis en attente pour " & TransformeCStr(drDest("DEST_RS")) & If(IsEmpty(strMotif), "", " (motif " & strMotif & ")"))
        Catch ex As Exception
            AddErreurSev2ToLog("IntegrationSDDRejete > " & ex.Message)
            ErreurRetourSepa("Erreur lors de l'intégration du prélèvement rejeté de " & strNom & " : " & ex.Message, 89120, blnErreur)
        End Try
    End Sub

    ''' <summary>
    ''' A recipient of a direct debit base (DESTINATAIRE, its account DOMICILIATION_DESTINATAIRE with
    ''' its bank, its company SOCIETE_DESTINATAIRE) made from a payer of a return: its name as code
    ''' and company name, the country of its IBAN. Its row as the search by IBAN gives it; Nothing
    ''' when it can't be written.
    ''' </summary>
    Private Function CreerDestinataireRetour(ByVal bdd As BaseDeDonnees.ListeBDD, ByVal intSocCode As Integer, ByVal strNom As String, ByVal strIban As String, ByVal strBic As String, ByVal strNomBanque As String) As DataRow
        Dim intIdBanque As Integer = IdBanqueRetour(bdd, strBic, strIban, strNomBanque)
        If intIdBanque < 0 Then Return Nothing
        If BaseDeDonnees.ExecuterRequete("INSERT INTO DESTINATAIRE (DEST_CODE, DEST_RS, DEST_CODEPAYS) VALUES (@P1, @P2, @P3)", bdd, False, Nothing, True, -1, ParametresReleve(CutString(strNom, 35), CutString(strNom, 70), CutString(strIban, 2))) < 1 Then Return Nothing
        Dim intIdDest As Integer = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
        If BaseDeDonnees.ExecuterRequete("INSERT INTO DOMICILIATION_DESTINATAIRE (ID_DEST, ID_BANQUE, DOD_AGENCE, DOD_IBAN) VALUES (@P1, @P2, @P3, @P4)", bdd, False, Nothing, True, -1, ParametresReleve(intIdDest, intIdBanque, CutString(strNomBanque, 35), strIban)) < 1 Then Return Nothing
        If BaseDeDonnees.ExecuterRequete("INSERT INTO SOCIETE_DESTINATAIRE (SOC_CODE, ID_DEST) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresReleve(intSocCode, intIdDest)) < 1 Then Return Nothing
        Return BaseDeDonnees.RecupererDonneesDataRow("SELECT DESTINATAIRE.ID_DEST, DEST_CODE, DEST_RS, DEST_CODEPAYS, DOD_CODE, DOD_AGENCE, DOMICILIATION_DESTINATAIRE.ID_BANQUE FROM DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST WHERE DESTINATAIRE.ID_DEST = @P1",
                                                     bdd, Nothing, False, -1, Nothing, ParametresReleve(intIdDest))
    End Function

    ''' <summary>
    ''' Integrates a rejected or returned SEPA credit transfer of a camt.054: its beneficiary is the
    ''' one (BENEFICIAIRE) whose account has the creditor's IBAN, created when unknown
    ''' (intNbCreationBenefSCT); a waiting credit transfer of the same amount and reference is made
    ''' for him (intNbSCTFait). What fails goes to the report.
    ''' </summary>
    Public Sub IntegrationSCTRejete(ByVal notification As camt_054_001_02.AccountNotification2, ByVal entry As camt_054_001_02.ReportEntry2, ByVal txDtls As camt_054_001_02.EntryTransaction2)
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD
        Dim strIban As String = IbanRetour(txDtls.RltdPties.CdtrAcct.Id.IBAN)
        Dim strNom As String = TransformeCStr(If(IsEmpty(txDtls.RltdPties.Cdtr.Nm), txDtls.RltdPties.UltmtCdtr.Nm, txDtls.RltdPties.Cdtr.Nm))
        If IsEmpty(strNom) Then strNom = strIban
        Dim strDevise As String = Nothing
        Dim decMontant As Decimal = MontantRetour(entry, txDtls, strDevise)
        Try
            Dim intSocCode As Integer = SocieteDuCompte(notification.Acct.Id.IBAN)
            If intSocCode < 0 Then
                MessageRetourSepa("Le compte débiteur " & notification.Acct.Id.IBAN & " n'est pas un compte de la Suite : virement à " & strNom & " non intégré")
                Return
            End If
            If IsEmpty(strIban) Then
                MessageRetourSepa("Le virement rejeté à " & strNom & " ne donne pas l'IBAN du bénéficiaire : non intégré")
                Return
            End If

            ' Le bénéficiaire, par l'IBAN de son compte
            Const REQUETE_BENEFICIAIRE As String = "SELECT BENEFICIAIRE.ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_CODEPAYS, DOB_CODE, DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.ID_BANQUE FROM BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF WHERE "
            Dim drBenef As DataRow = BaseDeDonnees.RecupererDonneesDataRow(REQUETE_BENEFICIAIRE & "DOB_IBAN = @P1 ORDER BY DOB_CODE", bdd, Nothing, False, -1, Nothing, ParametresReleve(strIban))
            If drBenef Is Nothing Then
                Dim strNomBanque As String = txDtls.RltdAgts.CdtrAgt.FinInstnId.Nm
                Dim strBic As String = txDtls.RltdAgts.CdtrAgt.FinInstnId.BIC
                Dim intIdBanque As Integer = IdBanqueRetour(bdd, strBic, strIban, strNomBanque)
                Dim intIdBenef As Integer = -1
                If intIdBanque >= 0 AndAlso BaseDeDonnees.ExecuterRequete("INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_CODEPAYS) VALUES (@P1, @P2, @P3)", bdd, False, Nothing, True, -1, ParametresReleve(CutString(strNom, 35), CutString(strNom, 70), CutString(strIban, 2))) = 1 Then
                    intIdBenef = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO DOMICILIATION_BENEFICIAIRE (ID_BENEF, ID_BANQUE, DOB_AGENCE, DOB_IBAN) VALUES (@P1, @P2, @P3, @P4)", bdd, False, Nothing, True, -1, ParametresReleve(intIdBenef, intIdBanque, CutString(strNomBanque, 35), strIban)) = 1 AndAlso
                       BaseDeDonnees.ExecuterRequete("INSERT INTO SOCIETE_BENEFICIAIRE (SOC_CODE, ID_BENEF) VALUES (@P1, @P2)", bdd, False, Nothing, True, -1, ParametresReleve(intSocCode, intIdBenef)) = 1 Then
                        drBenef = BaseDeDonnees.RecupererDonneesDataRow(REQUETE_BENEFICIAIRE & "BENEFICIAIRE.ID_BENEF = @P1", bdd, Nothing, False, -1, Nothing, ParametresReleve(intIdBenef))
                    End If
                End If
                If drBenef Is Nothing Then
                    MessageRetourSepa("Le bénéficiaire " & strNom & " (" & strIban & ") n'a pas pu être créé : virement non intégré")
                    Return
                End If
                intNbCreationBenefSCT += 1
                MessageRetourSepa("Bénéficiaire " & strNom & " créé")
            End If

            ' Le virement en attente
            Dim drBanque As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT BQE_NOM, BQE_CODEPAYS, BQE_BIC FROM BANQUE WHERE ID_BANQUE = @P1", bdd, Nothing, False, -1, Nothing, ParametresReleve(drBenef("ID_BANQUE")))
            If BaseDeDonnees.ExecuterRequete("INSERT INTO CREDIT_TRANSFERT (SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, CT_RS, CT_BENEF_CODEPAYS, CT_AGENCE, ID_BANQUE, CT_BQE_NOM, CT_BQE_CODEPAYS, CT_BQE_BIC, CT_IBAN, CT_MONTANT, CT_DEVISE, CT_REF_ID, CT_RI) " &
                                             "VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11, @P12, @P13, @P14, @P15, @P16)", bdd, False, Nothing, True, -1,
                                             ParametresReleve(intSocCode, drBenef("DOB_CODE"), drBenef("BENEF_CODE"), drBenef("ID_BENEF"), drBenef("BENEF_RS"), drBenef("BENEF_CODEPAYS"), drBenef("DOB_AGENCE"), drBenef("ID_BANQUE"),
                                                              If(drBanque Is Nothing, Nothing, drBanque("BQE_NOM")), If(drBanque Is Nothing, Nothing, drBanque("BQE_CODEPAYS")), If(drBanque Is Nothing, Nothing, drBanque("BQE_BIC")),
                                                              strIban, decMontant, strDevise, TransformeCStr(txDtls.Refs.EndToEndId), LibelleRetour(txDtls))) < 1 Then
                MessageRetourSepa("Le virement à " & strNom & " n'a pas pu être remis en attente")
                Return
            End If
            intNbSCTFait += 1
            BaseDeDonnees.PurgeBddMemoire(bdd)
            Dim strMotif As String = MotifRetour(txDtls)
            MessageRetourSepa("Virement de " & decMontant.ToString("0.00") & " " & strDevise & " remis en attente pour " & TransformeCStr(drBenef("BENEF_RS")) & If(IsEmpty(strMotif), "", " (motif " & strMotif & ")"))
        Catch ex As Exception
            AddErreurSev2ToLog("IntegrationSCTRejete > " & ex.Message)
            MessageRetourSepa("Erreur lors de l'intégration du virement rejeté à " & strNom & " : " & ex.Message)
        End Try
    End Sub

End Module
