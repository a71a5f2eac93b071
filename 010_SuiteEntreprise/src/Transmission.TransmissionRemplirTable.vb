' Turns a parsed payment-initiation document into rows of the shared TableDetailFichierDeRemise:
' for each payment instruction, one header row ("PII") followed by one row per transaction ("CTTI"
' or "DDTI"). The document model is recognised by its full type name. Three models are read here.
' SEPAMAIL files go to TransmissionRemplirTableSMR, and a credit-transfer v4 file holding an
' instruction accepted by IsXCT is finished by TransmissionRemplirTableXCT. Each header row is
' completed from the Domiciliation_Societe and Societe tables, looked up by IBAN and currency, and
' it receives the count and summed amount of its transactions once they have been added.
' strMsgErreur is copied into every header row and is overwritten when the type is unknown or
' processing fails, in which case the error is also logged and reported through
' TransmissionErreurFichierRemise.
Imports TurboDLL

Partial Module Transmission

    ''' <summary>
    ''' objXMLDocument arrives as Object, so the Select below must cast it to the matching model
    ''' before any field can be read. strFichierDeRemise is the full path: it is stored as
    ''' CHEMIN_COMPLET_FICHIER and its file-name part as NOM_FICHIER on every row. strMsgErreur is
    ''' ByRef and works both ways: its value on entry becomes RAPPORT_CONFORMITE_REMISE of each
    ''' header row, and the caller gets back a translated message if the document type is unknown or
    ''' an exception occurs.
    ''' </summary>
    Private Sub TransmissionRemplirTable(ByVal objXMLDocument As Object, ByVal strFichierDeRemise As String, ByRef strMsgErreur As String)
        ' Payment-instruction number for the whole file. It starts at 1 and is incremented only
        ' after an instruction and all its transactions are written, so three instructions get 1,
        ' 2 and 3. The header and its transaction rows share this value as ID_REMISE, which is
        ' what ties them together. The Catch reports it as the instruction being processed when
        ' the failure happened.
        Dim numRemise As Integer = 1
        ' Position of a row inside its instruction. It is reset to 0 for each instruction, so the
        ' header row keeps 0. It is incremented before each transaction row is built, so an
        ' instruction with three transactions produces ID_LOT_OPERATION 0 for the header and 1, 2,
        ' 3 for the details.
        Dim numLotOperation As Integer = 0
        Dim strCodeOperation As String = "SCT"
        ' Row chosen in the company lookup result. It is reset to -1 before every lookup, and -1
        ' means no row was chosen, which stops the database columns from being copied.
        Dim index As Integer = -1
        Dim sSql As String = ""
        ' Running sum of MONTANT_OPERATION for the current instruction, reset at the start of each
        ' one and written to the header once its transactions are done. Being a Double, the sum
        ' follows floating-point arithmetic.
        Dim montantTotalRemise As Double = 0
        ' Only the file name, without directories, is kept for NOM_FICHIER; the full path goes
        ' separately into CHEMIN_COMPLET_FICHIER.
        Dim stringFichierDeRemise As String = IO.Path.GetFileName(strFichierDeRemise)
        ' Number of transaction rows written for the current instruction, reset per instruction
        ' and stored as NB_OPERATIONS on its header row.
        Dim nbrOperations As Integer = 0
        Dim numOperationGlobal As Integer = 0
        ' Any exception in any branch, including a missing element dereferenced below or an error
        ' raised inside the delegated SMR or XCT handlers, ends processing of the whole file in
        ' the Catch. Rows already added to TableDetailFichierDeRemise stay in the table, because
        ' nothing here removes them.
        Try
            ' Gestion spécifique des fichiers pain.001.001.02 (SEPA)
            Select Case objXMLDocument.GetType.FullName
                ' The dispatch compares full type names as strings, so only an object of exactly
                ' this type takes this branch; any other type, derived ones included, falls
                ' through to the other cases.
                Case GetType(SCT.Document).FullName
                    ' The cast is safe at this point because the type name has just been matched.
                    Dim Document As SCT.Document = CType(objXMLDocument, SCT.Document)
                    ' strCodeOperation is written into CODE_OPERATION of every header and
                    ' transaction row produced by this branch.
                    strCodeOperation = "SCT"
                    ' Pour chaque PII
                    For Each PaymentInstructionInformation As SCT.PaymentInstructionInformation1 In Document.pain00100102.PmtInf
                        ' Per-instruction counters are reset here, so totals never carry over from
                        ' one instruction to the next, while numRemise keeps counting across the
                        ' file.
                        montantTotalRemise = 0
                        numLotOperation = 0
                        nbrOperations = 0
                        Dim rowDetailFichierDeRemise As Data.DataRow = Nothing
                        ' Mise à jour de l'entête
                        rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                        rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "PII"
                        rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                        rowDetailFichierDeRemise("ID_REMISE") = numRemise
                        ' The debtor account identifier is also the first key of the company
                        ' lookup below. If DbtrAcct or its Id is absent, the dereference throws
                        ' and the Catch handles the whole file.
                        rowDetailFichierDeRemise("DOS_IBAN") = PaymentInstructionInformation.DbtrAcct.Id.Item
                        rowDetailFichierDeRemise("TYPE_IBAN") = "1"
                        ' The currency is fixed to "EUR" rather than read from the file. Because
                        ' DOS_DEVISE is the second lookup key, only EUR domiciliations can match.
                        rowDetailFichierDeRemise("DOS_DEVISE") = "EUR"
                        rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                        rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                        ' The creation timestamp comes from the group header, so every instruction
                        ' of the file carries the same value.
                        rowDetailFichierDeRemise("DATE_CREATION_FICHIER") = Document.pain00100102.GrpHdr.CreDtTm.ToString
                        ' The debtor name stored here is what the lookup compares against SOC_NOM
                        ' when several company rows share the same IBAN.
                        rowDetailFichierDeRemise("RAISON_SOCIALE") = PaymentInstructionInformation.Dbtr.Nm
                        rowDetailFichierDeRemise("REF_REMISE") = PaymentInstructionInformation.PmtInfId
                        ' Date de Remise
                        rowDetailFichierDeRemise("DATE_REMISE") = PaymentInstructionInformation.ReqdExctnDt
                        ' Devise du virement
                        rowDetailFichierDeRemise("VIR_DEVISE") = "EUR"
                        ' Type de remise
                        rowDetailFichierDeRemise("TYPE_REMISE") = "Virement SEPA"
                        ' TYPE_REMISE and TYPE_FICHIER are later copied from this header row into
                        ' each of its transaction rows through indexLigneEnCours, so changing them
                        ' here changes them for the whole instruction.
                        rowDetailFichierDeRemise("TYPE_FICHIER") = "Virement SEPA"
                        ' Catégorie du virement
                        If PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.CtgyPurpSpecified AndAlso _
                            PaymentInstructionInformation.PmtTpInf.CtgyPurp.ToString() IsNot Nothing Then
                            ' The category purpose is read only when PmtTpInf exists and the
                            ' schema's Specified flag says the optional element was present; its
                            ' text form is stored.
                            rowDetailFichierDeRemise("CATEGORY_PURPOSE") = PaymentInstructionInformation.PmtTpInf.CtgyPurp.ToString()
                        End If
                        ' A local instrument whose text is "INST" replaces any category purpose
                        ' set just above, so CATEGORY_PURPOSE ends up as "INST" even when a
                        ' category purpose was also given.
                        If PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.LclInstrm IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.LclInstrm.ToString() IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.LclInstrm.ToString() = "INST" Then
                            rowDetailFichierDeRemise("CATEGORY_PURPOSE") = "INST"
                        End If
                        ' The default "False" is written before the priority test, so in this
                        ' branch HIGH_PRIORITY always holds either "False" or "True". The v4
                        ' branch only ever writes "True".
                        rowDetailFichierDeRemise("HIGH_PRIORITY") = "False"
                        ' High Priority
                        If PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.InstrPrtySpecified AndAlso _
                            PaymentInstructionInformation.PmtTpInf.InstrPrty = SCT.Priority2Code.HIGH Then
                            rowDetailFichierDeRemise("HIGH_PRIORITY") = "True"
                        End If
                        '' AD1_BIS de l'adresse 1 de l'UltmtDbtr
                        If Not IsNothing(PaymentInstructionInformation.UltmtDbtr) Then
                            rowDetailFichierDeRemise("RAISON_SOCIALE_BIS") = PaymentInstructionInformation.UltmtDbtr.Nm
                            If Not IsNothing(PaymentInstructionInformation.UltmtDbtr.PstlAdr) AndAlso _
                               Not IsNothing(PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLine) AndAlso _
                               PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLine.Length > 0 Then
                                ' Only the first two address lines are kept, in SOC_AD1_BIS and
                                ' SOC_AD2_BIS; any further lines are ignored.
                                rowDetailFichierDeRemise("SOC_AD1_BIS") = PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLine(0)
                                '' AD2_BIS de l'adresse 1 de l'UltmtDbtr
                                If PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLine.Length > 1 Then
                                    rowDetailFichierDeRemise("SOC_AD2_BIS") = PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLine(1)
                                End If
                            End If
                        End If
                        '' Informations sur le débiteur                            
                        Dim tableDossierPourUneRaisonSociale As Data.DataTable
                        Dim i, nbDossiersPourUneRaisonSociale As Integer
                        ' index must be reset before each instruction's lookup, otherwise a row
                        ' number chosen for a previous instruction could be reused against a
                        ' different result table.
                        index = -1
                        ' Finds the company domiciliations whose IBAN and currency equal the
                        ' header's, joined to their Societe row through SOC_CODE. Single quotes in
                        ' the IBAN are doubled so that they stay inside the SQL string literal;
                        ' the currency is the constant set above.
                        sSql = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & rowDetailFichierDeRemise("DOS_IBAN").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & CStr(rowDetailFichierDeRemise("DOS_DEVISE")) & "' " & _
                         " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                        tableDossierPourUneRaisonSociale = BaseDeDonnees.RecupererDonneesBase(sSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        ' When the lookup returns Nothing, no company data is copied and the
                        ' header keeps only what the file provided; in that case DOS_BANQUE and
                        ' the SOC_ address columns stay unset in this branch.
                        If Not (tableDossierPourUneRaisonSociale Is Nothing) Then
                            nbDossiersPourUneRaisonSociale = tableDossierPourUneRaisonSociale.Rows.Count
                            Select Case nbDossiersPourUneRaisonSociale
                                ' One or more matches: a single row is used as-is, while several
                                ' rows are narrowed down by company name.
                                Case Is >= 1
                                    ' identifier si plusieurs dossiers sur la même société
                                    If tableDossierPourUneRaisonSociale.Rows.Count > 1 Then
                                        ' Every row is scanned and later matches overwrite earlier
                                        ' ones. With three rows where rows 0 and 2 have SOC_NOM
                                        ' equal to RAISON_SOCIALE, index ends at 2.
                                        For i = 0 To tableDossierPourUneRaisonSociale.Rows.Count - 1
                                            If CStr(tableDossierPourUneRaisonSociale.Rows(i)("SOC_NOM")) = rowDetailFichierDeRemise("RAISON_SOCIALE").ToString Then
                                                index = i
                                            End If
                                        Next
                                        ' Several domiciliations but none with the debtor's name:
                                        ' the bank identifier and the first two address lines are
                                        ' taken from the file instead. index stays -1, so the copy
                                        ' block below is skipped and the database values are not
                                        ' used.
                                        If index = -1 Then
                                            ' A Afficher si on a trouvé une banque
                                            rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.DbtrAgt.FinInstnId.Item
                                            If Not (PaymentInstructionInformation.Dbtr.PstlAdr Is Nothing) Then
                                                If Not IsNothing(PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine) AndAlso _
                                                  PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine.Length > 0 Then
                                                    rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine(0)
                                                    If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine.Length > 1 Then
                                                        rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine(1)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' A single domiciliation is used whatever its SOC_NOM, so
                                        ' the name check only matters when the IBAN is shared.
                                        index = 0
                                    End If
                                    ' This is true for a single match or for a name match among
                                    ' several; it is false only in the no-name-match fallback just
                                    ' above.
                                    If nbDossiersPourUneRaisonSociale = 1 OrElse index <> -1 Then
                                        ' Each copied column follows the same rule: a database
                                        ' null becomes an empty string and any other value is
                                        ' copied unchanged. The header therefore never holds
                                        ' DBNull for these columns once a row has been chosen.
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_INTITULE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_INTITULE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_BANQUE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_BANQUE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_AGENCE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_AGENCE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX")
                                        Else
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_SIEGE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_SIEGE") = ""
                                        End If
                                        ' SOC_AD1 and SOC_AD2 come from the company record in this
                                        ' path and not from the file's debtor address, which is
                                        ' used only in the two fallback paths.
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD1") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD1") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD2") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD2") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_CP") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP")
                                        Else
                                            rowDetailFichierDeRemise("SOC_CP") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_VILLE") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE")
                                        Else
                                            rowDetailFichierDeRemise("SOC_VILLE") = ""
                                        End If
                                    End If
                                ' No domiciliation matches: the bank identifier comes from the
                                ' debtor agent, and the address comes from the file's first two
                                ' address lines when there are any.
                                Case 0 '' Aucune correspondance trouvée
                                    rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.DbtrAgt.FinInstnId.Item
                                    If Not (PaymentInstructionInformation.Dbtr.PstlAdr Is Nothing) Then
                                        If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine IsNot Nothing AndAlso _
                                          PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine.Length > 0 Then
                                            rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine(0)
                                            If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine.Length > 1 Then
                                                rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLine(1)
                                            End If
                                        End If
                                    End If

                            End Select
                        End If
                        '-------------------------------------------------

                        rowDetailFichierDeRemise("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                        ' numLotOperation is still 0 here because it was reset for this
                        ' instruction and is only incremented inside the transaction loop, which
                        ' marks this row as the header.
                        rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                        ' The header is added before its transactions, so in the table it always
                        ' comes before its detail rows.
                        TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                        ' Right after the Add, the last row is the header just added. Its position
                        ' is kept so that each transaction can copy TYPE_REMISE and TYPE_FICHIER
                        ' from it, and so the totals can be written back to it after the loop.
                        Dim indexLigneEnCours As Integer = TableDetailFichierDeRemise.Rows.Count - 1
                        ' Pour chaque CreditTransferTransactionInformation
                        For Each CreditTransferTransactionInformation As SCT.CreditTransferTransactionInformation1 In PaymentInstructionInformation.CdtTrfTxInf
                            ' Incremented before the row is built, so the first transaction gets
                            ' ID_LOT_OPERATION 1 and the header keeps 0.
                            numLotOperation += 1
                            ' The variable is reused for each transaction row. The header row is
                            ' already in the table and is reached afterwards only through
                            ' indexLigneEnCours.
                            rowDetailFichierDeRemise = Nothing
                            rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                            '' identification de la ligne
                            rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "CTTI"
                            rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                            rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                            rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                            rowDetailFichierDeRemise("ID_REMISE") = numRemise
                            rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                            '' Informations sur le créditeur 
                            If CreditTransferTransactionInformation.CdtrAgt IsNot Nothing Then
                                ' The creditor agent is optional in this model. When it is absent,
                                ' or when TurboDLL.General.IsEmpty reports its identifier as
                                ' empty, an empty string is stored instead.
                                rowDetailFichierDeRemise("DOM_BANCAIRE_OPERANT") = If(TurboDLL.General.IsEmpty(CreditTransferTransactionInformation.CdtrAgt.FinInstnId.Item, True), "", CreditTransferTransactionInformation.CdtrAgt.FinInstnId.Item)
                            Else
                                rowDetailFichierDeRemise("DOM_BANCAIRE_OPERANT") = ""
                            End If
                            rowDetailFichierDeRemise("NOM_OPERANT") = CreditTransferTransactionInformation.Cdtr.Nm
                            ' The creditor's name and account are dereferenced without checks, so
                            ' a transaction lacking Cdtr or CdtrAcct raises an exception that ends
                            ' the file in the Catch.
                            rowDetailFichierDeRemise("IBAN_OPERANT") = CreditTransferTransactionInformation.CdtrAcct.Id.Item

                            rowDetailFichierDeRemise("TYPE_IBAN") = "1"

                            '' Informations sur l'opération 
                            rowDetailFichierDeRemise("REF_OPERATION") = CreditTransferTransactionInformation.PmtId.EndToEndId
                            ' The amount element holds a choice, and it is cast to the
                            ' currency-and-amount type. A different type in Item makes CType
                            ' throw, and processing goes to the Catch.
                            Dim cantAmnt As SCT.CurrencyAndAmount = CType(CreditTransferTransactionInformation.Amt.Item, SCT.CurrencyAndAmount)
                            rowDetailFichierDeRemise("MONTANT_OPERATION") = cantAmnt.Value
                            ' These columns are copied from the header row rather than repeated as
                            ' constants, so they always agree with whatever the header holds.
                            rowDetailFichierDeRemise("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_REMISE")
                            rowDetailFichierDeRemise("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_FICHIER")

                            '' Gestion de  l'adresse

                            If CreditTransferTransactionInformation.Cdtr.PstlAdr IsNot Nothing Then
                                If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine IsNot Nothing Then
                                    If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine.Length > 0 Then
                                        rowDetailFichierDeRemise("ADRESSE_OPERANT") = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine(0)
                                    End If
                                    If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine.Length > 1 Then
                                        rowDetailFichierDeRemise("VILLE_OPERANT") = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLine(1)
                                    End If
                                End If
                                ' The country code is stored only when it is non-empty, so
                                ' CODE_PAYS otherwise keeps the new row's default.
                                If CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry IsNot Nothing AndAlso CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry.Length > 0 Then
                                    rowDetailFichierDeRemise("CODE_PAYS") = CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry
                                End If
                            End If
                            '' Code Eco
                            If CreditTransferTransactionInformation.RgltryRptg IsNot Nothing AndAlso CreditTransferTransactionInformation.RgltryRptg.Length > 0 Then
                                ' Only the code of the first regulatory-reporting entry is kept;
                                ' any further entries are ignored.
                                rowDetailFichierDeRemise("CODE_ECO") = CreditTransferTransactionInformation.RgltryRptg(0).RgltryDtls.Cd
                            End If
                            '' Motif
                            If CreditTransferTransactionInformation.RmtInf IsNot Nothing AndAlso CreditTransferTransactionInformation.RmtInf.Ustrd IsNot Nothing Then
                                ' Only the first unstructured remittance line becomes VIR_MOTIF1.
                                rowDetailFichierDeRemise("VIR_MOTIF1") = CreditTransferTransactionInformation.RmtInf.Ustrd(0)
                            End If

                            ' The ultimate creditor is optional. Its name, first two address
                            ' lines, country and identifier fill the _BIS columns only when it is
                            ' present.
                            If Not IsNothing(CreditTransferTransactionInformation.UltmtCdtr) Then

                                ' Nom UltmtCdtr
                                rowDetailFichierDeRemise("NOM_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.Nm
                                ' Adresse 1 de l'UltmtCdtr
                                If Not (CreditTransferTransactionInformation.UltmtCdtr.PstlAdr Is Nothing) Then
                                    If Not IsNothing(CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLine) Then
                                        If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLine.Length > 0 Then
                                            rowDetailFichierDeRemise("ADRESSE1_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLine(0)
                                        End If
                                        ' Adresse2 de l'UltmtCdtr
                                        If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLine.Length > 1 Then
                                            rowDetailFichierDeRemise("ADRESSE2_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLine(1)
                                        End If
                                        ' Code Pays OPERANT Bis
                                        If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry IsNot Nothing AndAlso CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry.Length > 0 Then
                                            rowDetailFichierDeRemise("CODE_PAYS_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry
                                        End If
                                    End If
                                End If
                                ' Identifiant
                                rowDetailFichierDeRemise("IDENTIFIANT_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.Id
                            End If

                            ' The amount is read back from the row just filled and converted with
                            ' CDbl. For two transactions of 100.50 and 20.25, the sum is 120.75
                            ' when the header is completed.
                            montantTotalRemise = montantTotalRemise + CDbl(rowDetailFichierDeRemise("MONTANT_OPERATION"))

                            ' Each transaction row is added right after its header's earlier rows,
                            ' so an instruction's rows stay contiguous in the table.
                            TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                            nbrOperations += 1
                            numOperationGlobal += 1
                        Next
                        ' numRemise moves on only after all transactions are added, so every row
                        ' of this instruction shares the same ID_REMISE.
                        numRemise += 1
                        ' The header is completed only now, because the count and total are known
                        ' only after the loop. An instruction with no transactions gets
                        ' NB_OPERATIONS 0 and MONTANT_TOTAL_REMISE 0.
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("NB_OPERATIONS") = nbrOperations
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("MONTANT_TOTAL_REMISE") = montantTotalRemise
                    Next

                ' This branch handles the v4 credit-transfer model. Its collections are read
                ' through Count and index access instead of arrays, and it may hand the file over
                ' to the XCT handling.
                Case GetType(SCTv4.Document).FullName
                    Dim Document As SCTv4.Document = CType(objXMLDocument, SCTv4.Document)
                    strCodeOperation = "SCTv4"
                    ' Set when any instruction is recognised by IsXCT. It is read after the loop
                    ' to decide whether TransmissionRemplirTableXCT must be called.
                    Dim bIsXCT As Boolean = False
                    ' Pour chaque PII
                    For Each PaymentInstructionInformation As SCTv4.PaymentInstructionInformation3 In Document.CstmrCdtTrfInitn.PmtInfCollection
                        ' Test si format XCT
                        Dim bIsFormatXCT As Boolean = IsXCT(PaymentInstructionInformation)
                        If bIsFormatXCT Then
                            bIsXCT = True
                            ' The loop stops at the first instruction recognised by IsXCT. Rows
                            ' already written for earlier instructions remain in the table, and
                            ' later instructions are not processed by this loop.
                            Exit For ' sous format XCT
                        End If
                        montantTotalRemise = 0
                        numLotOperation = 0
                        nbrOperations = 0
                        Dim rowDetailFichierDeRemise As Data.DataRow = Nothing
                        ' Mise à jour de l'entête
                        rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                        rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "PII"
                        rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                        rowDetailFichierDeRemise("ID_REMISE") = numRemise
                        ' In this model the account identifier is read from the IBAN property. It
                        ' is also the key of the company lookup below.
                        rowDetailFichierDeRemise("DOS_IBAN") = PaymentInstructionInformation.DbtrAcct.Id.IBAN
                        rowDetailFichierDeRemise("TYPE_IBAN") = "1"
                        rowDetailFichierDeRemise("DOS_DEVISE") = "EUR"
                        rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                        rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                        rowDetailFichierDeRemise("DATE_CREATION_FICHIER") = Document.CstmrCdtTrfInitn.GrpHdr.CreDtTm.ToString
                        rowDetailFichierDeRemise("RAISON_SOCIALE") = PaymentInstructionInformation.Dbtr.Nm
                        rowDetailFichierDeRemise("REF_REMISE") = PaymentInstructionInformation.PmtInfId
                        ' Date de Remise
                        rowDetailFichierDeRemise("DATE_REMISE") = PaymentInstructionInformation.ReqdExctnDt
                        ' Devise du virement
                        rowDetailFichierDeRemise("VIR_DEVISE") = "EUR"
                        ' Type de remise
                        rowDetailFichierDeRemise("TYPE_REMISE") = "Virement SEPA"
                        rowDetailFichierDeRemise("TYPE_FICHIER") = "Virement SEPA"
                        ' Catégorie du virement
                        If PaymentInstructionInformation IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.CtgyPurp IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.CtgyPurp.Cd IsNot Nothing Then
                            ' Precedence: a category purpose code wins; otherwise the local
                            ' instrument code is used; otherwise an empty string is stored, so
                            ' CATEGORY_PURPOSE is always set in this branch.
                            rowDetailFichierDeRemise("CATEGORY_PURPOSE") = PaymentInstructionInformation.PmtTpInf.CtgyPurp.Cd
                        ElseIf PaymentInstructionInformation IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd IsNot Nothing Then
                            rowDetailFichierDeRemise("CATEGORY_PURPOSE") = PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd
                        Else
                            rowDetailFichierDeRemise("CATEGORY_PURPOSE") = ""
                        End If
                        ' When the local instrument code is "INST", "_INST" is appended to any
                        ' category already stored, and "INST" is stored when the category is
                        ' empty. For example, category code "ABCD" with local instrument "INST"
                        ' gives "ABCD_INST".
                        If PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd.Length > 0 AndAlso PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd.ToString.Equals("INST") Then
                            ' modif 09/07/2014
                            If rowDetailFichierDeRemise("CATEGORY_PURPOSE").ToString <> "" Then
                                rowDetailFichierDeRemise("CATEGORY_PURPOSE") = rowDetailFichierDeRemise("CATEGORY_PURPOSE").ToString & "_INST"
                            Else
                                rowDetailFichierDeRemise("CATEGORY_PURPOSE") = "INST"
                            End If
                        End If
                        ' High Priority
                        If PaymentInstructionInformation IsNot Nothing AndAlso PaymentInstructionInformation.PmtTpInf IsNot Nothing AndAlso _
                            PaymentInstructionInformation.PmtTpInf.objInstrPrtySpecified AndAlso _
                            PaymentInstructionInformation.PmtTpInf.InstrPrty = SCTv4.Priority2Code.HIGH Then
                            ' HIGH_PRIORITY is written only for a specified HIGH priority.
                            ' Otherwise the column keeps the value the new row started with,
                            ' unlike the first branch which writes "False".
                            rowDetailFichierDeRemise("HIGH_PRIORITY") = "True"
                        End If
                        '' AD1_BIS de l'adresse 1 de l'UltmtDbtr
                        If Not IsNothing(PaymentInstructionInformation.UltmtDbtr) Then
                            rowDetailFichierDeRemise("RAISON_SOCIALE_BIS") = PaymentInstructionInformation.UltmtDbtr.Nm
                            ' AdrLineCollection is used without checking it for Nothing; only the
                            ' postal address itself is checked.
                            If Not IsNothing(PaymentInstructionInformation.UltmtDbtr.PstlAdr) AndAlso PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                rowDetailFichierDeRemise("SOC_AD1_BIS") = PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLineCollection(0)
                                '' AD2_BIS de l'adresse 1 de l'UltmtDbtr
                                If PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                    rowDetailFichierDeRemise("SOC_AD2_BIS") = PaymentInstructionInformation.UltmtDbtr.PstlAdr.AdrLineCollection(1)
                                End If
                            End If
                        End If
                        '' Informations sur le débiteur                            
                        Dim tableDossierPourUneRaisonSociale As Data.DataTable
                        Dim i, nbDossiersPourUneRaisonSociale As Integer
                        index = -1
                        ' This is the same lookup as in the first branch, keyed on this header's
                        ' IBAN and the constant currency.
                        sSql = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & rowDetailFichierDeRemise("DOS_IBAN").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & CStr(rowDetailFichierDeRemise("DOS_DEVISE")) & "' " & _
                        " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                        tableDossierPourUneRaisonSociale = BaseDeDonnees.RecupererDonneesBase(sSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If Not (tableDossierPourUneRaisonSociale Is Nothing) Then
                            nbDossiersPourUneRaisonSociale = tableDossierPourUneRaisonSociale.Rows.Count
                            Select Case nbDossiersPourUneRaisonSociale
                                Case Is >= 1
                                    ' identifier si plusieurs dossiers sur la même société
                                    If tableDossierPourUneRaisonSociale.Rows.Count > 1 Then
                                        For i = 0 To tableDossierPourUneRaisonSociale.Rows.Count - 1
                                            If CStr(tableDossierPourUneRaisonSociale.Rows(i)("SOC_NOM")) = rowDetailFichierDeRemise("RAISON_SOCIALE").ToString Then
                                                index = i
                                            End If
                                        Next
                                        If index = -1 Then
                                            ' A Afficher si on a trouvé une banque
                                            rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.DbtrAgt.FinInstnId.BIC
                                            If Not IsNothing(PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection) AndAlso PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                                rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection(0)
                                                If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                                    rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection(1)
                                                End If
                                            End If
                                        End If
                                    Else
                                        index = 0
                                    End If
                                    ' The database values are copied only for a single match or a
                                    ' name match, exactly as in the first branch.
                                    If nbDossiersPourUneRaisonSociale = 1 OrElse index <> -1 Then
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_INTITULE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_INTITULE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_BANQUE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_BANQUE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_AGENCE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_AGENCE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX")
                                        Else
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_SIEGE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_SIEGE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD1") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD1") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD2") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD2") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_CP") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP")
                                        Else
                                            rowDetailFichierDeRemise("SOC_CP") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_VILLE") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE")
                                        Else
                                            rowDetailFichierDeRemise("SOC_VILLE") = ""
                                        End If
                                    End If
                                Case 0 '' Aucune correspondance trouvée
                                    ' No domiciliation matches: the debtor agent's BIC and the
                                    ' debtor's first two address lines from the file are used
                                    ' instead.
                                    rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.DbtrAgt.FinInstnId.BIC
                                    If Not IsNothing(PaymentInstructionInformation.Dbtr.PstlAdr) Then
                                        If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                            rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection(0)
                                            If PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                                rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Dbtr.PstlAdr.AdrLineCollection(1)
                                            End If
                                        End If
                                    End If
                            End Select
                        End If
                        '-------------------------------------------------

                        rowDetailFichierDeRemise("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                        rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                        TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                        Dim indexLigneEnCours As Integer = TableDetailFichierDeRemise.Rows.Count - 1
                        ' Pour chaque CreditTransferTransactionInformation
                        For Each CreditTransferTransactionInformation As SCTv4.CreditTransferTransactionInformation10 In PaymentInstructionInformation.CdtTrfTxInfCollection
                            ' As in the first branch, the header keeps ID_LOT_OPERATION 0 and its
                            ' transactions are numbered from 1.
                            numLotOperation += 1
                            rowDetailFichierDeRemise = Nothing
                            rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                            '' identification de la ligne
                            rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "CTTI"
                            rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                            rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                            rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                            rowDetailFichierDeRemise("ID_REMISE") = numRemise
                            rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                            '' Informations sur le créditeur 
                            rowDetailFichierDeRemise("DOM_BANCAIRE_OPERANT") = If(TurboDLL.General.IsEmpty(CreditTransferTransactionInformation.CdtrAgt.FinInstnId.BIC, True), "", CreditTransferTransactionInformation.CdtrAgt.FinInstnId.BIC)
                            rowDetailFichierDeRemise("NOM_OPERANT") = CreditTransferTransactionInformation.Cdtr.Nm
                            rowDetailFichierDeRemise("IBAN_OPERANT") = CreditTransferTransactionInformation.CdtrAcct.Id.IBAN
                            rowDetailFichierDeRemise("TYPE_IBAN") = "1"
                            '' Informations sur l'opération 
                            rowDetailFichierDeRemise("REF_OPERATION") = CreditTransferTransactionInformation.PmtId.EndToEndId
                            ' The instructed amount is read directly from Amt.InstdAmt, with no
                            ' cast needed in this model.
                            rowDetailFichierDeRemise("MONTANT_OPERATION") = CreditTransferTransactionInformation.Amt.InstdAmt.Value
                            rowDetailFichierDeRemise("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_REMISE")
                            rowDetailFichierDeRemise("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_FICHIER")
                            '' Gestion de l'adresse
                            If CreditTransferTransactionInformation.Cdtr.PstlAdr IsNot Nothing Then
                                ' The first two creditor address lines fill ADRESSE_OPERANT and
                                ' VILLE_OPERANT, each only when present.
                                If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                    rowDetailFichierDeRemise("ADRESSE_OPERANT") = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection(0)
                                End If
                                If CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                    rowDetailFichierDeRemise("VILLE_OPERANT") = CreditTransferTransactionInformation.Cdtr.PstlAdr.AdrLineCollection(1)
                                End If

                                If CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry IsNot Nothing AndAlso CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry.Length > 0 Then
                                    rowDetailFichierDeRemise("CODE_PAYS") = CreditTransferTransactionInformation.Cdtr.PstlAdr.Ctry
                                End If
                            End If
                            '' Code Eco
                            If CreditTransferTransactionInformation.RgltryRptgCollection IsNot Nothing AndAlso CreditTransferTransactionInformation.RgltryRptgCollection.Count > 0 Then
                                ' Both the reporting collection and its details collection are
                                ' checked, and only the code of the first detail of the first
                                ' entry is kept.
                                If CreditTransferTransactionInformation.RgltryRptgCollection(0).DtlsCollection IsNot Nothing AndAlso CreditTransferTransactionInformation.RgltryRptgCollection(0).DtlsCollection.Count > 0 Then
                                    rowDetailFichierDeRemise("CODE_ECO") = CreditTransferTransactionInformation.RgltryRptgCollection(0).DtlsCollection(0).Cd
                                End If
                            End If
                            '' Motif
                            If CreditTransferTransactionInformation.RmtInf IsNot Nothing AndAlso CreditTransferTransactionInformation.RmtInf.UstrdCollection.Count > 0 Then
                                ' The first unstructured remittance line becomes VIR_MOTIF1 when
                                ' the remittance block has at least one.
                                rowDetailFichierDeRemise("VIR_MOTIF1") = CreditTransferTransactionInformation.RmtInf.UstrdCollection(0)
                            End If

                            ' The ultimate creditor fills the _BIS columns only when present,
                            ' under the same rules as in the first branch.
                            If Not IsNothing(CreditTransferTransactionInformation.UltmtCdtr) Then

                                ' Nom UltmtCdtr
                                rowDetailFichierDeRemise("NOM_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.Nm
                                ' Adresse 1 de l'UltmtCdtr
                                If Not (CreditTransferTransactionInformation.UltmtCdtr.PstlAdr Is Nothing) Then
                                    If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                        rowDetailFichierDeRemise("ADRESSE1_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLineCollection(0)
                                    End If
                                    ' Adresse2 de l'UltmtCdtr
                                    If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                        rowDetailFichierDeRemise("ADRESSE2_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.AdrLineCollection(1)
                                    End If
                                    ' Code Pays OPERANT Bis
                                    If CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry IsNot Nothing AndAlso CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry.Length > 0 Then
                                        rowDetailFichierDeRemise("CODE_PAYS_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.PstlAdr.Ctry
                                    End If
                                End If
                                ' Identifiant
                                rowDetailFichierDeRemise("IDENTIFIANT_OPERANT_BIS") = CreditTransferTransactionInformation.UltmtCdtr.Id
                            End If

                            ' The amount is accumulated into the instruction total. Only
                            ' instructions processed before an XCT exit are summed, each into its
                            ' own header.
                            montantTotalRemise = montantTotalRemise + CDbl(rowDetailFichierDeRemise("MONTANT_OPERATION"))

                            TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                            nbrOperations += 1
                            numOperationGlobal += 1
                        Next
                        ' The totals are written to the header only after all its transactions
                        ' exist. numRemise advances for the next instruction.
                        numRemise += 1
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("NB_OPERATIONS") = nbrOperations
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("MONTANT_TOTAL_REMISE") = montantTotalRemise
                    Next
                    ' The XCT handler gets the whole document, the path and strMsgErreur. The
                    ' counters of this method are not passed to it.
                    If bIsXCT Then
                        TransmissionRemplirTableXCT(objXMLDocument, strFichierDeRemise, strMsgErreur)
                    End If
                ' In this model the roles are reversed: the header describes the creditor, whose
                ' account is looked up among company domiciliations, and each transaction row
                ' describes a debtor.
                Case GetType(SDD.Document).FullName
                    ' Gestion spécifique des fichiers pain.008.00x.xx (SEPA)
                    Dim Document As SDD.Document = CType(objXMLDocument, SDD.Document)
                    strCodeOperation = "SDD"
                    ' Pour chaque PII
                    For Each PaymentInstructionInformation As SDD.PaymentInstructionInformation4 In Document.CstmrDrctDbtInitn.PmtInfCollection
                        montantTotalRemise = 0
                        numLotOperation = 0
                        nbrOperations = 0
                        Dim rowDetailFichierDeRemise As Data.DataRow = Nothing
                        ' Mise à jour de l'entête
                        rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                        rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "PII"
                        rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                        rowDetailFichierDeRemise("ID_REMISE") = numRemise
                        ' The creditor's IBAN is the lookup key for this branch.
                        rowDetailFichierDeRemise("DOS_IBAN") = PaymentInstructionInformation.CdtrAcct.Id.IBAN
                        rowDetailFichierDeRemise("TYPE_IBAN") = "1"
                        ' The first Othr identifier of the creditor scheme id is stored. If any
                        ' level of this path is missing or the collection is empty, an exception
                        ' ends the file in the Catch.
                        rowDetailFichierDeRemise("NUM_EMETTEUR") = PaymentInstructionInformation.CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id
                        rowDetailFichierDeRemise("DOS_DEVISE") = "EUR"
                        rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                        rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                        rowDetailFichierDeRemise("DATE_CREATION_FICHIER") = Document.CstmrDrctDbtInitn.GrpHdr.CreDtTm.ToString
                        rowDetailFichierDeRemise("RAISON_SOCIALE") = PaymentInstructionInformation.Cdtr.Nm
                        rowDetailFichierDeRemise("REF_REMISE") = PaymentInstructionInformation.PmtInfId
                        ' Date de Remise
                        rowDetailFichierDeRemise("DATE_REMISE") = PaymentInstructionInformation.ReqdColltnDt
                        ' Devise du virement
                        rowDetailFichierDeRemise("VIR_DEVISE") = "EUR"
                        ' Type de remise
                        Select Case PaymentInstructionInformation.PmtTpInf.LclInstrm.Cd.ToString
                            ' Only the local instrument code "B2B" gives the B2B labels; any other
                            ' code gets the generic labels. A missing PmtTpInf or LclInstrm throws
                            ' before either label is set.
                            Case "B2B"
                                rowDetailFichierDeRemise("TYPE_REMISE") = "Prélèvement SEPA B2B"
                                rowDetailFichierDeRemise("TYPE_FICHIER") = "Prélèvement SEPA B2B"
                            Case Else
                                rowDetailFichierDeRemise("TYPE_REMISE") = "Prélèvement SEPA"
                                rowDetailFichierDeRemise("TYPE_FICHIER") = "Prélèvement SEPA"
                        End Select
                        '' AD1_BIS de l'adresse 1 de l'UltmtCdtr
                        If Not IsNothing(PaymentInstructionInformation.UltmtCdtr) Then
                            ' The ultimate creditor, when present, fills RAISON_SOCIALE_BIS and
                            ' the first two BIS address lines.
                            rowDetailFichierDeRemise("RAISON_SOCIALE_BIS") = PaymentInstructionInformation.UltmtCdtr.Nm
                            If Not IsNothing(PaymentInstructionInformation.UltmtCdtr.PstlAdr) AndAlso PaymentInstructionInformation.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                rowDetailFichierDeRemise("SOC_AD1_BIS") = PaymentInstructionInformation.UltmtCdtr.PstlAdr.AdrLineCollection(0)
                                '' AD2_BIS de l'adresse 1 de l'UltmtCdtr
                                If PaymentInstructionInformation.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                    rowDetailFichierDeRemise("SOC_AD2_BIS") = PaymentInstructionInformation.UltmtCdtr.PstlAdr.AdrLineCollection(1)
                                End If
                            End If
                        End If
                        '' Informations sur le créancier
                        Dim tableDossierPourUneRaisonSociale As Data.DataTable
                        Dim i, nbDossiersPourUneRaisonSociale As Integer
                        index = -1
                        ' This is the same domiciliation lookup as in the other branches, keyed on
                        ' the creditor's IBAN.
                        sSql = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & rowDetailFichierDeRemise("DOS_IBAN").ToString.Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & CStr(rowDetailFichierDeRemise("DOS_DEVISE")) & "' " & _
                        " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                        tableDossierPourUneRaisonSociale = BaseDeDonnees.RecupererDonneesBase(sSql, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If Not (tableDossierPourUneRaisonSociale Is Nothing) Then
                            nbDossiersPourUneRaisonSociale = tableDossierPourUneRaisonSociale.Rows.Count
                            Select Case nbDossiersPourUneRaisonSociale
                                Case Is >= 1
                                    ' identifier si plusieurs dossiers sur la même société
                                    If tableDossierPourUneRaisonSociale.Rows.Count > 1 Then
                                        For i = 0 To tableDossierPourUneRaisonSociale.Rows.Count - 1
                                            If CStr(tableDossierPourUneRaisonSociale.Rows(i)("SOC_NOM")) = rowDetailFichierDeRemise("RAISON_SOCIALE").ToString Then
                                                index = i
                                            End If
                                        Next
                                        If index = -1 Then
                                            ' A Afficher si on a trouvé une banque
                                            rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.CdtrAgt.FinInstnId.BIC
                                            ' Fallback for several domiciliations with no name
                                            ' match: the creditor agent's BIC and the creditor's
                                            ' first two address lines from the file are used.
                                            If Not IsNothing(PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection) AndAlso PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                                rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection(0)
                                                If PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                                    rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection(1)
                                                End If
                                            End If
                                            ' The jump leaves the Select and the lookup block and
                                            ' lands just before the header is finalised, so the
                                            ' database copy is skipped. The net effect matches the
                                            ' other branches, where the condition that follows is
                                            ' false for the same case.
                                            GoTo label_FinScriptFichierDeRemise
                                        End If
                                    Else
                                        ' A single domiciliation is used whatever its company
                                        ' name.
                                        index = 0
                                    End If
                                    ' This is true for a single match or a name match. After the
                                    ' jump above, it is never reached with index -1.
                                    If nbDossiersPourUneRaisonSociale = 1 OrElse index <> -1 Then
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_INTITULE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_INTITULE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_INTITULE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_BANQUE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_BANQUE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_BANQUE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_AGENCE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_AGENCE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_AGENCE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_NUMFAX")
                                        Else
                                            rowDetailFichierDeRemise("DOS_NUMFAX") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("DOS_SIEGE") = tableDossierPourUneRaisonSociale.Rows(index)("DOS_SIEGE")
                                        Else
                                            rowDetailFichierDeRemise("DOS_SIEGE") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD1") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD1")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD1") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_AD2") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_AD2")
                                        Else
                                            rowDetailFichierDeRemise("SOC_AD2") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_CP") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_CP")
                                        Else
                                            rowDetailFichierDeRemise("SOC_CP") = ""
                                        End If
                                        If Not (tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE") Is System.DBNull.Value) Then
                                            rowDetailFichierDeRemise("SOC_VILLE") = tableDossierPourUneRaisonSociale.Rows(index)("SOC_VILLE")
                                        Else
                                            rowDetailFichierDeRemise("SOC_VILLE") = ""
                                        End If
                                    End If
                                Case 0 '' Aucune correspondance trouvée
                                    ' No domiciliation matches: the creditor agent's BIC and the
                                    ' creditor's first two address lines are used.
                                    rowDetailFichierDeRemise("DOS_BANQUE") = PaymentInstructionInformation.CdtrAgt.FinInstnId.BIC
                                    If Not IsNothing(PaymentInstructionInformation.Cdtr.PstlAdr) Then
                                        If PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                            rowDetailFichierDeRemise("SOC_AD1") = PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection(0)
                                            If PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                                rowDetailFichierDeRemise("SOC_AD2") = PaymentInstructionInformation.Cdtr.PstlAdr.AdrLineCollection(1)
                                            End If
                                        End If
                                    End If
                            End Select
                        End If
' Reached both by normal flow and by the jump from the no-name-match case. Everything below must
' therefore hold for a header in either state.
label_FinScriptFichierDeRemise:
                        '-------------------------------------------------

                        rowDetailFichierDeRemise("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
                        ' The header keeps ID_LOT_OPERATION 0, and its transactions start at 1.
                        rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                        TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                        ' The header's position is used for copying the labels into each debit row
                        ' and for writing the totals afterwards.
                        Dim indexLigneEnCours As Integer = TableDetailFichierDeRemise.Rows.Count - 1
                        ' Pour chaque DirectDebitTransactionInformation
                        For Each DirectDebitTransactionInformation As SDD.DirectDebitTransactionInformation9 In PaymentInstructionInformation.DrctDbtTxInfCollection
                            ' Numbering of debit rows within the instruction starts at 1.
                            numLotOperation += 1
                            rowDetailFichierDeRemise = Nothing
                            rowDetailFichierDeRemise = TableDetailFichierDeRemise.NewRow()
                            '' identification de la ligne
                            rowDetailFichierDeRemise("CODE_ENREGISTREMENT") = "DDTI"
                            rowDetailFichierDeRemise("CODE_OPERATION") = strCodeOperation
                            rowDetailFichierDeRemise("NOM_FICHIER") = stringFichierDeRemise
                            rowDetailFichierDeRemise("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                            rowDetailFichierDeRemise("ID_REMISE") = numRemise
                            rowDetailFichierDeRemise("ID_LOT_OPERATION") = numLotOperation
                            '' Informations sur le débiteur
                            rowDetailFichierDeRemise("DOM_BANCAIRE_OPERANT") = If(TurboDLL.General.IsEmpty(DirectDebitTransactionInformation.DbtrAgt.FinInstnId.BIC, True), "", DirectDebitTransactionInformation.DbtrAgt.FinInstnId.BIC)
                            rowDetailFichierDeRemise("NOM_OPERANT") = DirectDebitTransactionInformation.Dbtr.Nm
                            rowDetailFichierDeRemise("IBAN_OPERANT") = DirectDebitTransactionInformation.DbtrAcct.Id.IBAN
                            rowDetailFichierDeRemise("TYPE_IBAN") = "1"
                            '' Informations sur l'opération 
                            rowDetailFichierDeRemise("REF_OPERATION") = DirectDebitTransactionInformation.PmtId.EndToEndId
                            rowDetailFichierDeRemise("MONTANT_OPERATION") = DirectDebitTransactionInformation.InstdAmt.Value
                            rowDetailFichierDeRemise("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_REMISE")
                            rowDetailFichierDeRemise("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(indexLigneEnCours)("TYPE_FICHIER")
                            ' The sequence type belongs to the instruction, so all debit rows of
                            ' one instruction carry the same VIR_MOTIF3.
                            rowDetailFichierDeRemise("VIR_MOTIF3") = PaymentInstructionInformation.PmtTpInf.SeqTp.ToString

                            '' Date de signature du mandat
                            rowDetailFichierDeRemise("DATE_VALEUR") = DirectDebitTransactionInformation.DrctDbtTx.MndtRltdInf.DtOfSgntr

                            ' The mandate identifier goes to VIR_MOTIF4, next to the mandate
                            ' signature date stored as DATE_VALEUR just above. A transaction
                            ' without mandate information raises an exception here.
                            rowDetailFichierDeRemise("VIR_MOTIF4") = DirectDebitTransactionInformation.DrctDbtTx.MndtRltdInf.MndtId

                            ' Gestion de l'adresse débiteur
                            If Not IsNothing(DirectDebitTransactionInformation.Dbtr.PstlAdr) Then
                                ' The debtor's first two address lines fill ADRESSE_OPERANT and
                                ' VILLE_OPERANT, and a non-empty country fills CODE_PAYS.
                                If DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                    rowDetailFichierDeRemise("ADRESSE_OPERANT") = DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection(0)
                                End If
                                If DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                    rowDetailFichierDeRemise("VILLE_OPERANT") = DirectDebitTransactionInformation.Dbtr.PstlAdr.AdrLineCollection(1)
                                End If
                                ' Code Pays OPERANT
                                If DirectDebitTransactionInformation.Dbtr.PstlAdr.Ctry IsNot Nothing AndAlso DirectDebitTransactionInformation.Dbtr.PstlAdr.Ctry.Length > 0 Then
                                    rowDetailFichierDeRemise("CODE_PAYS") = DirectDebitTransactionInformation.Dbtr.PstlAdr.Ctry
                                End If
                            End If
                            '' Code Eco
                            If DirectDebitTransactionInformation.RgltryRptgCollection IsNot Nothing AndAlso DirectDebitTransactionInformation.RgltryRptgCollection.Count > 0 Then
                                ' When at least one reporting entry exists, the code of its first
                                ' detail is stored. This branch does not check the details
                                ' collection separately.
                                rowDetailFichierDeRemise("CODE_ECO") = DirectDebitTransactionInformation.RgltryRptgCollection(0).DtlsCollection(0).Cd
                            End If
                            '' Motif
                            If DirectDebitTransactionInformation.RmtInf.UstrdCollection IsNot Nothing AndAlso DirectDebitTransactionInformation.RmtInf.UstrdCollection.Count > 0 Then
                                ' The first unstructured remittance line becomes VIR_MOTIF1.
                                ' RmtInf itself is dereferenced before its collection is tested.
                                rowDetailFichierDeRemise("VIR_MOTIF1") = DirectDebitTransactionInformation.RmtInf.UstrdCollection(0)
                            End If

                            ' The ultimate debtor, when present, fills NOM_OPERANT_BIS, the first
                            ' two BIS address lines, the BIS country and IDENTIFIANT_OPERANT_BIS.
                            If Not IsNothing(DirectDebitTransactionInformation.UltmtDbtr) Then

                                ' Nom UltmtDbtr
                                rowDetailFichierDeRemise("NOM_OPERANT_BIS") = DirectDebitTransactionInformation.UltmtDbtr.Nm
                                ' Adresse 1 de l'UltmtDbtr
                                If Not (IsNothing(DirectDebitTransactionInformation.UltmtDbtr.PstlAdr)) Then
                                    If DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                        rowDetailFichierDeRemise("ADRESSE1_OPERANT_BIS") = DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.AdrLineCollection(0)
                                    End If
                                    ' Adresse2 de l'UltmtDbtr
                                    If DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                        rowDetailFichierDeRemise("ADRESSE2_OPERANT_BIS") = DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.AdrLineCollection(1)
                                    End If
                                    ' Code Pays OPERANT Bis
                                    If DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.Ctry IsNot Nothing AndAlso DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.Ctry.Length > 0 Then
                                        rowDetailFichierDeRemise("CODE_PAYS_OPERANT_BIS") = DirectDebitTransactionInformation.UltmtDbtr.PstlAdr.Ctry
                                    End If
                                End If
                                ' Identifiant
                                rowDetailFichierDeRemise("IDENTIFIANT_OPERANT_BIS") = DirectDebitTransactionInformation.UltmtDbtr.Id
                            End If

                            ' The instructed amount is summed into the instruction total. For
                            ' example, debits of 50 and 75.30 give MONTANT_TOTAL_REMISE 125.3.
                            montantTotalRemise = montantTotalRemise + CDbl(rowDetailFichierDeRemise("MONTANT_OPERATION"))

                            ' The debit row is added after all its columns are set, directly
                            ' following its header's earlier rows.
                            TableDetailFichierDeRemise.Rows.Add(rowDetailFichierDeRemise)
                            nbrOperations += 1
                            numOperationGlobal += 1
                        Next
                        numRemise += 1
                        ' The count and total are written back to the header only after all debits
                        ' are in the table.
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("NB_OPERATIONS") = nbrOperations
                        TableDetailFichierDeRemise.Rows(indexLigneEnCours)("MONTANT_TOTAL_REMISE") = montantTotalRemise
                    Next

                ' SEPAMAIL files are handled entirely by TransmissionRemplirTableSMR. None of the
                ' counters above are used, and strMsgErreur is passed on ByRef.
                Case GetType(TurboDLL.SEPAMAIL.SEPAMAIL_Fichier).FullName
                    TransmissionRemplirTableSMR(objXMLDocument, strFichierDeRemise, strMsgErreur)
                Case Else
                    ' For an unrecognised type no rows are added; the caller only gets the
                    ' translated message back through strMsgErreur.
                    strMsgErreur = TurboDLL.General.Traduire("Ce fichier XML ne contient pas d'opérations bancaires connues.")
            End Select

        Catch ex As Exception
            ' A FileInfo is built from the path because TransmissionErreurFichierRemise takes the
            ' file in that form.
            Dim fiFichierDeRemise As New IO.FileInfo(strFichierDeRemise)
            ' The global debug flag chooses between the full exception text, with its stack trace,
            ' and the message alone. Either one is recorded together with the file path through
            ' TurboDLL.General.AddEntreeRapport, using "SEv2Erreur.log" as the log name.
            TurboDLL.General.AddEntreeRapport("Problème de traitement du fichier '" & strFichierDeRemise & "' : " & If(TurboDLL.TSS.gblnFullLogDebug, ex.ToString, ex.Message), "SEv2Erreur.log", True, False, False)
            ' Any earlier content of strMsgErreur is replaced, so the caller sees only this
            ' generic translated message.
            strMsgErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
            ' The failure is reported as a "PII" record with lot 0 and the current numRemise. That
            ' is the instruction being processed, since numRemise advances only after an
            ' instruction is complete.
            TransmissionErreurFichierRemise(strMsgErreur, "PII", 0, numRemise, fiFichierDeRemise, Nothing)
            fiFichierDeRemise = Nothing
        End Try
    End Sub

End Module
