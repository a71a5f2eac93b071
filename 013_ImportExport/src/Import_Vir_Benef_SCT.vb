' Imports SEPA credit-transfer data into the SCT database, either as beneficiary details only or
' as full transfers, according to gstrModuleImp. Import_SCT runs fixed phases:
' initialiserVariables sets the field-name arrays, parserFichierSCT turns a CSV or
' pain.001.001.02/03 XML file into semicolon-split records, creerRapport opens one report entry
' per record, then banks, beneficiaries, accounts, group links and transfers are written in that
' order. Each writing phase finds IDs in in-memory stores filled by the phases before it, and all
' of them address _rapport by the record's position in _listeEnregistrements. ecrireRapport
' finally appends those entries and the summary counts to the report file.
Imports TurboDLL
Imports System.IO
Imports System.Text

Module Import_Vir_Benef_SCT

    Private _ListeRemisesInsert As List(Of CLSRequeteInsert)

    Private _ListeDomiciliations As New List(Of String)
    ''' <summary>
    ''' One entry per imported record: its fields split on ';', in the order of gstrChampsFichierRem
    ''' in 'Virements SEPA' mode or gstrChampsFichier otherwise. Every phase reads a field by
    ''' finding the position of its name in that list with Array.IndexOf, so record and name list
    ''' must share one layout. insererBanques may overwrite an empty BIC in place.
    ''' </summary>
    Private _listeEnregistrements As New List(Of String())
    ''' <summary>
    ''' Report entries built by creerRapport, one per record at the same index as
    ''' _listeEnregistrements. The writing phases read and set isCorrect and append messages through
    ''' that index, so a record marked incorrect by one phase is skipped by every later phase that
    ''' checks isCorrect first.
    ''' </summary>
    Private _rapport As New List(Of EntreeRapport)
    ''' <summary>
    ''' Receives the final value of each field processed by Nettoyage_Donnee_SCT, at its Suite
    ''' label.
    ''' </summary>
    Private _textEdit As New DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Summary key/value pairs: creerRapport resets the list, each writing phase appends one count,
    ''' and ecrireRapport writes them all as the report's last line.
    ''' </summary>
    Private _Recapitulatif As New List(Of clsRecapRapport)

    ''' <summary>
    ''' Runs the import phases in a fixed order on the background worker of FormAttenteImport.
    ''' Before each phase the label is updated and pushed with ReportProgress(-1, ...) so the
    ''' waiting form shows the current step. A phase returning False is only logged with its
    ''' message; the following phases still run on whatever state it left. The database transaction
    ''' is opened just before the bank phase and committed after the report phase, whatever the
    ''' phases returned in between.
    ''' </summary>
    Sub Import_SCT(ByVal FormAttenteImport As ImportExport.FormAttenteUtilisateur)

        Dim strMessErreur As String = String.Empty

        With FormAttenteImport.clsDonneesUtilisateur

            .textTitreProgression = "Import de Virements SEPA"

            .textLabelActionEnCours = "Initialisation des variables"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            ' The shared progress list is cleared at the start of this and every later phase, just
            ' after the new label is reported.
            gListeDizainesDejaInscritesEnProgression.Clear()
            ' Must run first: it resets the per-run lists, purges the in-memory SCT stores and
            ' fills the field-name arrays that parsing, cleaning and every writing phase index
            ' into.
            If Not initialiserVariables(strMessErreur) Then
                wLog("Erreur bloquante lors de l'initialisation des variables : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Analyse du fichier source"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Parsing fills _listeEnregistrements; creerRapport, right after, sizes _rapport from
            ' it, so these two calls must keep this order.
            If Not parserFichierSCT(strMessErreur) Then
                wLog("Erreur bloquante lors de l'analyse du fichier SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Création du rapport"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Must come after parsing and before the writing phases, because every writing phase
            ' reads _rapport at the position of the record it is processing.
            If Not creerRapport(strMessErreur) Then
                wLog("Erreur bloquante lors de la création du rapport : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Insertion des banques"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            ' Opened only here, so initialisation, parsing and report creation run outside the
            ' transaction.
            BaseDeDonnees.OuvrirTransaction(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
            strMessErreur = String.Empty
            ' Banks come first because insererDomiciliations and insererVirements look up
            ' ID_BANQUE by BIC in the SCT_BANQUE memory store that this phase fills.
            If Not insererBanques(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'insertion des banques SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Insertion des bénéficiaires"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Beneficiaries must precede accounts, groups and transfers, which all find ID_BENEF
            ' by BENEF_CODE in the SCT_BENEFICIAIRE store filled here.
            If Not insererBeneficiaires(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'insertion des bénéficiaires SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Insertion des domiciliations"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Accounts are cached as (ID_BENEF, IBAN) to DOB_CODE, which the group and transfer
            ' phases both need.
            If Not insererDomiciliations(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'insertion des domiciliations SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Rattachement aux groupes"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Runs after accounts because each group link stores the DOB_CODE of the beneficiary's
            ' account.
            If Not insererGroupesBeneficiaires(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'insertion des groupes SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Insertion des virements"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Returns at once without a summary line outside 'Virements SEPA' mode.
            If Not insererVirements(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'insertion des virements SCT : " & strMessErreur)
            End If

            .textLabelActionEnCours = "Finalisation du rapport"
            FormAttenteImport.bgwImport.ReportProgress(-1, FormAttenteImport.clsDonneesUtilisateur)
            gListeDizainesDejaInscritesEnProgression.Clear()
            strMessErreur = String.Empty
            ' Written before the commit, from the per-record outcomes gathered in _rapport by all
            ' phases above.
            If Not ecrireRapport(strMessErreur, FormAttenteImport) Then
                wLog("Erreur bloquante lors de l'écriture du rapport SCT : " & strMessErreur)
            End If
            ' Committed unconditionally, including after a phase that returned False.
            BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)

        End With


    End Sub

    ''' <summary>
    ''' Reads gstrCheminCompletFichierImport into _listeEnregistrements and returns False with
    ''' message and stack trace on any exception. The file is validated against the pain.001.001.02
    ''' schema first, then pain.001.001.03, and at most one of the two documents is deserialised.
    ''' The CSV test comes first in the chain below; otherwise whichever XML document exists is
    ''' walked, and with neither the method throws so the caller logs the unknown-format message.
    ''' </summary>
    Public Function parserFichierSCT(ByRef strMessage As String) As Boolean

        Try
            Dim documentImport As TurboDLL.SCT.Document = Nothing
            Dim documentImportV4 As TurboDLL.SCTv4.Document = Nothing
            If isValidFichierXML(gstrCheminCompletFichierImport, "pain.001.001.02.xsd") Then
                documentImport = GestionFichierXML.DeserialiserXMLCreditTransfert(gstrCheminCompletFichierImport)
            ElseIf isValidFichierXML(gstrCheminCompletFichierImport, "pain.001.001.03.xsd") Then
                documentImportV4 = GestionFichierXML.DeserialiserXMLCreditTransferSCTv4(gstrCheminCompletFichierImport, Nothing)
            End If

            If isFichierCSV(gstrCheminCompletFichierImport) Then
                ' Each text line becomes one record, split on ';' and cleaned field by field
                ' against the name list of the current mode.
                Using sr As New StreamReader(gstrCheminCompletFichierImport)

                    ' The header line is consumed here and never becomes a record or a report
                    ' entry.
                    sr.ReadLine() 'Elimine l'entete 

                    ' Peek returns -1 at end of stream, so the loop stops after the last line.
                    While sr.Peek <> -1
                        Dim ligne() As String = sr.ReadLine().Split(";"c)
                        'Rajout du controle a partir de donnee par donnee
                        If gstrModuleImp = "Virements SEPA" Then
                            ' Nettoyage_Donnees_Enr_SCT checks field i under name i, so a line
                            ' with more fields than the name list raises an exception that ends
                            ' the whole parse through the outer Catch.
                            Nettoyage_Donnees_Enr_SCT(ligne, gstrChampsFichierRem)
                        Else
                            Nettoyage_Donnees_Enr_SCT(ligne, gstrChampsFichier)
                        End If

                        ' A blank line splits into a single empty element, Length 1, and is
                        ' dropped; every record kept here later gets its own report entry.
                        If ligne Is Nothing OrElse ligne.Length = 1 Then
                            Continue While
                        End If

                        _listeEnregistrements.Add(ligne)

                    End While
                End Using

            ElseIf documentImport IsNot Nothing Then
                ' In pain.001.001.02 each PmtInf block carries one requested execution date shared
                ' by its transactions.
                For Each infoCdt As TurboDLL.SCT.PaymentInstructionInformation1 In documentImport.pain00100102.PmtInf
                    ' Stored globally before the inner loop because lireFichierXML writes
                    ' gSCTdateExecution into the CT_EXECUTION position of each transfer record of
                    ' this block.
                    gSCTdateExecution = infoCdt.ReqdExctnDt

                    For Each cdtTranfert As TurboDLL.SCT.CreditTransferTransactionInformation1 In infoCdt.CdtTrfTxInf
                        Dim errMessage As String = String.Empty
                        ' lireFichierXML returns the whole record as one ';'-joined string; on
                        ' exception it fills errMessage, and the test below then drops that
                        ' transaction, so it gets neither a record nor a report entry.
                        Dim ligne As String = lireFichierXML(cdtTranfert, errMessage)

                        If errMessage <> String.Empty Then
                            wLog("Erreur lors de l'analyse du fichier SCT : " & errMessage)
                            Continue For
                        End If

                        ' The split undoes the join in lireFichierXML, giving one element per
                        ' field name in the order that list was built.
                        Dim tabLigne As String() = ligne.Split(";"c)

                        If gstrModuleImp = "Virements SEPA" Then
                            Nettoyage_Donnees_Enr_SCT(tabLigne, gstrChampsFichierRem)
                        Else
                            Nettoyage_Donnees_Enr_SCT(tabLigne, gstrChampsFichier)
                        End If

                        ' XML records skip the Length 1 test applied to CSV lines and are kept
                        ' after cleaning.
                        _listeEnregistrements.Add(tabLigne)

                    Next
                Next
            ElseIf documentImportV4 IsNot Nothing Then
                ' Same walk for pain.001.001.03, whose blocks and transactions sit in
                ' PmtInfCollection and CdtTrfTxInfCollection; each block again sets
                ' gSCTdateExecution before its transactions are read.
                For Each infoCdt As TurboDLL.SCTv4.PaymentInstructionInformation3 In documentImportV4.CstmrCdtTrfInitn.PmtInfCollection
                    gSCTdateExecution = infoCdt.ReqdExctnDt

                    For Each cdtTranfert As TurboDLL.SCTv4.CreditTransferTransactionInformation10 In infoCdt.CdtTrfTxInfCollection

                        Dim errMessage As String = String.Empty
                        Dim ligne As String = lireFichierXML(cdtTranfert, errMessage)

                        If errMessage <> String.Empty Then
                            wLog("Erreur lors de l'analyse du fichier SCT : " & errMessage)
                            Continue For
                        End If

                        Dim tabLigne As String() = ligne.Split(";"c)

                        If gstrModuleImp = "Virements SEPA" Then
                            Nettoyage_Donnees_Enr_SCT(tabLigne, gstrChampsFichierRem)
                        Else
                            Nettoyage_Donnees_Enr_SCT(tabLigne, gstrChampsFichier)
                        End If

                        _listeEnregistrements.Add(tabLigne)

                    Next
                Next
            Else
                ' Neither a CSV file nor a schema-valid XML document: the Catch turns this into a
                ' False return carrying the message.
                Throw New Exception("Format de fichier inconnu")
            End If
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Flattens one pain.001.001.02 transaction into a ';'-joined record whose positions must match
    ''' the current mode's list: 19 values in gstrChampsFichier order for 'bénéficiaires SEPA', 25
    ''' in gstrChampsFichierRem order for 'Virements SEPA'. The creditor name fills both the
    ''' beneficiary code and the company name, so transactions with the same name map to one
    ''' beneficiary later. On exception it sets strMessageErreur and returns MessErreur text, which
    ''' parserFichierSCT discards because the message is set.
    ''' </summary>
    Public Function lireFichierXML(ByRef CreditTransferTransactionInformation As TurboDLL.SCT.CreditTransferTransactionInformation1, ByRef strMessageErreur As String) As String

        Try

            Dim retour As String = ""
            Dim strCodeBanque As String = ""
            Dim strLibelle As String = ""
            Dim strIban As String = ""
            Dim strPays As String = ""
            Dim strAd1 As String = ""
            Dim strAd2 As String = ""
            ' These three start as a single space rather than empty; SEPARecupererBIC receives
            ' them with the BIC, and strCodePay afterwards selects the agency rule.
            Dim strCodePay As String = " "
            Dim strLibBanque As String = " "
            Dim strBic As String = " "

            ' Optional elements are tested for Nothing before use; Cdtr, CdtrAcct and CdtrAgt
            ' themselves are read without a test, so a transaction lacking one of them throws into
            ' the Catch.
            If CreditTransferTransactionInformation.Cdtr.Nm IsNot Nothing Then
                strLibelle = CreditTransferTransactionInformation.Cdtr.Nm.Trim
            End If

            If CreditTransferTransactionInformation.CdtrAcct.Id IsNot Nothing Then
                ' Id.Item is taken as the IBAN and later sliced by position, so for a French bank
                ' an identifier shorter than 14 characters makes Substring(9, 5) throw into the
                ' Catch.
                strIban = CreditTransferTransactionInformation.CdtrAcct.Id.Item
            End If

            If CreditTransferTransactionInformation.CdtrAgt.FinInstnId IsNot Nothing Then
                strBic = CreditTransferTransactionInformation.CdtrAgt.FinInstnId.Item
            End If

            If CreditTransferTransactionInformation.Cdtr.PstlAdr IsNot Nothing Then
                If CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry IsNot Nothing Then
                    strPays = CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry.Trim
                End If
                If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine IsNot Nothing Then
                    ' Only the first address line is kept, plus the second when there are exactly
                    ' two; with three lines strAd2 stays empty.
                    strAd1 = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine(0).Trim

                    If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine.Length = 2 Then
                        strAd2 = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine(1).Trim
                    End If

                End If
            End If

            ' Resolves bank details from the BIC; the agency rule and the bank-name fields below
            ' use strCodePay and strLibBanque as they stand after this call.
            SEPARecupererBIC(strBic, strCodePay, strLibBanque, strCodeBanque)

            Dim strAgence As String = String.Empty

            ' A French bank's agency comes from the bank and branch codes inside the IBAN: for
            ' FR7612345678901234567890123, Substring(4, 5) is 12345 and Substring(9, 5) is 67890.
            ' Other banks take the name derived from the IBAN, falling back to 'AGENCE ' plus a
            ' cut of the IBAN when that is empty.
            If strCodePay = "FR" Then
                strAgence = getLibelleAgence(strIban.Substring(4, 5), strIban.Substring(9, 5), True)
            Else
                strAgence = ImportGeneralGetNomBankFromIban(strIban)
                If IsEmpty(strAgence, True) Then strAgence = "AGENCE " & CutString(strIban, 2, 5)
            End If

            'Rajotue recup de la ligne par clé valeur

            Dim CleValeur As New HashTableWithToString

            ' Beneficiary-only mode returns early with the 19 values in gstrChampsFichier order.
            ' CleValeur is filled alongside, but only listeChampsValueImport makes up the returned
            ' string.
            If gstrModuleImp = "bénéficiaires SEPA" Then
                Dim listeChampsValueImport As New List(Of String)
                ' here we will add the bank info
                CleValeur.add("BENEF_CODE", strLibelle)
                listeChampsValueImport.Add(strLibelle)
                CleValeur.add("BENEF_RS", strLibelle)
                listeChampsValueImport.Add(strLibelle)
                CleValeur.add("BENEF_AD1", strAd1)
                listeChampsValueImport.Add(strAd1)
                CleValeur.add("BENEF_AD2", strAd2)
                listeChampsValueImport.Add(strAd2)
                CleValeur.add("BENEF_MAIL", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_REF", "")
                listeChampsValueImport.Add("")
                ' Without a country in the address, the first two characters of the IBAN are used,
                ' both in the table and in the list.
                CleValeur.add("BENEF_CODEPAYS", If(strPays = String.Empty, strIban.Substring(0, 2), strPays))
                listeChampsValueImport.Add(If(strPays = String.Empty, strIban.Substring(0, 2), strPays))
                CleValeur.add("DOB_IBAN", strIban)
                listeChampsValueImport.Add(strIban)
                CleValeur.add("DOB_AGENCE", strAgence)
                listeChampsValueImport.Add(strAgence)
                CleValeur.add("BQE_BIC", strBic)
                listeChampsValueImport.Add(strBic)
                CleValeur.add("BQE_NOM", strLibBanque)
                listeChampsValueImport.Add(strLibBanque)
                CleValeur.add("BQE_CODEPAYS", strCodePay)
                listeChampsValueImport.Add(strCodePay)

                'If we have received a group name, attach it to the group
                If gstrNomGroupeImport <> String.Empty Then
                    CleValeur.add("BENEF_REPERE", gstrNomGroupeImport)
                End If
                ' Added even when empty so BENEF_REPERE stays at position 12 and the six fields
                ' after it keep their places.
                listeChampsValueImport.Add(gstrNomGroupeImport)

                CleValeur.add("BENEF_MONTANT", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_DEVISE", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_RI", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_REF_ID", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_ECO", "")
                listeChampsValueImport.Add("")
                CleValeur.add("BENEF_CODEPAYS_BDF", "")
                listeChampsValueImport.Add("")

                ' Returned straight after the join, so this record skips the ReplaceAccent call
                ' and the character filter applied to transfer records below.
                Return String.Join(";", listeChampsValueImport)
            End If

            ' Transfer mode starts here; the amount is kept as text and judged later by the 'mt'
            ' cleaning rule.
            Dim montant As String = CreditTransferTransactionInformation.Amt.Item.value

            ' The agency is recomputed for transfers: French banks keep the IBAN lookup, others
            ' get up to 10 characters of the trimmed bank name, a space and the IBAN. 'EXAMPLE
            ' BANK LTD' (16 characters) gives 'EXAMPLE BA' plus the IBAN, while 'ABC BANK' (8) is
            ' kept whole.
            If strCodePay = "FR" Then
                strAgence = getLibelleAgence(strIban.Substring(4, 5), strIban.Substring(9, 5), True)
            Else
                strAgence = strLibBanque.Trim.Substring(0, IIf(strLibBanque.Trim.Length < 10, strLibBanque.Trim.Length, 10)) & " " & strIban
            End If

            ' EndToEndId is written twice below, as CT_REF_ID and as BENEF_REF_ID.
            Dim identifMsg As String = CreditTransferTransactionInformation.PmtId.EndToEndId

            Dim BIC_PAYS As String = String.Empty
            If Not IsNothing(CreditTransferTransactionInformation.Cdtr.CtryOfRes) Then
                BIC_PAYS = CreditTransferTransactionInformation.Cdtr.CtryOfRes
            End If

            Dim RI As String = String.Empty
            ' Only the first unstructured remittance line is kept, and only when the array has at
            ' least one entry.
            If Not IsNothing(CreditTransferTransactionInformation.RmtInf) AndAlso Not IsNothing(CreditTransferTransactionInformation.RmtInf.Ustrd) AndAlso CreditTransferTransactionInformation.RmtInf.Ustrd.Length > 0 Then
                RI = CreditTransferTransactionInformation.RmtInf.Ustrd(0)
            End If

            Dim refEcono As String = String.Empty
            If Not IsNothing(CreditTransferTransactionInformation.RgltryRptg) Then
                ' Only the code of the first regulatory-reporting entry is read, whenever that
                ' array is present.
                refEcono = CreditTransferTransactionInformation.RgltryRptg(0).RgltryDtls.Cd
            End If

            If strPays = String.Empty Then
                strPays = strIban.Substring(0, 2)
            End If

            ' The 25 values follow gstrChampsFichierRem: 18 CT fields from BENEF_CODE to CT_ECO,
            ' then BENEF_REPERE, then six BENEF_ fields. Amount, remittance line, reference,
            ' regulatory code and residence country each appear twice, once per group, and the
            ' group currency is fixed to EUR. Mail and beneficiary reference are always empty for
            ' XML input.
            Dim listeChampsValueImportRem As New List(Of String)
            listeChampsValueImportRem.Add(strLibelle)
            listeChampsValueImportRem.Add(strLibelle)
            listeChampsValueImportRem.Add(strAd1)
            listeChampsValueImportRem.Add(strAd2)
            listeChampsValueImportRem.Add("")
            listeChampsValueImportRem.Add("")
            listeChampsValueImportRem.Add(If(strPays = String.Empty, strIban.Substring(0, 2), strPays))
            listeChampsValueImportRem.Add(strIban)
            listeChampsValueImportRem.Add(strAgence)
            listeChampsValueImportRem.Add(strBic)
            listeChampsValueImportRem.Add(strLibBanque)
            listeChampsValueImportRem.Add(strCodePay)
            listeChampsValueImportRem.Add(montant)
            ' The execution date set by parserFichierSCT for the enclosing payment block, in its
            ' default string form, lands in the CT_EXECUTION position.
            listeChampsValueImportRem.Add(gSCTdateExecution.ToString)
            listeChampsValueImportRem.Add(identifMsg)
            listeChampsValueImportRem.Add(BIC_PAYS)
            listeChampsValueImportRem.Add(RI)
            listeChampsValueImportRem.Add(refEcono)

            If gstrNomGroupeImport <> String.Empty Then
                listeChampsValueImportRem.Add(gstrNomGroupeImport)
            Else
                listeChampsValueImportRem.Add("")
            End If

            listeChampsValueImportRem.Add(montant)
            listeChampsValueImportRem.Add("EUR")
            listeChampsValueImportRem.Add(RI)
            listeChampsValueImportRem.Add(identifMsg)
            listeChampsValueImportRem.Add(refEcono)
            listeChampsValueImportRem.Add(BIC_PAYS)

            Dim CSV As String = String.Empty

            For Each valeur As String In listeChampsValueImportRem
                CSV = CSV & valeur & ";"
            Next

            ' Drops the ';' left after the last value, so 25 values give 24 separators.
            retour = CSV.Substring(0, CSV.Length - 1)
            'caracteres accentues
            retour = ReplaceAccent(retour)
            'suppression des caracteres speciaux
            Dim rgx As New RegularExpressions.Regex("[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]")
            ' Every character outside letters, digits, + space / . - ) ( ; _ , @ and line breaks
            ' becomes a space; ';' is in the allowed set, so the field boundaries survive.
            retour = rgx.Replace(retour, " ")

            Return retour

        Catch ex As Exception
            strMessageErreur = ex.Message & ex.StackTrace
            ' This returned text is not a record; the caller sees strMessageErreur filled and
            ' skips the transaction.
            Return MessErreur.MessageErreur(1020, "Fonction LireFichierXML : " & ex.Message, "")
        End Try


    End Function

    ''' <summary>
    ''' pain.001.001.03 counterpart of the function above, reading IBAN and BIC from named
    ''' properties and lists from collections. Its rules differ in places: every address line is
    ''' scanned, the country falls back to the IBAN before the beneficiary-only branch, a non-French
    ''' bank gets no agency in beneficiary-only mode, and that early record skips the accent and
    ''' character filters as above. The transfer record layout and the error handling match the
    ''' earlier version.
    ''' </summary>
    Public Function lireFichierXML(ByRef CreditTransferTransactionInformation As TurboDLL.SCTv4.CreditTransferTransactionInformation10, ByRef strMessageErreur As String) As String

        Try
            Dim retour As String = ""
            Dim strCodeBanque As String = ""
            Dim strLibelle As String = ""
            Dim strIban As String = ""
            Dim strPays As String = ""
            Dim strAd1 As String = ""
            Dim strAd2 As String = ""
            Dim strCodePay As String = " "
            Dim strLibBanque As String = " "
            Dim strBic As String = " "

            If CreditTransferTransactionInformation.Cdtr.Nm IsNot Nothing Then
                strLibelle = CreditTransferTransactionInformation.Cdtr.Nm.Trim
            End If

            If CreditTransferTransactionInformation.CdtrAcct.Id IsNot Nothing Then
                strIban = CreditTransferTransactionInformation.CdtrAcct.Id.IBAN
            End If

            If CreditTransferTransactionInformation.CdtrAgt.FinInstnId IsNot Nothing Then
                strBic = CreditTransferTransactionInformation.CdtrAgt.FinInstnId.BIC
            End If

            If CreditTransferTransactionInformation.Cdtr.PstlAdr IsNot Nothing Then
                If CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry IsNot Nothing Then
                    strPays = CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry.Trim
                End If
                If Not IsNothing(CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection) AndAlso CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then

                    ' The first line goes to strAd1 and each later line overwrites strAd2, so
                    ' lines A, B, C give A and C; these lines are not trimmed.
                    For Each adresseLine As Object In CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection
                        If strAd1 = "" Then
                            strAd1 = adresseLine.ToString
                        Else
                            strAd2 = adresseLine.ToString
                        End If

                    Next

                End If
            End If

            SEPARecupererBIC(strBic, strCodePay, strLibBanque, strCodeBanque)

            Dim strAgence As String = String.Empty

            If strCodePay = "FR" Then
                ' Only French banks get an agency here; in beneficiary-only mode other records
                ' leave DOB_AGENCE empty, which insererDomiciliations later fills from the IBAN.
                strAgence = getLibelleAgence(strIban.Substring(4, 5), strIban.Substring(9, 5), True)
            End If

            ' Runs before the beneficiary-only branch, so that early record already carries the
            ' IBAN country when the address has none.
            If strPays = String.Empty Then
                strPays = strIban.Substring(0, 2)
            End If

            If gstrModuleImp = "bénéficiaires SEPA" Then
                Dim listeChampsValueImport As New List(Of String)
                ' here we will add the bank info
                listeChampsValueImport.Add(strLibelle)
                listeChampsValueImport.Add(strLibelle)
                listeChampsValueImport.Add(strAd1)
                listeChampsValueImport.Add(strAd2)
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add(strPays)
                listeChampsValueImport.Add(strIban)
                listeChampsValueImport.Add(strAgence)
                listeChampsValueImport.Add(strBic)
                listeChampsValueImport.Add(strLibBanque)
                listeChampsValueImport.Add(strCodePay)
                'If we have received a group name, attach it to the group
                listeChampsValueImport.Add(gstrNomGroupeImport)
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")
                listeChampsValueImport.Add("")

                Return String.Join(";", listeChampsValueImport)
            End If

            Dim montant As String = CreditTransferTransactionInformation.Amt.InstdAmt.Value

            If strCodePay = "FR" Then
                strAgence = getLibelleAgence(strIban.Substring(4, 5), strIban.Substring(9, 5), True)
            Else
                strAgence = strLibBanque.Trim.Substring(0, IIf(strLibBanque.Trim.Length < 10, strLibBanque.Trim.Length, 10)) & " " & strIban
            End If

            Dim identifMsg As String = CreditTransferTransactionInformation.PmtId.EndToEndId

            Dim BIC_PAYS As String = String.Empty
            If Not IsNothing(CreditTransferTransactionInformation.Cdtr.CtryOfRes) Then
                BIC_PAYS = CreditTransferTransactionInformation.Cdtr.CtryOfRes
            End If

            Dim RI As String = String.Empty
            If Not IsNothing(CreditTransferTransactionInformation.RmtInf) AndAlso Not IsNothing(CreditTransferTransactionInformation.RmtInf.UstrdCollection) AndAlso CreditTransferTransactionInformation.RmtInf.UstrdCollection.Count > 0 Then
                RI = CreditTransferTransactionInformation.RmtInf.UstrdCollection(0)
            End If

            Dim refEcono As String = String.Empty
            ' Reads the code of the first detail of the first regulatory-reporting entry; an entry
            ' present with an empty DtlsCollection throws into the Catch and the transaction is
            ' dropped.
            If Not IsNothing(CreditTransferTransactionInformation.RgltryRptgCollection) AndAlso CreditTransferTransactionInformation.RgltryRptgCollection.Count > 0 Then
                If Not IsNothing(CreditTransferTransactionInformation.RgltryRptgCollection(0)) Then
                    refEcono = CreditTransferTransactionInformation.RgltryRptgCollection(0).DtlsCollection(0).Cd.ToString
                End If
            End If

            If strPays = String.Empty Then
                strPays = strIban.Substring(0, 2)
            End If

            Dim listeChampsValueImportRem As New List(Of String)
            listeChampsValueImportRem.Add(strLibelle)
            listeChampsValueImportRem.Add(strLibelle)
            listeChampsValueImportRem.Add(strAd1)
            listeChampsValueImportRem.Add(strAd2)
            listeChampsValueImportRem.Add("")
            listeChampsValueImportRem.Add("")
            listeChampsValueImportRem.Add(strPays)
            listeChampsValueImportRem.Add(strIban)
            listeChampsValueImportRem.Add(strAgence)
            listeChampsValueImportRem.Add(strBic)
            listeChampsValueImportRem.Add(strLibBanque)
            listeChampsValueImportRem.Add(strCodePay)
            listeChampsValueImportRem.Add(montant)
            listeChampsValueImportRem.Add(gSCTdateExecution.ToString)
            listeChampsValueImportRem.Add(identifMsg)
            listeChampsValueImportRem.Add(BIC_PAYS)
            listeChampsValueImportRem.Add(RI)
            listeChampsValueImportRem.Add(refEcono)

            If gstrNomGroupeImport <> String.Empty Then
                listeChampsValueImportRem.Add(gstrNomGroupeImport)
            Else
                listeChampsValueImportRem.Add("")
            End If

            listeChampsValueImportRem.Add(montant)
            listeChampsValueImportRem.Add("EUR")
            listeChampsValueImportRem.Add(RI)
            listeChampsValueImportRem.Add(identifMsg)
            listeChampsValueImportRem.Add(refEcono)
            listeChampsValueImportRem.Add(BIC_PAYS)

            Dim CSV As String = String.Empty

            For Each valeur As String In listeChampsValueImportRem
                CSV = CSV & valeur & ";"
            Next

            retour = CSV.Substring(0, CSV.Length - 1)
            'caracteres accentues
            retour = ReplaceAccent(retour)
            'suppression des caracteres speciaux
            Dim rgx As New RegularExpressions.Regex("[^A-Za-z0-9+ /\.\-\r\n\)\(;_,@]")
            retour = rgx.Replace(retour, " ")

            Return retour

        Catch ex As Exception
            strMessageErreur = ex.Message & ex.StackTrace
            Return MessErreur.MessageErreur(1020, "Fonction LireFichierXML : " & ex.Message, "")
        End Try


    End Function

    ''' <summary>
    ''' Makes sure each correct record's BIC exists in BANQUE and caches BQE_BIC to ID_BANQUE in the
    ''' SCT_BANQUE memory store. An empty BIC is derived from the IBAN and written back into the
    ''' record. Bank name and country come from the SWIFT memory table, or fall back to values taken
    ''' from the IBAN. A failing row only marks its report entry and the loop moves on; only an
    ''' exception outside the loop returns False. Appends the count of banks created.
    ''' </summary>
    Public Function insererBanques(ByRef strMessage As String, ByRef formattenteimport As FormAttenteUtilisateur) As Boolean

        Try
            Dim strNomsChamps As String()
            Dim strChampBic As String = String.Empty
            Dim strChampIban As String = String.Empty
            Dim intNbBanquesCreees As Integer = 0
            Dim intIndex As Integer

            ' Only the field names differ between modes; every read below finds its position with
            ' Array.IndexOf on the chosen list.
            Select Case gstrModuleImp
                Case "Virements SEPA"
                    strNomsChamps = gstrChampsFichierRem
                    strChampBic = "CT_BQE_BIC"
                    strChampIban = "CT_IBAN"
                Case Else
                    strNomsChamps = gstrChampsFichier
                    strChampBic = "BQE_BIC"
                    strChampIban = "DOB_IBAN"
            End Select

            intIndex = 0
            ' intIndex is incremented on every path, including each Continue For and the Catch, so
            ' it stays equal to the position of enregistrement in the list and of its entry in
            ' _rapport.
            For Each enregistrement As String() In _listeEnregistrements
                Try
                    evoluerProgression(intIndex, _listeEnregistrements.Count, formattenteimport)
                    If Not _rapport(intIndex).isCorrect Then
                        intIndex += 1
                        Continue For
                    End If

                    ' A profile whose decrypted INTERDIRE_GESTION_CLIENT is 'oui' may not add
                    ' details: the row is marked incorrect, so the later phases that check
                    ' isCorrect first skip it.
                    If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        intIndex += 1
                        Continue For
                    End If

                    Dim strBic As String = enregistrement(Array.IndexOf(strNomsChamps, strChampBic))
                    If IsEmpty(strBic, True) Then
                        strBic = GetBicFromIban(enregistrement(Array.IndexOf(strNomsChamps, strChampIban)))
                        If IsEmpty(strBic, True) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Ajout de coordonnées impossible, le BIC n'a pas pu être trouvé")
                            intIndex += 1
                            Continue For
                        End If
                        ' Written back so insererDomiciliations and insererVirements look up the
                        ' bank under this derived BIC.
                        _listeEnregistrements(intIndex)(Array.IndexOf(strNomsChamps, strChampBic)) = strBic
                    End If

                    ' A BIC already in the SCT_BANQUE store, including one inserted for an earlier
                    ' record of this file, is not inserted again; only a note is added.
                    If BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {strBic}, New String() {"BQE_BIC"}, BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE) Is Nothing Then
                        Dim strErreur As String = String.Empty
                        Dim strNomBanque As String = String.Empty
                        Dim strCodePays As String = String.Empty
                        ' The SWIFT table is read through DeCrypter below, so the BIC is encrypted
                        ' before comparison and its quotes doubled to stay inside the SQL literal;
                        ' it may match either IbanBicCode or UniqueBicCode.
                        Dim strBicCrypte As String = Replace(Crypter(strBic), "'", "''")
                        Dim ligneBanque As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT InstitutionName, IbanCountryCode FROM BANQUE WHERE IbanBicCode = '" & strBicCrypte & "' OR UniqueBicCode = '" & strBicCrypte & "'", BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque, Nothing, False, -1, Nothing, Nothing)

                        ' A missing row, name or country takes the fallback: the bank name from
                        ' the IBAN, else 'BANQUE ' plus the BIC, and the country cut from the
                        ' IBAN. This case only adds a note; the record stays correct.
                        If ligneBanque Is Nothing OrElse IsEmpty(ligneBanque("InstitutionName"), True) OrElse IsEmpty(ligneBanque("IbanCountryCode"), True) Then
                            _rapport(intIndex).ajouterMessage("Nom de la banque de code BIC " & strBic & " non trouvé")
                            strNomBanque = ImportGeneralGetNomBankFromIban(enregistrement(Array.IndexOf(strNomsChamps, strChampIban)))
                            If IsEmpty(strNomBanque, True) Then
                                strNomBanque = "BANQUE " & strBic
                            End If
                            strCodePays = CutString(enregistrement(Array.IndexOf(strNomsChamps, strChampIban)), 2)
                        Else
                            strNomBanque = DeCrypter(ligneBanque("InstitutionName").ToString)
                            strCodePays = DeCrypter(ligneBanque("IbanCountryCode").ToString)
                        End If

                        Dim requeteBanque As New CLSRequeteInsert("BANQUE")
                        requeteBanque.add("BQE_BIC", strBic, 11, True, "", False)
                        requeteBanque.add("BQE_NOM", strNomBanque, 70, True, "", False)
                        requeteBanque.add("BQE_CODEPAYS", strCodePays, 2, True, "", False)

                        ' A failed insert marks the record incorrect and leaves the BIC out of the
                        ' store, so a later record with the same BIC tries the insert again.
                        If Not BaseDeDonnees.AddRequeteTransaction(requeteBanque.ToRequeteString(True, False), BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE, True, strErreur, Nothing, Nothing) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Erreur lors de l'ajout de la banque de code BIC " & strBic & " : " & strErreur)
                            intIndex += 1
                            Continue For
                        End If

                        ' The new ID is read straight after the insert and cached with the BIC, so
                        ' later records with the same BIC reuse it instead of inserting.
                        Dim strIdBanque As String = CStr(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, -1, Nothing, Nothing))
                        intNbBanquesCreees += 1
                        ' If caching fails, the whole SCT_BANQUE store is purged.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"BQE_BIC", "ID_BANQUE"}, New Object() {strBic, strIdBanque}, BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE) Then
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE)
                        End If
                    Else
                        _rapport(intIndex).ajouterMessage("Banque de code BIC " & enregistrement(Array.IndexOf(strNomsChamps, strChampBic)) & " déjà présente")
                    End If

                    intIndex += 1
                Catch exLigne As Exception
                    wLog("Erreur lors de l'insertion de la banque SCT : " & exLigne.Message & exLigne.StackTrace)
                    intIndex += 1
                End Try
            Next

            Dim recap As New clsRecapRapport
            recap.cle = "Nombre de banques créées"
            recap.valeur = CStr(intNbBanquesCreees)
            _Recapitulatif.Add(recap)
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Inserts or updates one beneficiary per distinct BENEF_CODE and links it to company
    ''' gstrNumSocImp. The first record with a code inserts it and caches BENEF_CODE to ID_BENEF;
    ''' later records with a cached code update that row instead. The company link is cached by
    ''' (ID_BENEF, SOC_CODE) and written once per pair. The summary count covers inserts only, not
    ''' updates or links.
    ''' </summary>
    Public Function insererBeneficiaires(ByRef strMessage As String, ByRef FormAttenteImport As FormAttenteUtilisateur) As Boolean

        Try
            Dim strChampCode As String = String.Empty
            Dim strChampRS As String = String.Empty
            Dim strChampAd1 As String = String.Empty
            Dim strChampAd2 As String = String.Empty
            Dim strChampMail As String = String.Empty
            Dim strChampRef As String = String.Empty
            Dim strChampIban As String = String.Empty
            Dim strChampCodePays As String = String.Empty
            Dim strNomsChamps As String()
            Dim intNbBenefInseres As Integer = 0
            Dim intIndex As Integer

            ' In both modes the code is read from BENEF_CODE at position 0; the other names switch
            ' between the CT_ columns and the BENEF_ columns.
            Select Case gstrModuleImp
                Case "Virements SEPA"
                    strChampCode = "BENEF_CODE"
                    strChampRS = "CT_RS"
                    strChampAd1 = "CT_AD1"
                    strChampAd2 = "CT_AD2"
                    strChampMail = "CT_BENEF_MAIL"
                    strChampRef = "CT_BENEF_REF"
                    strChampIban = "CT_IBAN"
                    strChampCodePays = "CT_BENEF_CODEPAYS"
                    strNomsChamps = gstrChampsFichierRem
                Case Else
                    strChampCode = "BENEF_CODE"
                    strChampRS = "BENEF_RS"
                    strChampAd1 = "BENEF_AD1"
                    strChampAd2 = "BENEF_AD2"
                    strChampMail = "BENEF_MAIL"
                    strChampRef = "BENEF_REF"
                    strChampIban = "DOB_IBAN"
                    strChampCodePays = "BENEF_CODEPAYS"
                    strNomsChamps = gstrChampsFichier
            End Select

            intIndex = 0
            For Each enregistrement As String() In _listeEnregistrements
                Try
                    evoluerProgression(intIndex, _listeEnregistrements.Count, FormAttenteImport)
                    If Not _rapport(intIndex).isCorrect Then
                        intIndex += 1
                        Continue For
                    End If

                    If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        intIndex += 1
                        Continue For
                    End If

                    Dim valeurs As New Hashtable
                    valeurs("BENEF_CODE") = enregistrement(Array.IndexOf(strNomsChamps, strChampCode))
                    valeurs("BENEF_RS") = enregistrement(Array.IndexOf(strNomsChamps, strChampRS))
                    valeurs("BENEF_AD1") = enregistrement(Array.IndexOf(strNomsChamps, strChampAd1))
                    valeurs("BENEF_AD2") = enregistrement(Array.IndexOf(strNomsChamps, strChampAd2))
                    valeurs("BENEF_MAIL") = enregistrement(Array.IndexOf(strNomsChamps, strChampMail))
                    valeurs("BENEF_REF") = enregistrement(Array.IndexOf(strNomsChamps, strChampRef))
                    valeurs("BENEF_CODEPAYS") = enregistrement(Array.IndexOf(strNomsChamps, strChampCodePays))
                    valeurs("BENEF_IBAN") = enregistrement(Array.IndexOf(strNomsChamps, strChampIban))

                    ' An empty country is taken from the IBAN and an empty company name from the
                    ' code, before either the insert or the update uses them.
                    If IsEmpty(valeurs("BENEF_CODEPAYS"), True) AndAlso Not IsEmpty(valeurs("BENEF_IBAN"), True) Then
                        valeurs("BENEF_CODEPAYS") = CutString(CStr(valeurs("BENEF_IBAN")), 2)
                    End If

                    If IsEmpty(valeurs("BENEF_RS"), True) Then
                        valeurs("BENEF_RS") = valeurs("BENEF_CODE")
                    End If

                    Dim intIdBenef As Integer = -1
                    ' The lookup is by code only, so a repeated code reaches the update branch
                    ' carrying the later record's values.
                    Dim ligneMemoire As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {valeurs("BENEF_CODE")}, New String() {"BENEF_CODE"}, BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)

                    If ligneMemoire Is Nothing Then
                        Dim requeteBenef As New CLSRequeteInsert("BENEFICIAIRE")
                        requeteBenef.add("BENEF_CODE", CStr(valeurs("BENEF_CODE")), 70, True, "", False)
                        requeteBenef.add("BENEF_RS", CStr(valeurs("BENEF_RS")), 70, True, "", False)
                        requeteBenef.add("BENEF_AD1", CStr(valeurs("BENEF_AD1")), 70, True, "", False)
                        requeteBenef.add("BENEF_AD2", CStr(valeurs("BENEF_AD2")), 70, True, "", False)
                        requeteBenef.addMail("BENEF_MAIL", CStr(valeurs("BENEF_MAIL")))
                        requeteBenef.add("BENEF_REF", CStr(valeurs("BENEF_REF")), 255, True, "", False)
                        requeteBenef.add("BENEF_CODEPAYS", CStr(valeurs("BENEF_CODEPAYS")), 2, True, "", False)

                        Dim strErreurAjout As String = String.Empty
                        ' A failed insert marks the record incorrect and skips the company link;
                        ' the code stays uncached, so the next record with it tries the insert
                        ' again.
                        If Not BaseDeDonnees.AddRequeteTransaction(requeteBenef.ToRequeteString(True, True), BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE, True, strErreurAjout, Nothing, Nothing) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Erreur lors de l'ajout du code bénéficiaire " & valeurs("BENEF_CODE") & " : " & strErreurAjout)
                            intIndex += 1
                            Continue For
                        End If

                        _rapport(intIndex).ajouterMessage("Ajout du bénéficiaire")
                        intNbBenefInseres += 1
                        ' ID read straight after the insert and cached with the code for the
                        ' account, group and transfer phases.
                        intIdBenef = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, -1, Nothing, Nothing)
                        ' If caching fails, the whole SCT_BENEFICIAIRE store is purged.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"BENEF_CODE", "ID_BENEF"}, New Object() {valeurs("BENEF_CODE"), intIdBenef}, BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE) Then
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)
                        End If
                    Else
                        intIdBenef = CInt(ligneMemoire("ID_BENEF"))
                        ' Update path: the row keeps its code and ID, and the descriptive fields
                        ' take this record's values, so the last record with a given code decides
                        ' what is stored.
                        Dim requeteMaj As New CLSRequeteUpdate("BENEFICIAIRE")
                        requeteMaj.add("BENEF_AD1", CStr(valeurs("BENEF_AD1")), 0)
                        requeteMaj.add("BENEF_AD2", CStr(valeurs("BENEF_AD2")), 0)
                        requeteMaj.add("BENEF_CODEPAYS", CStr(valeurs("BENEF_CODEPAYS")), 0)
                        requeteMaj.addMail("BENEF_MAIL", CStr(valeurs("BENEF_MAIL")))
                        requeteMaj.add("BENEF_REF", CStr(valeurs("BENEF_REF")), 0)
                        requeteMaj.add("BENEF_RS", CStr(valeurs("BENEF_RS")), 0)
                        requeteMaj.addWhereInteger("ID_BENEF", CStr(intIdBenef))

                        Dim strErreurMaj As String = String.Empty
                        If Not BaseDeDonnees.AddRequeteTransaction(requeteMaj.toRequeteString(True, True), BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE, True, strErreurMaj, Nothing, Nothing) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Erreur lors de la mise à jour du code bénéficiaire " & valeurs("BENEF_CODE") & " : " & strErreurMaj)
                            intIndex += 1
                            Continue For
                        End If
                    End If

                    If Not IsEmpty(intIdBenef, True) Then
                        ' The link is looked up by (ID_BENEF, gstrNumSocImp); a cached pair means
                        ' it already exists and only a note is added.
                        ligneMemoire = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {intIdBenef, gstrNumSocImp}, New String() {"ID_BENEF", "SOC_CODE"}, BaseDeDonnees.ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE)
                        If ligneMemoire Is Nothing Then
                            Dim requeteSociete As New CLSRequeteInsert("SOCIETE_BENEFICIAIRE")
                            requeteSociete.addInteger("SOC_CODE", gstrNumSocImp)
                            requeteSociete.addInteger("ID_BENEF", CStr(intIdBenef))

                            Dim strErreurSociete As String = String.Empty
                            If Not BaseDeDonnees.AddRequeteTransaction(requeteSociete.ToRequeteString(False, False), BaseDeDonnees.ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE, True, strErreurSociete, Nothing, Nothing) Then
                                _rapport(intIndex).isCorrect = False
                                _rapport(intIndex).ajouterMessage("Erreur lors du rattachement du code bénéficiaire " & valeurs("BENEF_CODE") & " à la société : " & strErreurSociete)
                                intIndex += 1
                                Continue For
                            End If

                            _rapport(intIndex).ajouterMessage("Rattachement à la société '" & gstrNomSocieteImport & "'")
                            If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_BENEF", "SOC_CODE"}, New Object() {intIdBenef, gstrNumSocImp}, BaseDeDonnees.ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE) Then
                                BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE)
                            End If
                        Else
                            _rapport(intIndex).ajouterMessage("Le bénéficiaire est déjà rattaché à la société " & gstrNomSocieteImport)
                        End If
                    End If

                    intIndex += 1
                Catch exLigne As Exception
                    wLog("Erreur bloquante lors de l'ajout d'un bénéficiaire SCT : " & exLigne.Message & exLigne.StackTrace)
                    intIndex += 1
                End Try
            Next

            _Recapitulatif.Add(New clsRecapRapport("Nombre de bénéficiaires insérés", CStr(intNbBenefInseres)))
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Creates the account row that ties a beneficiary to its bank and IBAN, cached as (ID_BENEF,
    ''' DOB_IBAN) to DOB_CODE. It needs ID_BENEF from the beneficiary store and ID_BANQUE from the
    ''' bank store, so it must run after both phases; either one missing marks the record incorrect.
    ''' An existing pair only adds a note. Appends the count of accounts created.
    ''' </summary>
    Public Function insererDomiciliations(ByRef strMessage As String, ByRef FormAttenteImport As FormAttenteUtilisateur) As Boolean

        Try
            Dim intNbDomiciliations As Integer = 0
            Dim strBase As String = AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD
            import_SDD.getListeChampFromTable("DOB_IBAN", "DOMICILIATION_BENEFICIAIRE", AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD)
            Dim strChampAgence As String = String.Empty
            Dim strChampIban As String = String.Empty
            Dim strChampBic As String = String.Empty
            Dim strNomsChamps As String()
            Dim intIndex As Integer

            Select Case gstrModuleImp
                Case "Virements SEPA"
                    strChampAgence = "CT_AGENCE"
                    strChampIban = "CT_IBAN"
                    strChampBic = "CT_BQE_BIC"
                    strNomsChamps = gstrChampsFichierRem
                Case Else
                    strChampAgence = "DOB_AGENCE"
                    strChampIban = "DOB_IBAN"
                    strChampBic = "BQE_BIC"
                    strNomsChamps = gstrChampsFichier
            End Select

            ' Starts at -1 and is incremented first, so every Continue For below leaves intIndex
            ' on the current record with no separate increment.
            intIndex = -1
            For Each enregistrement As String() In _listeEnregistrements
                intIndex += 1
                Try
                    evoluerProgression(intIndex, _listeEnregistrements.Count, FormAttenteImport)
                    If Not _rapport(intIndex).isCorrect Then
                        Continue For
                    End If

                    If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        Continue For
                    End If

                    Dim valeurs As New Hashtable
                    valeurs("DOB_AGENCE") = enregistrement(Array.IndexOf(strNomsChamps, strChampAgence))
                    valeurs("DOB_IBAN") = enregistrement(Array.IndexOf(strNomsChamps, strChampIban))

                    ' An empty agency takes the bank name derived from the IBAN, then 'AGENCE '
                    ' plus a cut of the IBAN, so the stored agency is never an empty string.
                    If IsEmpty(valeurs("DOB_AGENCE"), True) Then
                        valeurs("DOB_AGENCE") = ImportGeneralGetNomBankFromIban(CStr(valeurs("DOB_IBAN")))
                    End If

                    If IsEmpty(valeurs("DOB_AGENCE"), True) Then
                        valeurs("DOB_AGENCE") = "AGENCE " & CutString(CStr(valeurs("DOB_IBAN")), 8)
                    End If

                    ' BENEF_CODE sits at position 0 in both field lists, so its name is used
                    ' directly in either mode.
                    Dim ligneMemoire As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {enregistrement(Array.IndexOf(strNomsChamps, "BENEF_CODE"))}, New String() {"BENEF_CODE"}, BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)
                    If ligneMemoire Is Nothing Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("ID bénéficiaire pour le code : " & enregistrement(Array.IndexOf(strNomsChamps, "BENEF_CODE")) & " introuvable")
                        Continue For
                    End If
                    valeurs("ID_BENEF") = ligneMemoire("ID_BENEF")

                    ligneMemoire = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {enregistrement(Array.IndexOf(strNomsChamps, strChampBic))}, New String() {"BQE_BIC"}, BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE)
                    If ligneMemoire Is Nothing Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("ID banque pour le BIC : " & enregistrement(Array.IndexOf(strNomsChamps, strChampBic)) & " introuvable")
                        Continue For
                    End If
                    valeurs("ID_BANQUE") = ligneMemoire("ID_BANQUE")

                    ' The same IBAN under the same beneficiary is written once; a second record
                    ' with it reuses the cached DOB_CODE.
                    ligneMemoire = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {valeurs("ID_BENEF"), valeurs("DOB_IBAN")}, New String() {"ID_BENEF", "DOB_IBAN"}, BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE)
                    If ligneMemoire Is Nothing Then
                        Dim requeteDomiciliation As New CLSRequeteInsert("DOMICILIATION_BENEFICIAIRE")
                        requeteDomiciliation.add("DOB_AGENCE", CStr(valeurs("DOB_AGENCE")), 70, True, "", False)
                        requeteDomiciliation.addInteger("ID_BENEF", CStr(valeurs("ID_BENEF")))
                        requeteDomiciliation.addInteger("ID_BANQUE", CStr(valeurs("ID_BANQUE")))
                        requeteDomiciliation.add("DOB_IBAN", CStr(valeurs("DOB_IBAN")), 34, True, "", False)

                        Dim strErreur As String = String.Empty
                        If Not BaseDeDonnees.AddRequeteTransaction(requeteDomiciliation.ToRequeteString(True, False), BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE, True, strErreur, Nothing, Nothing) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Erreur lors de l'ajout de la domiciliation : " & strErreur)
                            Continue For
                        End If

                        _rapport(intIndex).ajouterMessage("Ajout de la domiciliation")
                        intNbDomiciliations += 1
                        ' ID read straight after the insert and cached with beneficiary and IBAN
                        ' for the group and transfer phases.
                        Dim intDobCode As Integer = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(strBase, -1, Nothing, Nothing)
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_BENEF", "DOB_IBAN", "DOB_CODE"}, New Object() {valeurs("ID_BENEF"), valeurs("DOB_IBAN"), intDobCode}, BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE) Then
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE)
                        End If
                    Else
                        _rapport(intIndex).ajouterMessage("Domiciliation déjà rattachée à ce bénéficiaire")
                    End If
                Catch exLigne As Exception
                    wLog("Erreur lors de l'ajout de la domiciliation SCT : " & exLigne.Message & exLigne.StackTrace)
                End Try
            Next

            Dim recap As New clsRecapRapport
            recap.cle = "Nombre de domiciliations créés"
            recap.valeur = CStr(intNbDomiciliations)
            _Recapitulatif.Add(recap)
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Links beneficiaries to a group in REPERE_BENEFICIAIRE together with the record's amount,
    ''' remittance line, reference and BDF country code. The group is gstrNomGroupeImport when set,
    ''' otherwise the record's BENEF_REPERE; a record with neither is passed over with no message
    ''' and no count. A link is keyed by (ID_BENEF, DOB_CODE, group) and written once. Appends the
    ''' count of links created.
    ''' </summary>
    Private Function insererGroupesBeneficiaires(ByRef strMessage As String, ByRef FormAttenteImport As FormAttenteUtilisateur) As Boolean

        Try
            Dim intNbRattachements As Integer = 0

            ' If isFichierCSV returns False for this call and no global group name is set, the
            ' phase records a zero count and returns before reading any record.
            If Not isFichierCSV("") Then
                If IsNothing(gstrNomGroupeImport) OrElse gstrNomGroupeImport.Length = 0 Then
                    _Recapitulatif.Add(New clsRecapRapport("Nombre de bénéficiaires rattachés à un groupe", "0"))
                    Return True
                End If
            End If

            Dim strNomsChamps As String()
            Dim strChampRepere As String
            Dim strChampMontant As String
            Dim strChampRI As String
            Dim strChampRefId As String
            Dim strChampCodePaysBdf As String
            Dim strChampIban As String
            Dim intIndex As Integer

            Select Case gstrModuleImp
                Case "Virements SEPA"
                    strNomsChamps = gstrChampsFichierRem
                    strChampRepere = "BENEF_REPERE"
                    strChampMontant = "CT_MONTANT"
                    strChampRI = "CT_RI"
                    strChampRefId = "CT_REF_ID"
                    strChampCodePaysBdf = "CT_CODEPAYS_BDF"
                    strChampIban = "CT_IBAN"
                Case Else
                    strNomsChamps = gstrChampsFichier
                    strChampRepere = "BENEF_REPERE"
                    strChampMontant = "BENEF_MONTANT"
                    strChampRI = "BENEF_RI"
                    strChampRefId = "BENEF_REF_ID"
                    strChampCodePaysBdf = "BENEF_CODEPAYS_BDF"
                    strChampIban = "DOB_IBAN"
            End Select

            intIndex = 0
            For Each enregistrement As String() In _listeEnregistrements
                Try
                    evoluerProgression(intIndex, _listeEnregistrements.Count, FormAttenteImport)

                    ' The profile check comes before the isCorrect check here, so a row already
                    ' incorrect still receives the profile message.
                    If Not IsNothing(gProfil) AndAlso DeCrypter(gProfil.INTERDIRE_GESTION_CLIENT) = "oui" Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("Ajout de coordonnées impossible, profil non habilité")
                        intIndex += 1
                        Continue For
                    End If

                    If Not _rapport(intIndex).isCorrect Then
                        intIndex += 1
                        Continue For
                    End If

                    Dim strGroupe As String = String.Empty
                    ' IndexOf gives -1 when the list has no BENEF_REPERE name; the record then has
                    ' no group of its own.
                    strGroupe = If(Array.IndexOf(strNomsChamps, strChampRepere) = -1, Nothing, enregistrement(Array.IndexOf(strNomsChamps, strChampRepere)))

                    ' A global group name overrides the per-record value for every record.
                    If Not IsNothing(gstrNomGroupeImport) AndAlso gstrNomGroupeImport.Length > 0 Then
                        strGroupe = gstrNomGroupeImport
                    End If

                    Dim valeurs As New Hashtable

                    If Not IsNothing(strGroupe) AndAlso strGroupe.Length > 0 Then
                        Dim ligneBenef As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {enregistrement(Array.IndexOf(strNomsChamps, "BENEF_CODE"))}, New String() {"BENEF_CODE"}, BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)
                        If ligneBenef Is Nothing Then
                            _rapport(intIndex).ajouterMessage("Erreur lors de la récupération de l'ID du bénéficiaire" & enregistrement(Array.IndexOf(strNomsChamps, "BENEF_CODE")))
                            _rapport(intIndex).isCorrect = False
                            intIndex += 1
                            Continue For
                        End If
                        valeurs("ID_BENEF") = ligneBenef("ID_BENEF")

                        ' Finds the DOB_CODE that insererDomiciliations cached for this
                        ' beneficiary and the record's IBAN.
                        Dim ligneDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {valeurs("ID_BENEF"), enregistrement(Array.IndexOf(strNomsChamps, strChampIban))}, New String() {"ID_BENEF", "DOB_IBAN"}, BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE)
                        If ligneDomiciliation Is Nothing Then
                            _rapport(intIndex).ajouterMessage("Erreur lors de l'ajout du groupe " & strGroupe & " : la domiciliation n'a pas été trouvée pour ce bénéficiaire")
                            _rapport(intIndex).isCorrect = False
                            intIndex += 1
                            Continue For
                        End If
                        valeurs("DOB_CODE") = ligneDomiciliation("DOB_CODE")

                        ' An existing (beneficiary, account, group) triple only adds a note and is
                        ' not counted.
                        If BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {valeurs("ID_BENEF"), valeurs("DOB_CODE"), strGroupe}, New String() {"ID_BENEF", "DOB_CODE", "BENEF_REPERE"}, BaseDeDonnees.ListeBDDMemoire.SCT_REPERE_BENEFICIAIRE) IsNot Nothing Then
                            _rapport(intIndex).ajouterMessage("Bénéficiaire déjà rattaché au groupe")
                            intIndex += 1
                            Continue For
                        End If

                        Dim requeteRepere As New CLSRequeteInsert("REPERE_BENEFICIAIRE")
                        requeteRepere.addInteger("ID_BENEF", CStr(valeurs("ID_BENEF")))
                        requeteRepere.addInteger("DOB_CODE", CStr(valeurs("DOB_CODE")))
                        requeteRepere.add("BENEF_REPERE", strGroupe, 70, True, "", False)
                        ' The amount comes from CT_MONTANT in transfer mode and BENEF_MONTANT
                        ' otherwise; the currency is always stored as EUR, whatever BENEF_DEVISE
                        ' holds.
                        requeteRepere.addMontant("BENEF_MONTANT", enregistrement(Array.IndexOf(strNomsChamps, strChampMontant)))
                        requeteRepere.add("BENEF_DEVISE", "EUR", 0, True, "", False)
                        requeteRepere.add("BENEF_RI", enregistrement(Array.IndexOf(strNomsChamps, strChampRI)), 0, True, "", False)
                        requeteRepere.add("BENEF_REF_ID", enregistrement(Array.IndexOf(strNomsChamps, strChampRefId)), 0, True, "", False)
                        requeteRepere.add("BENEF_CODEPAYS_BDF", enregistrement(Array.IndexOf(strNomsChamps, strChampCodePaysBdf)), 0, True, "", False)

                        Dim strErreur As String = String.Empty
                        If Not BaseDeDonnees.AddRequeteTransaction(requeteRepere.ToRequeteString(True, False), AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, strErreur, Nothing, Nothing) Then
                            _rapport(intIndex).isCorrect = False
                            _rapport(intIndex).ajouterMessage("Erreur lors du rattachement du bénéficiaire au groupe : " & strErreur)
                            intIndex += 1
                            Continue For
                        End If

                        intNbRattachements += 1
                        _rapport(intIndex).ajouterMessage("Rattachement au groupe " & strGroupe)
                        ' Cached so a repeated beneficiary and IBAN in the same file is not linked
                        ' twice to the group; a failure to cache purges the whole store.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"ID_BENEF", "DOB_CODE", "BENEF_REPERE"}, New Object() {valeurs("ID_BENEF"), valeurs("DOB_CODE"), strGroupe}, BaseDeDonnees.ListeBDDMemoire.SCT_REPERE_BENEFICIAIRE) Then
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_REPERE_BENEFICIAIRE)
                        End If
                    End If

                    intIndex += 1
                Catch exLigne As Exception
                    wLog("Erreur lors du rattachement à un groupe SCT : " & exLigne.Message & exLigne.StackTrace)
                    intIndex += 1
                End Try
            Next

            Dim recap As New clsRecapRapport
            recap.cle = "Nombre de bénéficiaires rattachés à un groupe"
            recap.valeur = CStr(intNbRattachements)
            _Recapitulatif.Add(recap)
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Writes one CREDIT_TRANSFERT row per correct record, in 'Virements SEPA' mode only. Each row
    ''' needs ID_BENEF by code, DOB_CODE by (ID_BENEF, IBAN) and ID_BANQUE by BIC from the stores
    ''' filled by the earlier phases. Unlike those phases, an exception on a row here also marks its
    ''' report entry incorrect and records the message. Appends the count of transfers added.
    ''' </summary>
    Private Function insererVirements(ByRef strMessage As String, ByRef FormAttenteImport As FormAttenteUtilisateur) As Boolean

        Try
            Dim intNbVirements As Integer = 0

            If gstrModuleImp <> "Virements SEPA" Then
                Return True
            End If

            Dim intIndex As Integer = 0
            For Each enregistrement As String() In _listeEnregistrements
                Try
                    evoluerProgression(intIndex, _listeEnregistrements.Count, FormAttenteImport)
                    If Not _rapport(intIndex).isCorrect Then
                        intIndex += 1
                        Continue For
                    End If

                    Dim valeurs As New Hashtable

                    Dim ligneBenef As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {enregistrement(Array.IndexOf(gstrChampsFichierRem, "BENEF_CODE"))}, New String() {"BENEF_CODE"}, BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)
                    If ligneBenef Is Nothing Then
                        _rapport(intIndex).ajouterMessage("Erreur insertion virement : lors de la récupération de l'ID du bénéficiaire " & enregistrement(Array.IndexOf(gstrChampsFichierRem, "BENEF_CODE")))
                        _rapport(intIndex).isCorrect = False
                        intIndex += 1
                        Continue For
                    End If
                    valeurs("ID_BENEF") = ligneBenef("ID_BENEF")

                    ' DOB_IBAN is part of the key, so the record's IBAN must be the one the
                    ' account was created with.
                    Dim ligneDomiciliation As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {valeurs("ID_BENEF"), enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_IBAN"))}, New String() {"ID_BENEF", "DOB_IBAN"}, BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE)
                    If ligneDomiciliation Is Nothing Then
                        _rapport(intIndex).ajouterMessage("Erreur insertion virement : la domiciliation n'a pas été trouvée pour ce bénéficiaire")
                        _rapport(intIndex).isCorrect = False
                        intIndex += 1
                        Continue For
                    End If
                    valeurs("DOB_CODE") = ligneDomiciliation("DOB_CODE")

                    ' Looked up by the record's BIC, which insererBanques may have filled in from
                    ' the IBAN.
                    Dim ligneBanque As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New Object() {enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BQE_BIC"))}, New String() {"BQE_BIC"}, BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE)
                    If ligneBanque Is Nothing Then
                        _rapport(intIndex).ajouterMessage("Erreur insertion virement : la banque n'a pas été trouvée pour ce bénéficiaire")
                        _rapport(intIndex).isCorrect = False
                        intIndex += 1
                        Continue For
                    End If
                    valeurs("ID_BANQUE") = ligneBanque("ID_BANQUE")

                    ' No duplicate check is made: every correct record becomes a new transfer row,
                    ' even if beneficiary, account and amount repeat.
                    Dim requeteVirement As New CLSRequeteInsert("CREDIT_TRANSFERT")
                    requeteVirement.addInteger("SOC_CODE", gstrNumSocImp)
                    requeteVirement.addInteger("DOB_CODE", CStr(valeurs("DOB_CODE")))
                    requeteVirement.add("BENEF_CODE", enregistrement(Array.IndexOf(gstrChampsFichierRem, "BENEF_CODE")), 70, True, "", False)
                    requeteVirement.addInteger("ID_BENEF", CStr(valeurs("ID_BENEF")))
                    requeteVirement.add("CT_RS", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_RS")), 70, True, "", False)
                    requeteVirement.add("CT_AD1", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_AD1")), 70, True, "", False)
                    requeteVirement.add("CT_AD2", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_AD2")), 70, True, "", False)
                    requeteVirement.add("CT_IBAN", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_IBAN")), 34, True, "", False)
                    requeteVirement.add("CT_AGENCE", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_AGENCE")), 70, True, "", False)
                    requeteVirement.addInteger("ID_BANQUE", CStr(valeurs("ID_BANQUE")))
                    requeteVirement.add("CT_BQE_NOM", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BQE_NOM")), 70, True, "", False)
                    requeteVirement.add("CT_BQE_CODEPAYS", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BQE_CODEPAYS")), 2, True, "", False)
                    requeteVirement.add("CT_BQE_BIC", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BQE_BIC")), 11, True, "", False)
                    requeteVirement.addMail("CT_BENEF_MAIL", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BENEF_MAIL")))
                    requeteVirement.add("CT_BENEF_REF", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BENEF_REF")), 255, True, "", False)
                    requeteVirement.addMontant("CT_MONTANT", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_MONTANT")))
                    requeteVirement.add("CT_DEVISE", "EUR", 0, True, "", False)
                    ' For XML input this field holds the string form of the payment block's
                    ' execution date.
                    requeteVirement.addDate("CT_EXECUTION", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_EXECUTION")))
                    requeteVirement.add("CT_RI", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_RI")), 140, True, "", False)
                    requeteVirement.add("CT_REF_ID", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_REF_ID")), 35, True, "", False)
                    requeteVirement.add("CT_BENEF_CODEPAYS", enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BENEF_CODEPAYS")), 2, True, "", False)

                    Dim strErreur As String = String.Empty
                    If Not BaseDeDonnees.AddRequeteTransaction(requeteVirement.ToRequeteString(True, False), AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, strErreur, Nothing, Nothing) Then
                        _rapport(intIndex).isCorrect = False
                        _rapport(intIndex).ajouterMessage("Erreur lors de la création du virement SCT : " & strErreur)
                        intIndex += 1
                        Continue For
                    End If

                    intNbVirements += 1
                    _rapport(intIndex).ajouterMessage("Virement SCT ajouté")
                    intIndex += 1
                Catch exLigne As Exception
                    wLog("Erreur lors de la création du virement SCT : " & exLigne.Message & exLigne.StackTrace)
                    _rapport(intIndex).isCorrect = False
                    _rapport(intIndex).ajouterMessage("Erreur lors de la création du virement SCT : " & exLigne.Message)
                    intIndex += 1
                End Try
            Next

            _Recapitulatif.Add(New clsRecapRapport("Nombre de virements ajoutés", CStr(intNbVirements)))
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Builds one report entry per record at the same index, holding file path, position, company
    ''' name, BIC and IBAN read with the current mode's field names, marked correct with the comment
    ''' 'Traitement correct'. Later phases change isCorrect and add messages but leave that comment.
    ''' It also resets _Recapitulatif, so it must run before the phases that append summary counts.
    ''' </summary>
    Private Function creerRapport(ByRef strMessage As String) As Boolean

        Try
            Dim intIndexLigne As Integer = 0

            For Each enregistrement As String() In _listeEnregistrements
                Dim entree As New EntreeRapport
                entree.nomFichier = gstrCheminCompletFichierImport
                ' Counts kept records, not file lines: the CSV header and dropped blank lines are
                ' not counted, so index 0 is the first kept record.
                entree.intIndexLigne = intIndexLigne

                Select Case gstrModuleImp
                    Case "Virements SEPA"
                        entree.raisonSociale = enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_RS"))
                        entree.BIC = enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_BQE_BIC"))
                        entree.IBAN = enregistrement(Array.IndexOf(gstrChampsFichierRem, "CT_IBAN"))
                    Case Else
                        entree.raisonSociale = enregistrement(Array.IndexOf(gstrChampsFichier, "BENEF_RS"))
                        entree.BIC = enregistrement(Array.IndexOf(gstrChampsFichier, "BQE_BIC"))
                        entree.IBAN = enregistrement(Array.IndexOf(gstrChampsFichier, "DOB_IBAN"))
                End Select

                entree.isCorrect = True
                entree.commentaire = "Traitement correct"
                intIndexLigne += 1
                _rapport.Add(entree)
            Next

            _Recapitulatif = New List(Of clsRecapRapport)
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Appends to gstrCheminRapportImportation, in Windows-1252, one tab-separated line per report
    ''' entry and then one summary line. Entry layout: file path, four tabs, index, company name,
    ''' IBAN, 1 or 0 for isCorrect, an empty column, the comment, then each message followed by '|'.
    ''' Entry 3, correct, with one message gives the path, four tabs, then 3, the name, the IBAN, 1,
    ''' an empty column, 'Traitement correct' and 'Ajout du bénéficiaire|'.
    ''' </summary>
    Private Function ecrireRapport(ByRef strMessage As String, ByRef FormAttenteImport As FormAttenteUtilisateur) As Boolean

        Try
            Using fichierRapport As New StreamWriter(gstrCheminRapportImportation, True, Encoding.GetEncoding(1252))
                Dim ligneRapport As StringBuilder
                Dim intIndex As Integer = -1

                For Each entree As EntreeRapport In _rapport
                    intIndex += 1
                    ' Progress runs over _rapport.Count, which equals the number of records.
                    evoluerProgression(intIndex, _rapport.Count, FormAttenteImport)
                    ligneRapport = New StringBuilder
                    ligneRapport.Append(entree.nomFichier).Append(vbTab & vbTab & vbTab & vbTab)
                    ligneRapport.Append(entree.intIndexLigne).Append(vbTab)
                    ligneRapport.Append(entree.raisonSociale).Append(vbTab)
                    ligneRapport.Append(entree.IBAN).Append(vbTab)
                    ligneRapport.Append(If(entree.isCorrect, "1", "0")).Append(vbTab)
                    ligneRapport.Append(vbTab)
                    ligneRapport.Append(entree.commentaire).Append(vbTab)
                    For Each message As String In entree.listeMessages
                        ligneRapport.Append(message).Append("|")
                    Next
                    fichierRapport.WriteLine(ligneRapport.ToString)
                Next

                ligneRapport = New StringBuilder
                ' Each pair becomes 'key:value#', for example 'Nombre de banques créées:2#'; the
                ' line is written even when the list is empty.
                For Each recap As clsRecapRapport In _Recapitulatif
                    ligneRapport.Append(recap.cle).Append(":").Append(recap.valeur).Append("#")
                Next
                fichierRapport.WriteLine(ligneRapport.ToString)
            End Using
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Points BaseDeDonnees at gstrCheminDonneesImp, replaces the per-run lists, purges the five
    ''' SCT memory stores filled by any earlier run, then sets the field-name globals for
    ''' gstrModuleImp. Returns False with message and stack trace on any exception.
    ''' </summary>
    Private Function initialiserVariables(ByRef strMessage As String) As Boolean

        Try
            BaseDeDonnees.gstrCheminDonnees = gstrCheminDonneesImp

            _listeEnregistrements = New List(Of String())
            _rapport = New List(Of EntreeRapport)
            _Recapitulatif = New List(Of clsRecapRapport)
            _ListeRemisesInsert = New List(Of CLSRequeteInsert)

            _ListeDomiciliations = New List(Of String)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_BANQUE)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_BENEFICIAIRE)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_DOMICILIATION_BENEFICIAIRE)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_REPERE_BENEFICIAIRE)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SCT_SOCIETE_BENEFICIAIRE)

            Renseigne_var_globales_SEPA(gstrModuleImp)

            Return True
        Catch ex As Exception
            strMessage = ex.Message & ex.StackTrace
            Return False
        End Try

    End Function

    'Specification de controle d'un champ lu dans une donnee
    Private Function Verif_Validite_Donnees_SCT(ByVal strNomChamp As String, ByRef strDonnee As String) As Boolean

        ' Checks one value against the rules Recup_Info_Champ_SCT gives for its name and returns
        ' False only for a mandatory field left empty or invalid. An invalid value of a
        ' non-repairable optional field becomes one space; a repairable field keeps what
        ' Nettoyage_Donnee_SCT rewrote. CT_BQE_BIC 'ABC' fails the 'bi' length rule and, mandatory
        ' and not repairable, returns False; BENEF_CODEPAYS 'F1' fails 'cp' and becomes a space.
        Dim strTypeDonnee As String = ""
        ' For an unknown name these four keep their initial values (optional, not repairable,
        ' empty type, size 0), so cleaning then reaches its Case Else error box.
        Dim intTailleChamp As Integer
        Dim bChampOblig As Boolean
        Dim bDonneeModifiable As Boolean

        'Récupere les caractéristiques du champ
        Recup_Info_Champ_SCT(strNomChamp, bChampOblig, bDonneeModifiable, strTypeDonnee, intTailleChamp)

        If strDonnee.Trim(" "c) = "" AndAlso bChampOblig Then
            Return False
        End If

        'Teste la validite 
        If Not Nettoyage_Donnee_SCT(strDonnee, intTailleChamp, strTypeDonnee, bDonneeModifiable) Then
            'Rejet si erreur majeure
            If Not bDonneeModifiable Then
                If bChampOblig Then
                    Return False
                Else
                    'remplacement du champ par un espace si champ facultatif et donnée incohérente
                    strDonnee = " "
                End If
            End If
        End If

        ' Checked again because cleaning may empty a mandatory value while reporting success:
        ' CT_MONTANT 'ABC' fails TryParse, is emptied under the 'mt' rule, and is rejected here.
        If strDonnee.Trim(" "c) = "" AndAlso bChampOblig Then
            Return False
        Else
            Return True
        End If

    End Function

    'Fonction détaillée du controle d'une donnee en entree
    Private Function Nettoyage_Donnee_SCT(ByRef strDonnee As String, ByVal intTailleChamp As Integer, ByVal strTypeDonnee As String, ByVal bDonneeModifiable As Boolean) As Boolean

        ' Rewrites strDonnee in place for one type code and returns False on any problem, blocking
        ' or not; the caller decides what False means from the field's flags. The value is first
        ' passed to normalizeString with the field size and upper-cased. Types mail, devise, s,
        ' i/db, dt and mt may change the value; r, mn, bo, bi, ec, fr, mr, cp and ty only judge
        ' it. Beyond letters and digits, 's' values may hold only the characters listed here.
        Dim strListeCarSpeciaux As String = " *.-/)("
        Dim bResultat As Boolean = True

        'réduit la longueur de la données à celle du champ
        strDonnee = normalizeString(strDonnee, True, intTailleChamp)
        'met la donnée en majuscule
        strDonnee = strDonnee.ToUpper

        'Verifie le type de la donnée. si non représentatif, supprime les caractères interdits
        Select Case strTypeDonnee
            ' An empty mail passes; a non-empty one failing isMailValide is emptied.
            Case "mail" 'champ mail
                bResultat = True
                If Not strDonnee Is Nothing AndAlso strDonnee.Length > 0 Then
                    If Not isMailValide(strDonnee) Then
                        strDonnee = String.Empty
                        bResultat = False
                    End If
                End If

            ' An empty currency becomes EUR; any other value passes unchecked.
            Case "devise" 'champ devise
                If strDonnee.Length = 0 Then
                    strDonnee = "EUR"
                    bResultat = True
                End If

            ' A reference must be exactly the field size and made of letters or digits only.
            Case "r" ' Champ référence
                If strDonnee.Length <> intTailleChamp Then
                    bResultat = False
                Else
                    For Each carac As Char In strDonnee
                        If Not Char.IsLetterOrDigit(carac) Then
                            bResultat = False
                        End If
                    Next
                End If

            ' An over-long 's' value is cut to size if repairable; otherwise it is blanked and the
            ' character check is skipped.
            Case "s" : 'donnée avec caractères spéciaux limités
                'réduire la longueur au cas ou
                If strDonnee.Length > intTailleChamp Then
                    If bDonneeModifiable Then
                        'réecrit la donnée
                        strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                        'fait remonter une erreur non bloquante
                        bResultat = False
                    Else
                        'efface la donnée
                        strDonnee = " "
                        bResultat = False
                        Exit Select
                    End If
                End If
                'parcours les caractères pour vérifier les caractères speciaux
                For Each carac In strDonnee
                    ' In a repairable value a forbidden character is replaced by a space
                    ' everywhere at once while the loop walks the original string; in a
                    ' non-repairable one the whole value is blanked. 'ABC & CO', repairable,
                    ' becomes 'ABC   CO' with False as a non-blocking signal.
                    If Not Char.IsLetterOrDigit(carac) AndAlso InStr(strListeCarSpeciaux, carac) = 0 Then
                        If bDonneeModifiable Then
                            strDonnee = strDonnee.Replace(carac, " ")
                            bResultat = False
                        Else
                            'efface la donnée
                            strDonnee = " "
                            bResultat = False
                            GoTo Suite
                        End If
                    End If
                Next

            ' Digits only: an over-long value is cut even when not repairable, then a non-digit is
            ' replaced by a space if repairable or blanks the value. CT_TYPE, size 1 and not
            ' repairable, turns 'A' into a space.
            Case "i", "db" : 'donnée avec chiffres uniquement
                'réduire la longueur au cas ou
                If strDonnee.Length > intTailleChamp Then
                    'réecrit la donnée
                    strDonnee = strDonnee.Remove(intTailleChamp, strDonnee.Length - intTailleChamp)
                    'fait remonter une erreur non bloquante
                    bResultat = False
                End If
                'parcours les caractères pour vérifier les caractères speciaux
                For Each carac In strDonnee
                    If Not Char.IsDigit(carac) Then
                        If bDonneeModifiable Then
                            strDonnee = strDonnee.Replace(carac, " ")
                            bResultat = False
                        Else
                            'efface la donnée
                            strDonnee = " "
                            bResultat = False
                            GoTo Suite
                        End If
                    End If
                Next

            ' Keeps the first intTailleChamp characters, then requires exactly that length with
            ' only digits and '/', emptying anything else; with size 10 a dd/mm/yyyy value passes
            ' and a 9-character one is emptied.
            Case "dt" : 'donnée de type date
                'réduire la longueur au cas ou
                If strDonnee.Length > intTailleChamp Then
                    strDonnee = strDonnee.Substring(0, intTailleChamp)
                End If

                If strDonnee.Length <> intTailleChamp Then
                    strDonnee = ""
                    bResultat = False
                Else
                    For Each carac In strDonnee
                        If Not Char.IsDigit(carac) AndAlso carac <> "/" Then
                            strDonnee = ""
                            bResultat = False
                        End If
                    Next
                End If

            ' A currency-type value must be 1 or 3 letters.
            Case "mn" : 'donnée monétaire
                If strDonnee.Length <> 1 AndAlso strDonnee.Length <> 3 Then
                    bResultat = False
                End If
                For Each carac In strDonnee
                    If Not Char.IsLetter(carac) Then bResultat = False
                Next

            ' Both ',' and '.' become the current culture's decimal separator before TryParse, and
            ' a value that still fails is emptied while the result stays True. '1234,50' becomes
            ' 1234.50 in any culture, while '1,234.50' ends with two decimal separators and is
            ' emptied.
            Case "mt" : 'donnée montant
                strDonnee = strDonnee.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                strDonnee = strDonnee.Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Dim montant As Double = 0
                If Not Double.TryParse(strDonnee, montant) Then
                    strDonnee = ""
                End If

            ' Only '0' or '-1' pass as booleans.
            Case "bo" : 'donnée boolean
                If strDonnee <> "0" AndAlso strDonnee <> "-1" Then
                    bResultat = False
                End If

            ' A BIC must be 8 or 11 letters or digits.
            Case "bi" : 'donnée BIC
                If strDonnee.Length <> 8 AndAlso strDonnee.Length <> 11 Then bResultat = False
                For Each carac In strDonnee
                    If Not Char.IsLetterOrDigit(carac) Then bResultat = False
                Next

            ' Exactly 3 letters or digits.
            Case "ec" ' données pour le code emetteur national coupure (correspond au code agence pour SCT)
                If strDonnee.Length <> 3 Then bResultat = False
                For Each carac In strDonnee
                    If Not Char.IsLetterOrDigit(carac) Then bResultat = False
                Next

            ' Exactly two digits.
            Case "fr"
                If strDonnee.Length <> 2 Then bResultat = False
                For Each carac In strDonnee
                    If Not Char.IsDigit(carac) Then bResultat = False
                Next

            ' Exactly one digit.
            Case "mr" ' donnnée monnaie remise
                If strDonnee.Length <> 1 Then bResultat = False
                For Each carac In strDonnee
                    If Not Char.IsDigit(carac) Then bResultat = False
                Next

            ' A country code must be two letters.
            Case "cp" : 'données de code pays ISO codé en alpha-2
                If strDonnee.Length <> 2 Then bResultat = False
                For Each carac In strDonnee
                    If Not Char.IsLetter(carac) Then
                        bResultat = False
                    End If
                Next

            ' Only '1' or '2' pass.
            Case "ty"
                If strDonnee = "1" OrElse strDonnee = "2" Then
                    bResultat = True
                Else
                    bResultat = False
                End If

            ' An unknown type shows a modal error box and leaves the result True.
            Case Else
                frmImport.XtraMessageBoxModal("Erreur dans le nettoyage de la donnée " & strDonnee, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select


' Every path, including the GoTo exits, ends here and copies the final value into _textEdit.
Suite:
        _textEdit.Text = strDonnee

        Return bResultat

    End Function

    'Spécification de modification des données d'un enregistrement d'un fichier en entrée
    Public Function Nettoyage_Donnees_Enr_SCT(ByRef strDonneesEnr As String(), ByVal strNomChamps As String()) As Boolean
        'Vérifie le contenu de chaque champ
        Dim intCpteurChamp As Integer

        ' Field i is checked under name i of strNomChamps, so record and name list must share
        ' order, and a record longer than the list throws. The trim is stored back into the array;
        ' the field is passed to Verif_Validite_Donnees_SCT in parentheses, which in VB passes a
        ' copy, so that check's rewrites and Boolean stay local. The function returns True
        ' whenever it does not throw.
        For intCpteurChamp = 0 To strDonneesEnr.Length - 1

            'supprime les espaces a droite et a gauche
            strDonneesEnr(intCpteurChamp) = strDonneesEnr(intCpteurChamp).Trim

            'verifie la validite de la donnee
            Verif_Validite_Donnees_SCT(strNomChamps(intCpteurChamp), (strDonneesEnr(intCpteurChamp)))

        Next

        Return True

    End Function

    ''' <summary>
    ''' Maps a field name to its rules: mandatory flag, whether a bad value may be repaired, type
    ''' code for Nettoyage_Donnee_SCT, and size. The CT_ and BENEF_/DOB_/BQE_ variants of a field
    ''' share a case, so both modes get the same rules. Every name in the two file field lists set
    ''' by Renseigne_var_globales_SEPA has a case; any other name shows a modal error and returns
    ''' with the ByRef values untouched.
    ''' </summary>
    Private Sub Recup_Info_Champ_SCT(ByVal strNomChamp As String, ByRef bChampOblig As Boolean, ByRef bDonneeModifiable As Boolean, ByRef strTypeDonnee As String, ByRef intTailleChamp As Integer)

        Select Case strNomChamp

            Case "DOB_AGENCE", "CT_AGENCE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

            ' Mandatory and not repairable: an IBAN over 34 characters or with a character outside
            ' the 's' set is blanked, which makes the field check fail.
            Case "DOB_IBAN", "CT_IBAN"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 34

            Case "CT_TYPE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "i"
                intTailleChamp = 1

            Case "BQE_CODEPAYS", "CT_BQE_CODEPAYS"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 2

            Case "BQE_NOM", "CT_BQE_NOM"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

            ' Checked by the 'bi' rule; being mandatory and not repairable, a bad BIC makes
            ' Verif_Validite_Donnees_SCT return False.
            Case "BQE_BIC", "CT_BQE_BIC"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "bi"
                intTailleChamp = 11

            ' The transfer amount is mandatory while the group amount below is optional and
            ' repairable; both use the 'mt' rule with size 13.
            Case "CT_MONTANT"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "mt"
                intTailleChamp = 13

            Case "BENEF_MONTANT"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "mt"
                intTailleChamp = 13

            ' Mandatory but repairable, so forbidden characters in a code become spaces instead of
            ' failing the field.
            Case "BENEF_CODE"
                bChampOblig = True
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "BENEF_RS", "CT_RS"
                bChampOblig = True
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "BENEF_AD1", "BENEF_AD2", "CT_AD1", "CT_AD2", "CT_BENEF_REF"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "BENEF_CODEPAYS", "CT_BENEF_CODEPAYS"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "cp"
                intTailleChamp = 2

            Case "BENEF_MAIL", "CT_BENEF_MAIL"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "mail"
                intTailleChamp = 255

            Case "BENEF_REF", "CT_REF_ID", "CT_RI", "BENEF_RI", "BENEF_REF_ID"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "CT_CODEPAYS_BDF", "CT_ECO", "BENEF_ECO", "BENEF_CODEPAYS_BDF"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "BENEF_REPERE"
                bChampOblig = False
                bDonneeModifiable = False
                strTypeDonnee = "s"
                intTailleChamp = 70

            Case "BENEF_DEVISE"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "devise"
                intTailleChamp = 3

            ' Size 10 fits a dd/mm/yyyy date for the 'dt' rule.
            Case "CT_EXECUTION"
                bChampOblig = False
                bDonneeModifiable = True
                strTypeDonnee = "dt"
                intTailleChamp = 10

            Case Else
                frmImport.XtraMessageBoxModal("Erreur dans la récupération des informations du champ " & strNomChamp, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return

        End Select

    End Sub

    ''' <summary>
    ''' Fills the module-wide names and layout for one import mode: table names, database field
    ''' lists, file field lists, and the start index and count of each field group within those
    ''' lists. Every phase of this import reads fields through gstrChampsFichier or
    ''' gstrChampsFichierRem, so their order must match the record built by lireFichierXML and the
    ''' CSV columns. An unrecognised mode assigns nothing.
    ''' </summary>
    Public Sub Renseigne_var_globales_SEPA(ByVal strModule As String)

        Select Case strModule
            Case "Virements SEPA"

                gstrNomBaseImp = "SE_SEPA_CT.accdb"
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRem = "CREDIT_TRANSFERT"
                gstrNomTableRep = "REPERE_BENEFICIAIRE"
                gstrNomTableRem = "CREDIT_TRANSFERT"

                gstrNomTableBqe = "BANQUE"

                ' gstrChampsBase lists 19 beneficiary-side names; gstrChampsBaseRem lists the 18
                ' transfer columns, the number gintNbreChampsBaseTotal holds in this mode.
                gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_MAIL,BENEF_REF,BENEF_CODEPAYS,DOB_IBAN,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_CODEPAYS,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_RI,BENEF_REF_ID,BENEF_ECO,BENEF_CODEPAYS_BDF".Split(","c)
                gstrChampsBaseRem = "BENEF_CODE,CT_RS,CT_AD1,CT_AD2,CT_BENEF_MAIL,CT_BENEF_REF,CT_BENEF_CODEPAYS,CT_IBAN,CT_AGENCE,CT_BQE_BIC,CT_BQE_NOM,CT_BQE_CODEPAYS,CT_MONTANT,CT_EXECUTION,CT_REF_ID,CT_CODEPAYS_BDF,CT_RI,CT_ECO".Split(","c)

                gintNbreChampsBaseTotal = 18
                gintIndiceChampsBaseCoord = 0
                ' These indexes match the lists: 7 is DOB_IBAN/CT_IBAN and 9 the BIC; 12 is
                ' BENEF_REPERE in gstrChampsBase and CT_MONTANT in gstrChampsBaseRem.
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = 12
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = 9
                gintIndiceChampsBaseRem = 12

                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 2
                gintNbreChampsBaseRep = 7
                gintNbreChampsBaseBqe = 3
                gintNbreChampsBaseRem = 6

                ' In transfer mode both file lists hold the same 25 names, so code choosing either
                ' list finds the same positions; this is the layout lireFichierXML builds for
                ' transfers.
                gstrChampsFichier = "BENEF_CODE,CT_RS,CT_AD1,CT_AD2,CT_BENEF_MAIL,CT_BENEF_REF,CT_BENEF_CODEPAYS,CT_IBAN,CT_AGENCE,CT_BQE_BIC,CT_BQE_NOM,CT_BQE_CODEPAYS,CT_MONTANT,CT_EXECUTION,CT_REF_ID,CT_CODEPAYS_BDF,CT_RI,CT_ECO,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_RI,BENEF_REF_ID,BENEF_ECO,BENEF_CODEPAYS_BDF".Split(","c)
                ' Position 7 is CT_IBAN here and DOB_IBAN in the beneficiary list, so the IBAN
                ' index is the same in both modes.
                gintPositionChampRIBIBAN = 7
                gstrChampsFichierRem = "BENEF_CODE,CT_RS,CT_AD1,CT_AD2,CT_BENEF_MAIL,CT_BENEF_REF,CT_BENEF_CODEPAYS,CT_IBAN,CT_AGENCE,CT_BQE_BIC,CT_BQE_NOM,CT_BQE_CODEPAYS,CT_MONTANT,CT_EXECUTION,CT_REF_ID,CT_CODEPAYS_BDF,CT_RI,CT_ECO,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_RI,BENEF_REF_ID,BENEF_ECO,BENEF_CODEPAYS_BDF".Split(","c)
                gintNbreChampsFichierTotal = 25
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                ' In the 25-name list 18 is BENEF_REPERE and 12 CT_MONTANT, while 9 and 7 again
                ' point at the BIC and the IBAN.
                gintIndiceChampsFichierRep = 18
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = 9
                gintIndiceChampsFichierRem = 12

                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 7
                gintNbreChampsFichierBqe = 3
                gintNbreChampsFichierRem = 6

                ' ID column names for beneficiaries, accounts and banks, the same in both modes.
                gstrChampId = "ID_BENEF"
                gstrChampIdDom = "DOB_CODE"
                gstrChampIdBqe = "ID_BANQUE"

            Case "bénéficiaires SEPA" ' With this choice, we only add coordinates.

                ' Beneficiary-only mode defines no transfer table or file list: gstrNomTableRem is
                ' empty, gstrChampsFichierRem becomes Nothing, and every phase reads
                ' gstrChampsFichier outside 'Virements SEPA'. gstrNomBaseImp is not assigned here,
                ' so it keeps its previous value.
                gstrNomTableCoord = "BENEFICIAIRE"
                gstrNomTableDom = "DOMICILIATION_BENEFICIAIRE"
                gstrNomTableSoc = "SOCIETE_BENEFICIAIRE"
                gstrNomTableRep = "REPERE_BENEFICIAIRE"
                gstrNomTableRem = ""

                gstrNomTableBqe = "BANQUE"

                gstrNomTableBIC = "BANQUE"


                gstrChampsBase = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_MAIL,BENEF_REF,BENEF_CODEPAYS,DOB_IBAN,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_CODEPAYS,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_RI,BENEF_REF_ID,BENEF_ECO,BENEF_CODEPAYS_BDF".Split(","c)
                gstrChampsBaseRem = Nothing
                gintNbreChampsBaseTotal = 19
                gintIndiceChampsBaseCoord = 0
                gintIndiceChampsBaseDom = 7
                gintIndiceChampsBaseRep = 12
                gintIndiceChampsBaseAuto = -1
                gintIndiceChampsBaseBqe = 9
                gintIndiceChampsBaseRem = -1

                gintNbreChampsBaseCoord = 7
                gintNbreChampsBaseDom = 2
                gintNbreChampsBaseRep = 7
                gintNbreChampsBaseBqe = 3
                gintNbreChampsBaseRem = -1

                ' 19 names, matching the record lireFichierXML builds in this mode; BENEF_REPERE
                ' sits at 12, as gintIndiceChampsFichierRep states.
                gstrChampsFichier = "BENEF_CODE,BENEF_RS,BENEF_AD1,BENEF_AD2,BENEF_MAIL,BENEF_REF,BENEF_CODEPAYS,DOB_IBAN,DOB_AGENCE,BQE_BIC,BQE_NOM,BQE_CODEPAYS,BENEF_REPERE,BENEF_MONTANT,BENEF_DEVISE,BENEF_RI,BENEF_REF_ID,BENEF_ECO,BENEF_CODEPAYS_BDF".Split(","c)
                gstrChampsFichierRem = Nothing
                gintPositionChampRIBIBAN = 7
                gintNbreChampsFichierTotal = 19
                gintIndiceChampsFichierCoord = 0
                gintIndiceChampsFichierDom = 7
                gintIndiceChampsFichierRep = 12
                gintIndiceChampsFichierAuto = -1
                gintIndiceChampsFichierBqe = 9
                ' -1 marks the absent transfer group, both as index and as count.
                gintIndiceChampsFichierRem = -1

                gintNbreChampsFichierCoord = 7
                gintNbreChampsFichierDom = 2
                gintNbreChampsFichierRep = 7
                gintNbreChampsFichierBqe = 3
                gintNbreChampsFichierRem = -1

                gstrChampId = "ID_BENEF"
                gstrChampIdDom = "DOB_CODE"
                gstrChampIdBqe = "ID_BANQUE"

        End Select

    End Sub

End Module
