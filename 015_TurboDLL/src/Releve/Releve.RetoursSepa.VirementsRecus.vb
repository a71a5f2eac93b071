' Matches one received credit transfer against the payment requests or else books it as a new paid
' request. Its first path goes through dvDemandeReglement and the DEMANDE_REGLEMENT row. Its
' second path goes through the company account, then the payer, then the batch, then the insert.
' Each branch ends by writing exactly one report line through the Ligne closure and returning. The
' counters intNbVirementRecuRapproche and intNbVirementRecuFait are module state that accumulates
' across calls. blnErreurCreationCollaborateur is passed by reference so that the caller keeps it
' across all transfers of a file.
Partial Public Module Releve

    ''' <summary>
    ''' Integrates a credit transfer received (code 05) of a camt.054. The payment request of
    ''' SEPAmail RUBIS (DEMANDE_REGLEMENT) whose reference (DRE_REF_ID) is the transfer's end-to-end
    ''' reference is paid: PAYE, DATE_PAYE the booking date, MONTANT_PAYE the amount; it counts as
    ''' matched (intNbVirementRecuRapproche), and a payment after the request's expiry is noted. A
    ''' transfer that no request awaits is recorded as a paid request of its payer (added to the
    ''' recipients of SEPAmail when unknown: the first failure is shown, blnErreurCreationCollaborateur)
    ''' in the batch of the transfers received by this file on this account (REMISE_DRE), unless the
    ''' batches of the camt.054 integration are turned off (gblnEmpecherCreationRemiseIntegrationCAMT054).
    ''' Each transfer integrated counts in intNbVirementRecuFait. Every transfer gives a line of the
    ''' formatted report (file;kind;recipient;his QXBAN;payer;his IBAN;result;comment).
    ''' dvDemandeReglement holds the requests sorted by DRE_REF_ID. False when it isn't integrated.
    ''' </summary>
    Public Function IntegrationVirementRecu(ByVal notification As camt_054_001_02.AccountNotification2, ByVal entry As camt_054_001_02.ReportEntry2, ByVal txDtls As camt_054_001_02.EntryTransaction2, ByVal dvDemandeReglement As DataView,
                                            ByVal strFichier As String, ByVal lstLignesRapport As List(Of String), ByRef blnErreurCreationCollaborateur As Boolean) As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD
        ' The bare file name is both the first report column and, without its extension, the
        ' reference of the batch created further down.
        Dim strNomFichier As String = Path.GetFileName(TransformeCStr(strFichier))
        Dim strReference As String = TransformeCStr(txDtls.Refs.EndToEndId)
        Dim strIban As String = IbanRetour(txDtls.RltdPties.DbtrAcct.Id.IBAN)
        ' The payer's name falls back from the debtor to the ultimate debtor, then to the IBAN, so
        ' the report and a created recipient always get some label.
        Dim strNom As String = TransformeCStr(If(IsEmpty(txDtls.RltdPties.Dbtr.Nm), txDtls.RltdPties.UltmtDbtr.Nm, txDtls.RltdPties.Dbtr.Nm))
        If IsEmpty(strNom) Then strNom = strIban
        Dim strDevise As String = Nothing
        Dim decMontant As Decimal = MontantRetour(entry, txDtls, strDevise)
        ' The operation date is the booking date, else the value date, else today; comparing with
        ' Nothing tests for the default Date, meaning the element was left unset.
        Dim dtOperation As Date = If(entry.BookgDt.Dt <> Nothing, entry.BookgDt.Dt, If(entry.ValDt.Dt <> Nothing, entry.ValDt.Dt, Today))
        Dim strDestinataire As String = ""
        Dim strQxbanDestinataire As String = ""
        ' The closure captures strDestinataire and strQxbanDestinataire, so a report line shows
        ' whatever they hold when it is written: empty for early failures, filled once the request
        ' or payer is known. Without lstLignesRapport nothing is reported.
        Dim Ligne = Sub(blnResultat As Boolean, strCommentaire As String)
                        If lstLignesRapport IsNot Nothing Then lstLignesRapport.Add(String.Join(";", strNomFichier, "Virement reçu", strDestinataire, strQxbanDestinataire, strNom, strIban, If(blnResultat, "1", "0"), strCommentaire))
                    End Sub
        Try
            ' La demande de règlement qu'il paie
            Dim demandes As DataRowView() = If(IsEmpty(strReference) OrElse dvDemandeReglement Is Nothing, New DataRowView() {}, dvDemandeReglement.FindRows(strReference))
            If demandes.Length > 0 Then
                ' The recipient comes from the database rather than the view, only to fill the
                ' report columns; if the row isn't found the update still runs.
                Dim drDemande As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DRE_RS, DRE_QXBAN FROM DEMANDE_REGLEMENT WHERE DRE_REF_ID = @P1", bdd, Nothing, False, -1, Nothing, ParametresReleve(strReference))
                If drDemande IsNot Nothing Then
                    strDestinataire = TransformeCStr(drDemande("DRE_RS"))
                    strQxbanDestinataire = TransformeCStr(drDemande("DRE_QXBAN"))
                End If
                ' Every request carrying this reference is updated; zero rows affected means the
                ' payment wasn't recorded.
                If BaseDeDonnees.ExecuterRequete("UPDATE DEMANDE_REGLEMENT SET ETAT_DRE = 'PAYE', PAYE = True, DATE_PAYE = @P1, MONTANT_PAYE = @P2, DATE_LAST_ETAT = @P3 WHERE DRE_REF_ID = @P4", bdd, False, Nothing, True, -1,
                                                 ParametresReleve(dtOperation, decMontant, Now, strReference)) < 1 Then
                    Ligne(False, "La demande de règlement " & strReference & " n'a pas pu être payée")
                    Return False
                End If
                ' The in-memory copy of the requests is purged so later reads see the PAYE state.
                BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
                intNbVirementRecuRapproche += 1
                intNbVirementRecuFait += 1
                ' The expiry is read from the first matching view row and compared by date only.
                ' Booked 15/03 with expiry 14/03 adds the note; booked on 14/03 does not.
                Dim dtExpiration As Date = TransformeCDateTime(demandes(0)("DRE_EXPIRATION"))
                Ligne(True, "Demande de règlement " & strReference & " payée" & If(dtExpiration <> Nothing AndAlso dtOperation.Date > dtExpiration.Date, " après son expiration du " & dtExpiration.ToString("dd/MM/yyyy"), ""))
                Return True
            End If

            ' The flag is checked only after matching, so transfers that match a request are still
            ' paid when batch creation is off.
            If gblnEmpecherCreationRemiseIntegrationCAMT054 Then
                Ligne(False, "Aucune demande de règlement pour la référence " & strReference)
                Return False
            End If
            Dim intDosCode As Integer = -1
            ' intDosCode is filled by reference here and keys the batch lookup below.
            Dim intSocCode As Integer = SocieteDuCompte(notification.Acct.Id.IBAN, intDosCode)
            If intSocCode < 0 Then
                Ligne(False, "Le compte " & notification.Acct.Id.IBAN & " n'est pas un compte de la Suite")
                Return False
            End If

            ' Le payeur, parmi les destinataires de SEPAmail
            Dim drDest As DataRow = If(IsEmpty(strIban), Nothing, BaseDeDonnees.RecupererDonneesDataRow("SELECT DESTINATAIRE.ID_DEST, DEST_CODE, DEST_RS, DEST_CODEPAYS, DOD_CODE, DOD_AGENCE, DOMICILIATION_DESTINATAIRE.ID_BANQUE FROM DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST WHERE DOD_IBAN = @P1 ORDER BY DOD_CODE",
                                                                                                         bdd, Nothing, False, -1, Nothing, ParametresReleve(strIban)))
            ' A recipient is created only when an IBAN is present; without one the transfer fails
            ' below.
            If drDest Is Nothing AndAlso Not IsEmpty(strIban) Then drDest = CreerDestinataireRetour(bdd, intSocCode, strNom, strIban, txDtls.RltdAgts.DbtrAgt.FinInstnId.BIC, txDtls.RltdAgts.DbtrAgt.FinInstnId.Nm)
            If drDest Is Nothing Then
                ' The alert appears only for the first failure; the flag then stays True for later
                ' calls that receive it.
                If Not blnErreurCreationCollaborateur Then Alerte1.AlerteAfficherMessage(89121, strNom & If(IsEmpty(strIban), "", " (" & strIban & ")"))
                blnErreurCreationCollaborateur = True
                Ligne(False, "Le payeur " & strNom & " n'a pas pu être créé")
                Return False
            End If
            strDestinataire = TransformeCStr(drDest("DEST_RS"))
            ' For a created request the report's QXBAN column holds the payer's IBAN.
            strQxbanDestinataire = strIban

            ' La remise des virements reçus par ce fichier sur ce compte
            Dim strRefRemise As String = Path.GetFileNameWithoutExtension(strNomFichier)
            ' One batch exists per file and account folder: the same file name under another
            ' DOS_CODE gets its own batch.
            Dim drRemise As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT REDRE_NUM FROM REMISE_DRE WHERE REDRE_REF_ID = @P1 AND DOS_CODE = @P2", bdd, Nothing, False, -1, Nothing, ParametresReleve(strRefRemise, intDosCode))
            Dim intRemise As Integer
            If drRemise IsNot Nothing Then
                intRemise = TransformeCInt(drRemise(0))
            ElseIf BaseDeDonnees.ExecuterRequete("INSERT INTO REMISE_DRE (SOC_CODE, DOS_CODE, REDRE_REF_ID, REDRE_CREATION, REDRE_DATE, REDRE_IBAN, REDRE_MONTANT_TOTAL, REDRE_NOMBRE_TOTAL) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, 0, 0)", bdd, False, Nothing, True, -1,
                                                 ParametresReleve(intSocCode, intDosCode, strRefRemise, Now, dtOperation, IbanRetour(notification.Acct.Id.IBAN))) = 1 Then
                ' The new batch number is the last id inserted on this base.
                intRemise = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
            Else
                Ligne(False, "La remise " & strRefRemise & " n'a pas pu être créée")
                Return False
            End If

            ' OrElse runs the totals update only after the insert succeeded. For example, a batch
            ' at 2 transfers and 150.00 becomes 3 and 200.00 after a 50.00 transfer. DRE_EXECUTION
            ' and DATE_PAYE both take the operation date.
            If BaseDeDonnees.ExecuterRequete("INSERT INTO DEMANDE_REGLEMENT (SOC_CODE, REDRE_NUM, ID_DEST, DOD_CODE, DEST_CODE, DRE_RS, DRE_IBAN, DRE_QXBAN, DRE_AGENCE, ID_BANQUE, DRE_MONTANT, DRE_DEVISE, DRE_REF_ID, DRE_RI, DRE_EXECUTION, ETAT_DRE, PAYE, DATE_PAYE, MONTANT_PAYE, DATE_LAST_ETAT) " &
                                             "VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11, @P12, @P13, @P14, @P15, 'PAYE', True, @P16, @P17, @P18)", bdd, False, Nothing, True, -1,
                                             ParametresReleve(intSocCode, intRemise, drDest("ID_DEST"), drDest("DOD_CODE"), drDest("DEST_CODE"), drDest("DEST_RS"), strIban, strIban, drDest("DOD_AGENCE"), drDest("ID_BANQUE"),
                                                              decMontant, strDevise, strReference, LibelleRetour(txDtls), dtOperation, dtOperation, decMontant, Now)) < 1 OrElse
               BaseDeDonnees.ExecuterRequete("UPDATE REMISE_DRE SET REDRE_MONTANT_TOTAL = REDRE_MONTANT_TOTAL + @P1, REDRE_NOMBRE_TOTAL = REDRE_NOMBRE_TOTAL + 1 WHERE REDRE_NUM = @P2", bdd, False, Nothing, True, -1, ParametresReleve(decMontant, intRemise)) < 1 Then
                Ligne(False, "Le virement reçu n'a pas pu être enregistré dans la remise " & strRefRemise)
                Return False
            End If
            ' The whole base's memory cache is purged, since requests, batches and possibly
            ' recipients and banks changed.
            BaseDeDonnees.PurgeBddMemoire(bdd)
            intNbVirementRecuFait += 1
            Ligne(True, "Aucune demande de règlement pour la référence " & strReference & " : virement enregistré dans la remise " & strRefRemise)
            Return True
        Catch ex As Exception
            AddErreurSev2ToLog("IntegrationVirementRecu > " & ex.Message)
            Ligne(False, "Erreur lors de l'intégration du virement reçu : " & ex.Message)
            Return False
        End Try
    End Function

End Module
