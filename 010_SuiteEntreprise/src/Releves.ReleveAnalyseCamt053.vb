' Reads a camt.053 bank-to-customer statement XML file and turns each account statement in it into
' rows of the shared TableDetailFichierAIntegrer table: one "01" header row per statement, then
' one "04" row per entry, each followed by "05" rows of extra detail. For each statement it takes
' the opening and closing balances, checks the TransactionsSummary against itself and against the
' entries, then checks the balance arithmetic and the dates. The first failed check becomes a
' compliance message on the header row, and entry rows are written only when there is no such
' message. Account holder, agency and bank name come from the statement first, with in-memory
' company and domiciliation tables filling the gaps. The function returns an empty string when it
' finishes or when a parse failure is recorded as a row, and an exception message otherwise; rows
' already added stay in the table.
Option Explicit On

Imports System.IO
Imports TurboDLL
Imports CFONB
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Net.Mail

Partial Module Releves


    Public Function ReleveAnalyseCamt053(ByVal strFichier As String) As String

        Try

            Dim s As System.Xml.Serialization.XmlSerializer = Nothing
            Dim fs As FileStream = Nothing
            Dim xmlTextReader As System.Xml.XmlTextReader = Nothing
            Dim document As TurboDLL.camt_053_001_02.Document = Nothing

            Try
                ' The serializer is bound to the camt.053.001.02 Document type, so a file in
                ' another camt version or an invalid file fails here and is handled by the Catch
                ' below.
                s = New System.Xml.Serialization.XmlSerializer(GetType(TurboDLL.camt_053_001_02.Document))
                fs = New FileStream(strFichier, FileMode.Open, FileAccess.Read)
                xmlTextReader = New System.Xml.XmlTextReader(fs)
                ' With no resolver, references to external DTDs or entities in the file are not
                ' fetched while the XML is read.
                xmlTextReader.XmlResolver = Nothing
                document = DirectCast(s.Deserialize(xmlTextReader), TurboDLL.camt_053_001_02.Document)

            Catch ex As Exception
                Try
                    ' A file that cannot be deserialized does not make the function fail: one "01"
                    ' row with the file name and the exception text as its compliance report is
                    ' added, and an empty string is returned, so callers see the problem only in
                    ' the table.
                    Dim drNewRow As DataRow = TableDetailFichierAIntegrer.NewRow()


                    drNewRow.Item("Code_Enregistrement") = "01"
                    drNewRow.Item("Nom_Fichier") = Path.GetFileName(strFichier)
                    drNewRow.Item("RAPPORT_CONFORMITE_EXTRAIT") = ex.Message


                    TableDetailFichierAIntegrer.Rows.Add(drNewRow)
                    Return ""
                Catch ex2 As Exception
                    ' Only when adding that error row itself throws does the caller get a
                    ' non-empty message for a bad file.
                    Return ex2.Message
                End Try
            Finally
                ' The Finally also runs on the Returns inside the Catch, so the reader and the
                ' stream are closed on both paths before anything else happens.
                If xmlTextReader IsNot Nothing Then xmlTextReader.Close()
                If fs IsNot Nothing Then fs.Close()
            End Try


            ' Statement counter, raised once per statement before its header row, so the first
            ' statement gets REL_NUM 1. Entry rows reuse it to point back to their header.
            Dim intNoExtrait As Integer = 0

            For Each extrait As camt_053_001_02.AccountStatement2 In document.BkToCstmrStmt.StmtCollection

                'Informations du releve
                Dim dtStartDate As Date = Date.MinValue
                ' MinValue and MaxValue stay in place when no opening or closing balance is found,
                ' so the date order check further down passes for such statements.
                Dim dtEndDate As Date = Date.MaxValue
                Dim bolRibConvertable As Boolean = True
                ' A statement without Othr gets an empty one from its getter, so strIban is empty
                ' and the RIB parts come from the IBAN.
                Dim strCompte As String = extrait.Acct.Id.IBAN
                Dim strIban As String = extrait.Acct.Id.Othr.Id

                ' When Othr.Id is present the RIB parts are later split from that identifier, not
                ' from the IBAN.
                If strIban <> "" Then
                    bolRibConvertable = False
                End If


                'Récupération des soldes et de la devise
                Dim montantActuel As Decimal = Nothing
                ' A Decimal set to Nothing starts at 0, so a missing closing balance counts as a
                ' zero closing balance in the arithmetic check.
                Dim montantEndDate As Decimal = Nothing
                Dim strDevise As String = ""

                ' Balances without a type code are skipped. If several opening-type balances
                ' appear, the last one in the collection sets the amount and the start date, and
                ' the same holds for closing balances.
                For Each view As camt_053_001_02.CashBalance3 In extrait.BalCollection
                    If view.Tp IsNot Nothing AndAlso view.Tp.CdOrPrtry IsNot Nothing Then
                        ' OPBD and PRCD are both accepted as the opening balance. The sign comes
                        ' from the indicator: a DBIT balance of 150.00 is stored as -150.00, a
                        ' CRDT one as 150.00.
                        If view.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.OPBD Or view.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.PRCD Then
                            montantActuel = If(view.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT, -1, 1) * view.Amt.Value
                            ' The currency is taken from the first opening or closing balance that
                            ' carries one and is never overwritten afterwards.
                            If Not TurboDLL.General.IsEmpty(view.Amt.Ccy, True) AndAlso TurboDLL.General.IsEmpty(strDevise, True) Then
                                strDevise = view.Amt.Ccy
                            End If
                            dtStartDate = view.Dt.Dt
                        End If
                        If view.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLBD Then
                            montantEndDate = If(view.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT, -1, 1) * view.Amt.Value
                            If Not TurboDLL.General.IsEmpty(view.Amt.Ccy, True) AndAlso TurboDLL.General.IsEmpty(strDevise, True) Then
                                strDevise = view.Amt.Ccy
                            End If
                            dtEndDate = view.Dt.Dt
                        End If
                    End If
                Next


                'On vérifie le Summary pour voir si tout va bien
                Dim intTotalNbCommunique As Integer = -1
                Dim intNbDebitCommunique As Integer = -1
                Dim intNbCreditCommunique As Integer = -1
                ' -1 marks a count or sum that the summary does not give, and every check below
                ' skips a value still equal to -1.
                Dim dcmTotalMontantCommunique As Decimal = -1
                Dim dcmDebitTotalMontantCommunique As Decimal = -1
                Dim dcmCreditTotalMontantCommunique As Decimal = -1


                ' The obj-prefixed members are tested for Nothing before the plain members are
                ' read. Any summary block that is missing leaves its count and sum at -1.
                If extrait.objTxsSummry IsNot Nothing Then
                    With extrait.TxsSummry

                        If .objTtlNtries IsNot Nothing Then
                            intTotalNbCommunique = CInt(.TtlNtries.NbOfNtries)
                            ' The sum is used only when its Specified flag is set; otherwise it
                            ' stays at -1 even though the count was read.
                            dcmTotalMontantCommunique = If(.TtlNtries.objSumSpecified, .TtlNtries.Sum, -1)
                        End If
                        If .objTtlDbtNtries IsNot Nothing Then
                            intNbDebitCommunique = CInt(.TtlDbtNtries.NbOfNtries)
                            dcmDebitTotalMontantCommunique = If(.TtlDbtNtries.objSumSpecified, .TtlDbtNtries.Sum, -1)
                        End If
                        If .objTtlCdtNtries IsNot Nothing Then
                            intNbCreditCommunique = CInt(.TtlCdtNtries.NbOfNtries)
                            dcmCreditTotalMontantCommunique = If(.TtlCdtNtries.objSumSpecified, .TtlCdtNtries.Sum, -1)
                        End If
                    End With
                End If


                'Controle sur le nombre d'écriture
                Dim rapportDeConformite As String = Nothing
                If intTotalNbCommunique <> -1 AndAlso (intNbCreditCommunique <> -1 OrElse intNbDebitCommunique <> -1) Then
                    ' With only one of the debit and credit counts given, the missing one is taken
                    ' as 0. Example: TtlNtries 5 with 3 credits and no debit count gives 3 ≠ 5,
                    ' which is reported. With neither given, only the total is checked below.
                    If (If(intNbCreditCommunique = -1, 0, intNbCreditCommunique)) + (If(intNbDebitCommunique = -1, 0, intNbDebitCommunique)) <> intTotalNbCommunique Then
                        rapportDeConformite = "Le nombre d'écriture débit (TtlDbtNtries) et crédit (TtlCdtNtries) ne correspond pas au nombre total d'écriture (TtlNtries) spécifié dans le TransactionsSummary"
                    End If
                End If
                'Calcul du montant total des débits et total montant des crédits
                If dcmTotalMontantCommunique <> -1 AndAlso (dcmCreditTotalMontantCommunique <> -1 OrElse dcmDebitTotalMontantCommunique <> -1) Then
                    ' The given total is accepted if it equals the sum of the credit and debit
                    ' totals or their absolute difference. Example: credits 300 and debits 100
                    ' accept a total of 400 or 200, while 250 is reported. A missing side counts
                    ' as 0.
                    Dim dcmDiffTotalMontantTheorique As Decimal = Math.Abs((If(dcmCreditTotalMontantCommunique = -1, 0, dcmCreditTotalMontantCommunique)) - (If(dcmDebitTotalMontantCommunique = -1, 0, dcmDebitTotalMontantCommunique)))
                    Dim dcmTotalMontantTheorique As Decimal = Math.Abs((If(dcmCreditTotalMontantCommunique = -1, 0, dcmCreditTotalMontantCommunique)) + (If(dcmDebitTotalMontantCommunique = -1, 0, dcmDebitTotalMontantCommunique)))

                    ' This message replaces any count message set just above, so when both checks
                    ' fail only the amount message remains.
                    If dcmTotalMontantTheorique <> dcmTotalMontantCommunique And dcmDiffTotalMontantTheorique <> dcmTotalMontantCommunique Then
                        rapportDeConformite = "Le montant total des écritures débits (TtlDbtNtries) et crédits (TtlCdtNtries) ne correspond pas au montant total (TtlNtries) spécifié dans le TransactionsSummary"
                    End If
                End If


                'On compare pour vérifier la cohérence s'il n'y à pas d'erreur dans le Summary (et donc que l'on ira pas checker tout le fichier pour rien)
                If rapportDeConformite Is Nothing Then

                    ' The entry count is compared with TtlNtries only when a total was given; a
                    ' statement without a summary always gets past this check.
                    Dim intNbCalcule As Integer = extrait.NtryCollection.Count
                    If intTotalNbCommunique <> -1 AndAlso intNbCalcule <> intTotalNbCommunique Then
                        rapportDeConformite = "Le nombre d'écriture spécifié dans le TransactionsSummary est différent du nombre d'écriture contenu dans ce relevé"
                    End If

                    If rapportDeConformite Is Nothing Then
                        ' These totals and counts start at 0 and hold unsigned entry amounts,
                        ' split by indicator.
                        Dim dcmTotalCalculeDebit As Decimal = Nothing
                        Dim intNbCalculeDebit As Integer = Nothing
                        Dim dcmTotalCalculeCredit As Decimal = Nothing
                        Dim intNbCalculeCredit As Integer = Nothing

                        For Each releve As camt_053_001_02.ReportEntry2 In extrait.NtryCollection
                            ' Any indicator other than CRDT is counted on the debit side.
                            If releve.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT Then
                                dcmTotalCalculeCredit = dcmTotalCalculeCredit + releve.Amt.Value
                                intNbCalculeCredit = intNbCalculeCredit + 1
                            Else
                                intNbCalculeDebit = intNbCalculeDebit + 1
                                dcmTotalCalculeDebit = dcmTotalCalculeDebit + releve.Amt.Value
                            End If
                        Next
                        ' Each of the four comparisons runs only when the matching summary value
                        ' was given and no earlier check has failed. Sums are compared exactly,
                        ' with no rounding.
                        If intNbDebitCommunique <> -1 AndAlso intNbCalculeDebit <> intNbDebitCommunique Then
                            rapportDeConformite = "Le nombre d'écriture au débit spécifié dans le TransactionsSummary est différent du nombre d'écriture au débit contenu dans ce relevé"
                        End If
                        If rapportDeConformite Is Nothing AndAlso dcmDebitTotalMontantCommunique <> -1 AndAlso dcmTotalCalculeDebit <> dcmDebitTotalMontantCommunique Then
                            rapportDeConformite = "La somme totale des montants des écritures au débit spécifiée dans le TransactionsSummary est différente de celle du nombre d'écriture au débit contenu dans ce relevé"
                        End If
                        If rapportDeConformite Is Nothing AndAlso intNbCreditCommunique <> -1 AndAlso intNbCalculeCredit <> intNbCreditCommunique Then
                            rapportDeConformite = "Le nombre d'écriture au débit spécifié dans le TransactionsSummary est différent du nombre d'écriture au débit contenu dans ce relevé"
                        End If
                        If rapportDeConformite Is Nothing AndAlso dcmCreditTotalMontantCommunique <> -1 AndAlso dcmTotalCalculeCredit <> dcmCreditTotalMontantCommunique Then
                            rapportDeConformite = "La somme totale des montants des écritures au crédit spécifiée dans le TransactionsSummary est différente de celle du nombre d'écriture au crédit contenu dans ce relevé"
                        End If


                        If rapportDeConformite Is Nothing Then
                            ' Opening balance minus debits plus credits must equal the closing
                            ' balance exactly. Example: opening 1000.00, debits 200.00 and credits
                            ' 50.00 give 850.00, which must match CLBD.
                            If montantActuel - dcmTotalCalculeDebit + dcmTotalCalculeCredit <> montantEndDate Then
                                rapportDeConformite = "Le solde de début additionné au montant des opérations est différent du solde de fin"
                            End If
                        End If
                    End If
                End If


            ' This date check runs even when there is no summary, but only if every earlier check
            ' passed. A statement with equal start and end dates is reported.
            If rapportDeConformite Is Nothing AndAlso dtStartDate >= dtEndDate Then
                rapportDeConformite = "La date de début de relevé est supérieure ou égale à la date de fin"
            End If


            'Titulaire compte
            Dim strTitulaire As String = extrait.Acct.Ownr.Nm
            Dim strNomDuCompte As String = String.Empty
            Dim strBanque As String = extrait.Acct.Svcr.FinInstnId.Nm
            Dim strAgence As String = String.Empty
            Dim strBic As String = extrait.Acct.Svcr.FinInstnId.BIC

            'Interogation de la base pour chercher les informations sur le compte
            Dim drInfosCompte As DataRowView = BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {extrait.Acct.Id.IBAN}, New String() {"DOS_IBAN"}, BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
            If Not drInfosCompte Is Nothing Then
                'On à trouvé le compte
                strNomDuCompte = TransformeCStr(drInfosCompte.Item("DOS_INTITULE"), False, True)
                strAgence = TransformeCStr(drInfosCompte.Item("DOS_AGENCE"), False, True)
            End If


            'Si le nom du tituaire est vide, on force la récupé de la société via paramélaire
            If TurboDLL.General.IsEmpty(strTitulaire, True) And Not drInfosCompte Is Nothing Then
                strTitulaire = CStr(BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC, "SOC_NOM", New String() {TransformeCStr(drInfosCompte.Item("SOC_CODE"), False, True)}, New String() {"SOC_CODE"}))
            End If

            'Nom de la banque si vide
            If TurboDLL.General.IsEmpty(strBanque, True) And Not drInfosCompte Is Nothing Then
                strBanque = TransformeCStr(drInfosCompte.Item("DOS_BANQUE"), False, True)
            End If

            'D'abord l'enregistrement 01 avec toutes les infos du relevé     
            intNoExtrait += 1
            Dim drNewRowDetail As DataRow = TableDetailFichierAIntegrer.NewRow()

            drNewRowDetail.Item("Code_Enregistrement") = "01"
            drNewRowDetail.Item("REL_NUM") = intNoExtrait
            drNewRowDetail.Item("Nom_Fichier") = Path.GetFileName(strFichier)
            If bolRibConvertable Then
                ' Substring(4) drops the country code and the two IBAN check digits, leaving the
                ' domestic account number that the RIB helpers split. An IBAN shorter than four
                ' characters throws here and ends the run through the outer Catch.
                drNewRowDetail.Item("DOS_CB") = TurboDLL.General.GetCodeBanqueFromRIB(strCompte.Substring(4))
                drNewRowDetail.Item("DOS_CG") = TurboDLL.General.GetCodeGuichetFromRIB(strCompte.Substring(4))
                drNewRowDetail.Item("DOS_COMPTE") = TurboDLL.General.GetNumeroDeCompteFromRIB(strCompte.Substring(4))
                drNewRowDetail.Item("DOS_CLERIB") = TurboDLL.General.GetClefRibFromRIB(strCompte.Substring(4))
            Else
                drNewRowDetail.Item("DOS_CB") = TurboDLL.General.GetCodeBanqueFromRIB(strIban)
                drNewRowDetail.Item("DOS_CG") = TurboDLL.General.GetCodeGuichetFromRIB(strIban)
                drNewRowDetail.Item("DOS_COMPTE") = TurboDLL.General.GetNumeroDeCompteFromRIB(strIban)
                drNewRowDetail.Item("DOS_CLERIB") = TurboDLL.General.GetClefRibFromRIB(strIban)
            End If
            drNewRowDetail.Item("DOS_INTITULE") = strNomDuCompte
            drNewRowDetail.Item("DOS_AGENCE") = strAgence
            drNewRowDetail.Item("DOS_BANQUE") = strBanque
            drNewRowDetail.Item("SOC_NOM") = strTitulaire
            ' The creation date is that of the file on disk, not a date read from the XML.
            drNewRowDetail.Item("Date_Creation_Fichier") = (New System.IO.FileInfo(strFichier)).CreationTime
            drNewRowDetail.Item("REL_DEVISE") = strDevise
            ' The header row uses ECR_NUM 0, the same value as the first entry; the record code
            ' keeps them apart.
            drNewRowDetail.Item("ECR_NUM") = 0
            drNewRowDetail.Item("DOS_NBDECIMALE") = 2
            drNewRowDetail.Item("REL_DATE_DEBUT") = dtStartDate
            drNewRowDetail.Item("REL_SOLDE_DEBUT") = montantActuel
            drNewRowDetail.Item("REL_DATE_FIN") = dtEndDate
            drNewRowDetail.Item("REL_SOLDE_FIN") = montantEndDate
            ' This count comes straight from the entry collection, even when a compliance message
            ' stops entry rows from being written.
            drNewRowDetail.Item("Nb_Ecritures_Extrait") = If(extrait.NtryCollection Is Nothing, 0, extrait.NtryCollection.Count)
            If Not rapportDeConformite Is Nothing Then
                drNewRowDetail.Item("RAPPORT_CONFORMITE_EXTRAIT") = rapportDeConformite
            End If
            drNewRowDetail.Item("DOS_IBAN") = strCompte

            TableDetailFichierAIntegrer.Rows.Add(drNewRowDetail)


            ' A statement with a compliance message keeps only its header row; none of its entries
            ' reach the table.
            If rapportDeConformite Is Nothing Then

                'Les écritures

                Dim intNoReleve As Integer = -1
                For Each releve As camt_053_001_02.ReportEntry2 In extrait.NtryCollection
                    intNoReleve += 1

                    Dim dcmMontantEcritureTTC As Decimal = releve.Amt.Value
                    Dim dtDateValeur As Date = releve.ValDt.Dt
                    ' Both dates are read without a Nothing check on ValDt or BookgDt, so an entry
                    ' missing either throws and the outer Catch returns its message.
                    Dim dtDateOpera As Date = releve.BookgDt.Dt

                    ' Gathers the "05" lines of one entry as label and text pairs; each key below
                    ' is a different literal or LIB number, so Add never meets a duplicate key.
                    Dim dicInformationsComplementaires As New Dictionary(Of String, String)

                    Dim strReferenceBoutenBout As String = String.Empty
                    Dim strReferenceOperation As String = String.Empty

                    Dim strLibelleAdditionnel As String = String.Empty
                    Dim strReferenceMandat As String = String.Empty
                    Dim strRefOperation As String = String.Empty
                    Dim strRefRemise As String = String.Empty
                    Dim strNomCreancier As String = String.Empty
                    Dim strNomDebiteur As String = String.Empty

                    Dim dtlsAddiInfos As camt_053_001_02.EntryDetails1 = Nothing
                    Dim oTransaction As camt_053_001_02.EntryTransaction2 = Nothing
                    Dim oReferences As camt_053_001_02.TransactionReferences2 = Nothing
                    Dim oBloc As camt_053_001_02.BatchInformation2 = Nothing
                    Dim oAutrePartie As camt_053_001_02.TransactionParty2 = Nothing

                    ' Only the first entry detail and its first transaction detail are read; any
                    ' further ones in the file are ignored.
                    If Not releve Is Nothing AndAlso Not releve.NtryDtlsCollection Is Nothing AndAlso releve.NtryDtlsCollection.Count > 0 Then
                        dtlsAddiInfos = CType(releve.NtryDtlsCollection(0), camt_053_001_02.EntryDetails1)
                    End If
                    If Not dtlsAddiInfos Is Nothing AndAlso Not dtlsAddiInfos.TxDtlsCollection Is Nothing AndAlso dtlsAddiInfos.TxDtlsCollection.Count > 0 Then
                        oTransaction = CType(dtlsAddiInfos.TxDtlsCollection(0), camt_053_001_02.EntryTransaction2)
                    End If

                    If Not oTransaction Is Nothing AndAlso Not oTransaction.Refs Is Nothing Then
                        oReferences = CType(oTransaction.Refs, camt_053_001_02.TransactionReferences2)
                    End If
                    If Not dtlsAddiInfos Is Nothing AndAlso Not dtlsAddiInfos.Btch Is Nothing Then
                        oBloc = CType(dtlsAddiInfos.Btch, camt_053_001_02.BatchInformation2)
                    End If

                    If Not oTransaction Is Nothing AndAlso Not oTransaction.RltdPties Is Nothing Then
                        oAutrePartie = CType(oTransaction.RltdPties, camt_053_001_02.TransactionParty2)
                    End If


                    strReferenceBoutenBout = If(Not oReferences Is Nothing AndAlso Not oReferences.EndToEndId Is Nothing, TransformeCStr(CType(oReferences.EndToEndId, Object), False, True), "")
                    strReferenceOperation = If(Not oReferences Is Nothing AndAlso Not oReferences.InstrId Is Nothing, TransformeCStr(CType(oReferences.InstrId, Object), False, True), "")
                    strReferenceMandat = If(Not oReferences Is Nothing AndAlso Not oReferences.MndtId Is Nothing, TransformeCStr(CType(oReferences.MndtId, Object), False, True), "")
                    strLibelleAdditionnel = If(Not oTransaction Is Nothing AndAlso Not oTransaction.AddtlTxInf Is Nothing, TransformeCStr(CType(oTransaction.AddtlTxInf, Object), False, True), "")
                    strNomCreancier = If(Not oAutrePartie Is Nothing AndAlso Not oAutrePartie.Cdtr Is Nothing AndAlso Not oAutrePartie.Cdtr.Nm Is Nothing, TransformeCStr(CType(oAutrePartie.Cdtr.Nm, Object), False, True), "")
                    strNomDebiteur = If(Not oAutrePartie Is Nothing AndAlso Not oAutrePartie.Dbtr Is Nothing AndAlso Not oAutrePartie.Dbtr.Nm Is Nothing, TransformeCStr(CType(oAutrePartie.Dbtr.Nm, Object), False, True), "")
                    ' PmtInfId is used as it is, without going through TransformeCStr like the
                    ' other fields.
                    strRefRemise = If(Not oBloc Is Nothing AndAlso Not oBloc.PmtInfId Is Nothing, oBloc.PmtInfId, "")

                    ' Each unstructured remittance line also becomes its own "05" line, keyed "LIB
                    ' 1", "LIB 2" and so on, in the order of the collection.
                    If Not oTransaction Is Nothing AndAlso Not oTransaction.RmtInf Is Nothing AndAlso Not oTransaction.RmtInf.UstrdCollection Is Nothing AndAlso oTransaction.RmtInf.UstrdCollection.Count > 0 Then
                        Dim sb As New System.Text.StringBuilder
                        For i As Integer = 0 To oTransaction.RmtInf.UstrdCollection.Count - 1
                            sb.Append(TransformeCStr(CType(oTransaction.RmtInf.UstrdCollection(i), Object), False, True)).Append("|")
                            dicInformationsComplementaires.Add("LIB " & (i + 1) & "", oTransaction.RmtInf.UstrdCollection(i))
                        Next
                        ' Removes the trailing separator; the Count > 0 test above guarantees
                        ' there is one.
                        sb.Remove(sb.Length - 1, 1)
                        ' The lines become newline-separated here, but those newlines are removed
                        ' a few lines below. Example: "ABC " and "DEF" end as "ABC DEF", while
                        ' "ABC" and "DEF" end as "ABCDEF". Any "|" inside the original text is
                        ' removed as well.
                        strRefOperation = sb.ToString().Replace("|", vbNewLine)
                    End If


                    strLibelleAdditionnel = strLibelleAdditionnel.Replace(vbNewLine, "")
                    ' Runs of whitespace, tabs included, become a single space in the additional
                    ' information and the remittance text; the other fields only lose their
                    ' newlines.
                    strLibelleAdditionnel = Regex.Replace(strLibelleAdditionnel, "\s+", " ")
                    strNomCreancier = strNomCreancier.Replace(vbNewLine, "")
                    strNomDebiteur = strNomDebiteur.Replace(vbNewLine, "")
                    strReferenceBoutenBout = strReferenceBoutenBout.Replace(vbNewLine, "")
                    strReferenceOperation = strReferenceOperation.Replace(vbNewLine, "")
                    strReferenceMandat = strReferenceMandat.Replace(vbNewLine, "")
                    strRefRemise = strRefRemise.Replace(vbNewLine, "")
                    strRefOperation = strRefOperation.Replace(vbNewLine, "")
                    strRefOperation = Regex.Replace(strRefOperation, "\s+", " ")

                    ' "NONREF" is compared with the whole cleaned value, so a value that only
                    ' contains it is kept.
                    If strLibelleAdditionnel = "NONREF" Then
                        strLibelleAdditionnel = String.Empty
                    End If
                    If strNomCreancier = "NONREF" Then
                        strNomCreancier = String.Empty
                    End If
                    If strNomDebiteur = "NONREF" Then
                        strNomDebiteur = String.Empty
                    End If
                    If strReferenceBoutenBout = "NONREF" Then
                        strReferenceBoutenBout = String.Empty
                    End If
                    If strReferenceOperation = "NONREF" Then
                        strReferenceOperation = String.Empty
                    End If
                    If strReferenceMandat = "NONREF" Then
                        strReferenceMandat = String.Empty
                    End If
                    If strRefRemise = "NONREF" Then
                        strRefRemise = String.Empty
                    End If
                    If strRefOperation = "NONREF" Then
                        strRefOperation = String.Empty
                    End If

                    'On va rechercher d'abord si la libelle est dispo dans un champ prioritaire
                    Dim strLibPrio As String = String.Empty
                    If Not TurboDLL.General.IsEmpty(strReferenceOperation, True) Then
                        strLibPrio = strReferenceOperation
                    ElseIf Not TurboDLL.General.IsEmpty(strRefOperation, True) Then
                        strLibPrio = strRefOperation
                    ElseIf Not TurboDLL.General.IsEmpty(strRefRemise, True) Then
                        strLibPrio = strRefRemise
                    ElseIf Not TurboDLL.General.IsEmpty(strLibelleAdditionnel, True) Then
                        strLibPrio = strLibelleAdditionnel
                    End If

                    ' Secondary reference: the remittance text unless it is already the label,
                    ' otherwise the payment information id. Example: with no instruction id and
                    ' remittance "Y", the label is "Y" and this takes the payment information id,
                    ' which may be empty.
                    Dim strLibSec As String = String.Empty
                    If strLibPrio <> strRefOperation Then
                        strLibSec = strRefOperation
                    ElseIf strLibPrio <> strRefRemise Then
                        strLibSec = strRefRemise
                    End If

                    If Not TurboDLL.General.IsEmpty(strReferenceOperation, True) AndAlso strLibPrio <> strReferenceOperation AndAlso strLibSec <> strReferenceOperation Then
                        dicInformationsComplementaires.Add("Référence de l'opération", strReferenceOperation)
                    End If

                    ' The payment information id gets its own detail line only when it is shown
                    ' neither as the label nor as the reference.
                    If Not TurboDLL.General.IsEmpty(strRefRemise, True) AndAlso strLibPrio <> strRefRemise AndAlso strLibSec <> strRefRemise Then
                        dicInformationsComplementaires.Add("Référence de la remise", strRefRemise)
                    End If

                    If Not TurboDLL.General.IsEmpty(strReferenceBoutenBout, True) Then
                        dicInformationsComplementaires.Add("Référence bout-en-bout", strReferenceBoutenBout)
                    End If

                    If Not TurboDLL.General.IsEmpty(strNomCreancier, True) Then
                        dicInformationsComplementaires.Add("Nom du créditeur", strNomCreancier)
                    End If

                    If Not TurboDLL.General.IsEmpty(strNomDebiteur, True) Then
                        dicInformationsComplementaires.Add("Nom du débiteur", strNomDebiteur)
                    End If

                    If Not TurboDLL.General.IsEmpty(strReferenceMandat, True) Then
                        dicInformationsComplementaires.Add("Mandat", strReferenceMandat)
                    End If

                    If Not TurboDLL.General.IsEmpty(strLibelleAdditionnel, True) AndAlso strLibPrio <> strLibelleAdditionnel AndAlso strLibSec <> strLibelleAdditionnel Then
                        dicInformationsComplementaires.Add("Informations additionnelles", strLibelleAdditionnel)
                    End If

                    ' The document number is the servicer reference cut to 7 characters.
                    Dim strNumeroPiece As String = TurboDLL.General.CutString(releve.AcctSvcrRef, 7)

                    'Son sens 
                    Dim blnSens As Boolean = (releve.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT)

                    'Si On utilise un mode de calcul autre que CFONB, on prend le relais pour calculer le code operation

                    Dim strCodeCFONB As String = BankTransactionCodeToCodeCfonb(releve.BkTxCd.Prtry.Cd, _
                                                                                releve.BkTxCd.Domn.Cd, _
                                                                                releve.BkTxCd.Domn.Fmly.Cd, _
                                                                                releve.BkTxCd.Domn.Fmly.SubFmlyCd, _
                                                                                False, False, True, False)

                    ' Entry amounts are unsigned in the file; debits are negated so that the "04"
                    ' row and every "05" row of the entry carry the signed amount.
                    If Not blnSens Then
                        'Si c'est un débit, on inverse le montant
                        dcmMontantEcritureTTC = dcmMontantEcritureTTC * -1
                    End If

                    'Puis tout de suite après autant de ligne EC-04 que d'écritures dans le relevé

                    drNewRowDetail = TableDetailFichierAIntegrer.NewRow()
                    ' The "04" row and the "05" rows that follow it share REL_NUM and ECR_NUM,
                    ' which ties them to their statement and entry.
                    drNewRowDetail.Item("Code_Enregistrement") = "04"
                    drNewRowDetail.Item("Nom_Fichier") = Path.GetFileName(strFichier)
                    drNewRowDetail.Item("REL_NUM") = intNoExtrait
                    drNewRowDetail.Item("ECR_NUM") = intNoReleve
                    drNewRowDetail.Item("ECR_DATEOPE") = dtDateOpera
                    ' Label and reference are cut to 250 characters; the "05" lines below are
                    ' written without any length cut.
                    drNewRowDetail.Item("ECR_LIBELLE") = TurboDLL.General.CutString(strLibPrio, 250)
                    drNewRowDetail.Item("ECR_REF") = TurboDLL.General.CutString(strLibSec, 250)
                    drNewRowDetail.Item("ECR_NUMPIECE") = strNumeroPiece
                    drNewRowDetail.Item("ECR_DATEVAL") = dtDateValeur
                    drNewRowDetail.Item("ECR_MONTANT") = dcmMontantEcritureTTC
                    drNewRowDetail.Item("REL_DEVISE") = strDevise
                    drNewRowDetail.Item("DOS_NBDECIMALE") = 2
                    drNewRowDetail.Item("ECR_CODEOPE") = strCodeCFONB
                    drNewRowDetail.Item("NB_ECRITURES_EXTRAIT") = 1
                    TableDetailFichierAIntegrer.Rows.Add(drNewRowDetail)
                    '+ Autant de ligne EC-05 que d'information dans le dictionnaire d'information complémentaire
                    For Each oInformationComplementaire As KeyValuePair(Of String, String) In dicInformationsComplementaires
                        drNewRowDetail = TableDetailFichierAIntegrer.NewRow()
                        drNewRowDetail.Item("Code_Enregistrement") = "05"
                        drNewRowDetail.Item("Nom_Fichier") = Path.GetFileName(strFichier)
                        drNewRowDetail.Item("REL_NUM") = intNoExtrait
                        drNewRowDetail.Item("ECR_NUM") = intNoReleve
                        drNewRowDetail.Item("ECR_DATEOPE") = dtDateOpera
                        ' Each detail line is written as "key : value", for example "Mandat : "
                        ' followed by the mandate id.
                        drNewRowDetail.Item("ECR_LIBELLE") = oInformationComplementaire.Key & " : " & oInformationComplementaire.Value
                        drNewRowDetail.Item("ECR_REF") = ""
                        drNewRowDetail.Item("ECR_NUMPIECE") = strNumeroPiece
                        drNewRowDetail.Item("ECR_DATEVAL") = dtDateValeur
                        drNewRowDetail.Item("ECR_MONTANT") = dcmMontantEcritureTTC
                        drNewRowDetail.Item("REL_DEVISE") = strDevise
                        drNewRowDetail.Item("DOS_NBDECIMALE") = 2
                        drNewRowDetail.Item("ECR_CODEOPE") = strCodeCFONB
                        drNewRowDetail.Item("NB_ECRITURES_EXTRAIT") = 1
                        TableDetailFichierAIntegrer.Rows.Add(drNewRowDetail)
                    Next
                Next
            End If

            Next

        Catch ex As Exception
            ' Any error in the statement loop ends the whole file here. Rows already added for
            ' earlier statements, or for earlier entries of the current one, stay in the table.
            Return ex.Message
        End Try

        Return ""

    End Function

    Public Function RelevesIntegrationSMR_P13(ByVal missive_P13 As TurboDLL.smr.Missive, _
                                      ByRef intNbCreationDestSMR_P13 As Integer, ByRef intNbSMR_P13Fait As Integer, _
                                      ByRef strMessageErreur As String) As Boolean
        Try

        Catch ex As Exception
            ' The message and the stack trace are joined with no separator between them.
            strMessageErreur = ex.Message & ex.StackTrace
            Return False
        End Try

    End Function

End Module
