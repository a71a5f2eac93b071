' Turns a parsed credit-transfer initiation document into rows of the shared
' TableDetailFichierDeRemise table, one "PII" header row per payment instruction followed by one
' "CTTI" row per transaction in it. IsXCT decides whether a payment instruction is handled as an
' international transfer rather than SEPA. TransmissionRemplirTableXCT fills the debtor side of
' each header from the XML, then from the Domiciliation_Societe and Societe tables matched on IBAN
' and currency. After the transaction rows are added, it goes back to the header row to store the
' transaction count, the summed amount and the currency summary.
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports ControlUtil
Imports TurboDLL.TraitementDeDonnees
Imports SuiteEntreprise.CommuniqueDeRetourCfonbHelper
Imports TurboDLL.General
Imports TurboDLL.SCTv4.ChargeBearerType1Code
Imports TurboDLL.SCTv4
Imports TurboDLL.SCTv4.CustomerCreditTransferInitiationV03
Imports TurboDLL.SCTv4.CreditTransferTransactionInformation10

Partial Module Transmission

#Region "XCT Remplissage de la table des données (générique lors du parsing)"

    ''' <summary>
    ''' Returns False when the service level code is "SEPA". It also returns False when a charge
    ''' bearer is given and is SLEV or comes with category purpose "TREA". Every other instruction,
    ''' including one with no payment type information and no charge bearer, counts as XCT.
    ''' </summary>
    Public Function IsXCT(ByVal PmtInf As SCTv4.PaymentInstructionInformation3) As Boolean
        If Not PmtInf.PmtTpInf Is Nothing Then
            If Not PmtInf.PmtTpInf.SvcLvl Is Nothing Then
                If Not PmtInf.PmtTpInf.SvcLvl.Cd Is Nothing Then
                    If PmtInf.PmtTpInf.SvcLvl.Cd = "SEPA" Then
                        Return False
                    End If
                End If
            End If
        End If
        If PmtInf.objChrgBrSpecified Then
            If PmtInf.ChrgBr = SCTv4.ChargeBearerType1Code.SLEV Then
                ' The "TREA" test sits inside the charge-bearer branch, so an instruction with
                ' category purpose TREA but no charge bearer still returns True.
                Return False
            ElseIf Not PmtInf.PmtTpInf Is Nothing AndAlso Not PmtInf.PmtTpInf.CtgyPurp Is Nothing AndAlso PmtInf.PmtTpInf.CtgyPurp.Cd = "TREA" Then
                Return False
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Fills the table and adds rows to it without clearing it first, so rows from earlier calls
    ''' stay ahead of these. strMsgErreur is copied to the header row of every instruction.
    ''' </summary>
    Public Sub TransmissionRemplirTableXCT(ByRef objXMLDocument As Object, ByVal strFichierDeRemise As String, ByVal strMsgErreur As String)
        ' Sequence number written to ID_REMISE. It starts at 1 and goes up by one for each payment
        ' instruction, so the header and transaction rows of one instruction share the same
        ' number.
        Dim iNbDeRemise As Integer = 1
        Dim l_id_lot_operation As Integer = 0
        Dim strTypeFichier As String = "XCT"
        Dim NbSCTParFichier As Integer = 0
        Dim strSQL As String = ""
        Dim drApp As System.Data.DataRow
        Dim dTotalMontantRemise As Double = 0
        Dim strFileName As String = IO.Path.GetFileName(strFichierDeRemise)
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim CurrencyCode As String = ""
        Dim CurrencySwitch As Boolean = False

        ' Not reset between instructions. An instruction without its own charge bearer keeps the
        ' value of the last instruction that had one, or SHAR if none has had one so far.
        Dim ChargeBearer1 As SCTv4.ChargeBearerType1Code = ChargeBearerType1Code.SHAR
        Dim strCodeEnregistrement As String = "TRF"
        Dim DocumentV03 As SCTv4.Document
        ' Late-bound assignment of the Object argument; the caller must pass an SCTv4.Document or
        ' this conversion fails.
        DocumentV03 = objXMLDocument
        strTypeFichier = "XCT"

        ' Each payment instruction produces one header row followed by its transaction rows, so
        ' the header index found below always points to the row just added for this instruction.
        For Each TrfXCT As SCTv4.PaymentInstructionInformation3 In DocumentV03.CstmrCdtTrfInitn.PmtInfCollection
            dTotalMontantRemise = 0
            l_id_lot_operation = 0
            j = 0
            drApp = Nothing
            ' The header row starts with ID_LOT_OPERATION 0; the transaction rows of this
            ' instruction are numbered from 1.
            drApp = TableDetailFichierDeRemise.NewRow

            If TrfXCT.objChrgBrSpecified Then
                ChargeBearer1 = TrfXCT.ChrgBr
            End If

            drApp("CODE_ENREGISTREMENT") = "PII"
            drApp("CODE_OPERATION") = strTypeFichier
            drApp("ID_REMISE") = iNbDeRemise
            drApp("DOS_IBAN") = TrfXCT.DbtrAcct.Id.IBAN
            drApp("TYPE_IBAN") = "1"
            ' When the debtor account gives no currency, "EUR" is used, and that value is also
            ' what the domiciliation lookup below filters on.
            If Not TrfXCT.DbtrAcct.Ccy Is Nothing Then
                drApp("DOS_DEVISE") = TrfXCT.DbtrAcct.Ccy
            Else
                drApp("DOS_DEVISE") = "EUR"
            End If
            drApp("NOM_FICHIER") = strFileName
            drApp("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
            drApp("DATE_CREATION_FICHIER") = DocumentV03.CstmrCdtTrfInitn.GrpHdr.CreDtTm.ToString
            drApp("RAISON_SOCIALE") = TrfXCT.Dbtr.Nm
            drApp("REF_REMISE") = TrfXCT.PmtInfId
            drApp("DATE_REMISE") = TrfXCT.ReqdExctnDt
            drApp("TYPE_REMISE") = "Virement International XCT"
            drApp("TYPE_FICHIER") = "Virement International XCT"

            If Not TrfXCT Is Nothing AndAlso Not TrfXCT.PmtTpInf Is Nothing AndAlso Not TrfXCT.PmtTpInf.CtgyPurp Is Nothing AndAlso Not TrfXCT.PmtTpInf.CtgyPurp.Cd Is Nothing Then
                drApp("CATEGORY_PURPOSE") = TrfXCT.PmtTpInf.CtgyPurp.Cd
            Else
                drApp("CATEGORY_PURPOSE") = ""
            End If

            If Not TrfXCT Is Nothing Then
                If Not TrfXCT.PmtTpInf Is Nothing Then
                    ' HIGH_PRIORITY is written only for HIGH priority; for any other or missing
                    ' priority the column keeps the new row's default.
                    If TrfXCT.PmtTpInf.objInstrPrtySpecified Then
                        If TrfXCT.PmtTpInf.InstrPrty = SCTv4.Priority2Code.HIGH Then
                            drApp("HIGH_PRIORITY") = "True"
                        End If
                    End If
                End If

            End If

            ' The ultimate debtor's name and only its first two address lines go into the _BIS
            ' columns; further lines are ignored.
            If Not IsNothing(TrfXCT.UltmtDbtr) Then

                drApp("RAISON_SOCIALE_BIS") = TrfXCT.UltmtDbtr.Nm
                If Not IsNothing(TrfXCT.UltmtDbtr.PstlAdr) Then
                    If TrfXCT.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                        drApp("SOC_AD1_BIS") = TrfXCT.UltmtDbtr.PstlAdr.AdrLineCollection.Item(0)
                        If TrfXCT.UltmtDbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                            drApp("SOC_AD2_BIS") = TrfXCT.UltmtDbtr.PstlAdr.AdrLineCollection.Item(1)
                        End If
                    End If
                End If
            End If

            Dim lSoc As Integer = -1
            Dim k0 As Integer
            ' Single quotes in the IBAN and currency are doubled before they are joined into the
            ' SQL text. The join on SOC_CODE brings the company name and address in alongside the
            ' domiciliation.
            strSQL = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & drApp("DOS_IBAN").ToString().Replace("'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & DirectCast(drApp("DOS_DEVISE"), String).Replace("'", "''") & "' " & " AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
            Dim dtDom As DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            If Not dtDom Is Nothing Then

                Dim m As Integer = dtDom.Rows.Count
                ' One matching row is used directly. With several, the row whose SOC_NOM equals
                ' the debtor name is chosen. With none, the bank and address come from the XML. A
                ' Nothing result leaves these columns unset.
                If m >= 1 Then
                    If dtDom.Rows.Count > 1 Then
                        ' The loop does not stop at the first match, so when several rows carry
                        ' the debtor's name the last one wins.
                        For k0 = 0 To dtDom.Rows.Count - 1 Step 1

                            If DirectCast(dtDom.Rows(k0)("SOC_NOM"), String) = drApp("RAISON_SOCIALE").ToString() Then
                                lSoc = k0
                            End If
                        Next
                        ' No row matched the debtor name, so the debtor agent BIC and debtor
                        ' address lines from the XML are used instead.
                        If lSoc = -1 Then

                            drApp("DOS_BANQUE") = TrfXCT.DbtrAgt.FinInstnId.BIC

                            If Not IsNothing(TrfXCT.Dbtr.PstlAdr) AndAlso Not IsNothing(TrfXCT.Dbtr.PstlAdr.AdrLineCollection) Then
                                If TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                    drApp("SOC_AD1") = TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Item(0)
                                    If TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                        drApp("SOC_AD2") = TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Item(1)
                                    End If
                                End If
                            End If

                            ' Jumps past the block that reads dtDom.Rows(lSoc), which would fail
                            ' with lSoc still at -1.
                            GoTo _1
                        End If

                    Else
                        lSoc = 0
                    End If
                    ' Each database column is copied when present; DBNull becomes an empty string
                    ' so the header row never holds DBNull for these fields.
                    If dtDom.Rows(lSoc)("DOS_INTITULE") IsNot DBNull.Value Then
                        drApp("DOS_INTITULE") = dtDom.Rows(lSoc)("DOS_INTITULE")
                    Else
                        drApp("DOS_INTITULE") = ""
                    End If
                    If dtDom.Rows(lSoc)("DOS_BANQUE") IsNot DBNull.Value Then
                        drApp("DOS_BANQUE") = dtDom.Rows(lSoc)("DOS_BANQUE")
                    Else
                        drApp("DOS_BANQUE") = ""

                    End If

                    If dtDom.Rows(lSoc)("DOS_AGENCE") IsNot DBNull.Value Then
                        drApp("DOS_AGENCE") = dtDom.Rows(lSoc)("DOS_AGENCE")
                    Else
                        drApp("DOS_AGENCE") = ""

                    End If
                    If dtDom.Rows(lSoc)("DOS_NUMFAX") IsNot DBNull.Value Then
                        drApp("DOS_NUMFAX") = dtDom.Rows(lSoc)("DOS_NUMFAX")
                    Else
                        drApp("DOS_NUMFAX") = ""

                    End If
                    If dtDom.Rows(lSoc)("DOS_SIEGE") IsNot DBNull.Value Then
                        drApp("DOS_SIEGE") = dtDom.Rows(lSoc)("DOS_SIEGE")
                    Else
                        drApp("DOS_SIEGE") = ""


                    End If
                    If dtDom.Rows(lSoc)("SOC_AD1") IsNot DBNull.Value Then
                        drApp("SOC_AD1") = dtDom.Rows(lSoc)("SOC_AD1")

                    Else
                        drApp("SOC_AD1") = ""

                    End If


                    If dtDom.Rows(lSoc)("SOC_AD2") IsNot DBNull.Value Then
                        drApp("SOC_AD2") = dtDom.Rows(lSoc)("SOC_AD2")
                    Else
                        drApp("SOC_AD2") = ""


                    End If
                    If dtDom.Rows(lSoc)("SOC_CP") IsNot DBNull.Value Then
                        drApp("SOC_CP") = dtDom.Rows(lSoc)("SOC_CP")
                    Else
                        drApp("SOC_CP") = ""

                    End If
                    If dtDom.Rows(lSoc)("SOC_VILLE") IsNot DBNull.Value Then
                        drApp("SOC_VILLE") = dtDom.Rows(lSoc)("SOC_VILLE")
                    Else
                        drApp("SOC_VILLE") = ""

                    End If
                Else
                    ' m can only be 0 here, since m is a row count and the branch above took every
                    ' value from 1 up; the XML fallback mirrors the no-name-match case.
                    If m = 0 Then
                        drApp("DOS_BANQUE") = TrfXCT.DbtrAgt.FinInstnId.BIC

                        If Not IsNothing(TrfXCT.Dbtr.PstlAdr) Then
                            If TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then
                                drApp("SOC_AD1") = TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Item(0)
                                If TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then
                                    drApp("SOC_AD2") = TrfXCT.Dbtr.PstlAdr.AdrLineCollection.Item(1)
                                End If
                            End If
                        End If
                    End If


                End If
            End If
' Both the database path and the fallback paths meet here to finish and add the header row.
_1:
            drApp("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
            drApp("ID_LOT_OPERATION") = l_id_lot_operation
            TableDetailFichierDeRemise.Rows.Add(drApp)
            ' Index of the header row just added. The transaction rows copy their type fields from
            ' it, and the totals are written back to it after the loop.
            NbSCTParFichier = TableDetailFichierDeRemise.Rows.Count - 1

            For Each trCreditTransfer As SCTv4.CreditTransferTransactionInformation10 In TrfXCT.CdtTrfTxInfCollection
                ' The first transaction gets 1, the second 2, and so on. The counter restarts at 0
                ' for each instruction.
                l_id_lot_operation = l_id_lot_operation + 1
                drApp = Nothing

                drApp = TableDetailFichierDeRemise.NewRow()
                drApp("MODE_REG_TEXT") = TrfXCT.PmtMtd

                drApp("CODE_ENREGISTREMENT") = "CTTI"
                drApp("CODE_OPERATION") = strTypeFichier
                drApp("NOM_FICHIER") = strFileName
                drApp("CHEMIN_COMPLET_FICHIER") = strFichierDeRemise
                drApp("ID_REMISE") = iNbDeRemise
                drApp("ID_LOT_OPERATION") = l_id_lot_operation


                drApp("DOM_BANCAIRE_OPERANT") = If(IsEmpty(trCreditTransfer.CdtrAgt.FinInstnId.BIC, True), "", trCreditTransfer.CdtrAgt.FinInstnId.BIC)
                drApp("NOM_OPERANT") = trCreditTransfer.Cdtr.Nm

                ' A creditor account without an IBAN falls back to the Othr identifier, and
                ' TYPE_IBAN records which one was used: "1" for an IBAN, "2" for the other
                ' identifier.
                If trCreditTransfer.CdtrAcct.Id.IBAN IsNot Nothing Then
                    drApp("IBAN_OPERANT") = trCreditTransfer.CdtrAcct.Id.IBAN
                    drApp("TYPE_IBAN") = "1"
                Else
                    drApp("IBAN_OPERANT") = trCreditTransfer.CdtrAcct.Id.Othr.Id
                    drApp("TYPE_IBAN") = "2"
                End If

                drApp("REF_OPERATION") = trCreditTransfer.PmtId.EndToEndId


                drApp("MONTANT_OPERATION") = trCreditTransfer.Amt.InstdAmt.Value
                drApp("VIR_DEVISE") = trCreditTransfer.Amt.InstdAmt.Ccy

                ' The first transaction's currency is remembered, and any later different currency
                ' in the same instruction sets CurrencySwitch. For example, EUR then EUR then USD
                ' ends with CurrencySwitch True.
                If CurrencyCode = "" Then
                    CurrencyCode = CStr(drApp("VIR_DEVISE"))
                Else
                    If CurrencyCode <> drApp("VIR_DEVISE").ToString() Then
                        CurrencySwitch = True
                    End If
                End If
                ' Transaction rows inherit the remittance and file type from their own header row
                ' rather than setting them again.
                drApp("TYPE_REMISE") = TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("TYPE_REMISE")
                drApp("TYPE_FICHIER") = TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("TYPE_FICHIER")



                If Not IsNothing(trCreditTransfer.Cdtr.PstlAdr) Then
                    If trCreditTransfer.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                        drApp("ADRESSE_OPERANT") = trCreditTransfer.Cdtr.PstlAdr.AdrLineCollection.Item(0)
                    End If
                    If trCreditTransfer.Cdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                        drApp("VILLE_OPERANT") = trCreditTransfer.Cdtr.PstlAdr.AdrLineCollection.Item(1)
                    End If

                    If Not IsNothing(trCreditTransfer.Cdtr.PstlAdr.Ctry) Then
                        If trCreditTransfer.Cdtr.PstlAdr.Ctry.Length > 0 Then
                            drApp("CODE_PAYS") = trCreditTransfer.Cdtr.PstlAdr.Ctry
                        End If
                    End If
                End If

                If Not IsNothing(trCreditTransfer.RgltryRptgCollection) Then
                    If trCreditTransfer.RgltryRptgCollection.Count > 0 Then
                        If Not IsNothing(trCreditTransfer.RgltryRptgCollection.Item(0).DtlsCollection) Then
                            If trCreditTransfer.RgltryRptgCollection.Item(0).DtlsCollection.Count > 0 Then
                                drApp("CODE_ECO") = trCreditTransfer.RgltryRptgCollection.Item(0).DtlsCollection.Item(0).Cd
                            End If
                        End If
                    End If
                End If

                ' A charge bearer on the transaction overrides the one carried over from the
                ' instruction level.
                If trCreditTransfer.objChrgBrSpecified Then
                    drApp("CODE_FRAIS_TEXT") = trCreditTransfer.ChrgBr
                Else
                    drApp("CODE_FRAIS_TEXT") = ChargeBearer1
                End If

                If Not IsNothing(trCreditTransfer.RmtInf) Then
                    If trCreditTransfer.RmtInf.UstrdCollection.Count > 0 Then
                        drApp("VIR_MOTIF1") = trCreditTransfer.RmtInf.UstrdCollection.Item(0)
                    End If

                End If


                If Not IsNothing(trCreditTransfer.UltmtCdtr) Then

                    drApp("NOM_OPERANT_BIS") = trCreditTransfer.UltmtCdtr.Nm

                    If Not IsNothing(trCreditTransfer.UltmtCdtr.PstlAdr) Then
                        If trCreditTransfer.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                            drApp("ADRESSE1_OPERANT_BIS") = trCreditTransfer.UltmtCdtr.PstlAdr.AdrLineCollection.Item(0)
                        End If
                        If trCreditTransfer.UltmtCdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                            drApp("ADRESSE2_OPERANT_BIS") = trCreditTransfer.UltmtCdtr.PstlAdr.AdrLineCollection.Item(1)
                        End If
                        If Not IsNothing(trCreditTransfer.UltmtCdtr.PstlAdr.Ctry) Then
                            If trCreditTransfer.UltmtCdtr.PstlAdr.Ctry.Length > 0 Then
                                drApp("CODE_PAYS_OPERANT_BIS") = trCreditTransfer.UltmtCdtr.PstlAdr.Ctry
                            End If
                        End If
                    End If
                    drApp("IDENTIFIANT_OPERANT_BIS") = trCreditTransfer.UltmtCdtr.Id
                End If

                ' Amounts are added as plain numbers regardless of currency. For example, 100 EUR
                ' plus 50 EUR plus 20 USD gives a total of 170.
                dTotalMontantRemise += CType(drApp("MONTANT_OPERATION"), Double)
                TableDetailFichierDeRemise.Rows.Add(drApp)
                j = j + 1
                k = k + 1

            Next

            iNbDeRemise += 1

            ' j counts only this instruction's transactions and is reset at the top of each
            ' instruction, so NB_OPERATIONS is per instruction.
            TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("NB_OPERATIONS") = j
            TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("MONTANT_TOTAL_REMISE") = dTotalMontantRemise
            ' The header shows "Multi-Devises" when the transactions mixed currencies, otherwise
            ' the single currency. An instruction with no transactions gets an empty string, 0
            ' operations and a total of 0.
            If CurrencySwitch = True Then
                TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("VIR_DEVISE") = "Multi-Devises"
            Else
                TableDetailFichierDeRemise.Rows(NbSCTParFichier).Item("VIR_DEVISE") = CurrencyCode
            End If
            ' Cleared so the currency check of the next instruction starts fresh and does not
            ' compare against this one.
            CurrencyCode = ""
            CurrencySwitch = False
        Next

    End Sub

#End Region


End Module
