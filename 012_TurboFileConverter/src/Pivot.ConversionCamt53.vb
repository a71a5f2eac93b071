' Converts an MT940 bank statement text file into a camt.053.001.02 XML document, writes the XML
' beside the source and renames the source to a .BAK name. ConversionCamt53 reads the file line by
' line and derives a dispatch key from the start of each line. It fills one AccountStatement2 at a
' time with its account, balances and entries. A statement joins the document only when it holds
' both an opening (OPBD) and a closing (CLBD) balance, which is checked when the next :20: or a
' message trailer arrives. Flags carry state between lines so that :86: and continuation lines
' attach to the last :61: entry or to the statement, and any exception ends the conversion with a
' report through AddEntreeRapportPivot.
Imports TurboFileConverter.NouveauFormatOFX
Imports TurboFileConverter.QIFFile
Imports TurboFileConverter.CAMT54002
Imports System.Xml.Serialization
Imports TurboFileConverter.Storage
Imports TurboDLL
Imports System.IO
Imports System.Text
Imports TurboFileConverter.NouveauFormatOFX.NouveauFormatOFX
Imports TurboDLL.Common
Imports TurboDLL.BPEuro
Imports TurboDLL.Forex
Imports TurboDLL.GestionDesFichiersIni
Imports TurboFileConverter.My.Resources
Imports TurboFileConverter.MT9401
Imports TurboDLL.Publics
Imports TurboDLL.Releve

Partial Public Class Pivot

    Implements IDisposable
    ''' <summary>
    ''' The output name is the full source path with the day as ddMMyy and ".EXT" appended, so
    ''' "stmt.sta" becomes "stmt.sta" + ddMMyy + ".EXT". Nothing is returned, and failures only
    ''' reach the report.
    ''' </summary>
    Public Sub ConversionCamt53(strFilePath As String)
        Try

            Dim sw As IO.TextWriter = Nothing
            Dim document As New camt_053_001_02.Document
            Dim dateVeille As Date = Nothing
            ' Bpeuro.ini is read from the application's own directory, not from the folder of the
            ' converted file.
            Dim strCheminIniBpeuro As String = My.Application.Info.DirectoryPath + "\Bpeuro.ini"

            Dim gestfichParamIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strCheminIniBpeuro)

            ' NORELEVEDIMANCHE defaults to "1", which CBool turns into True. It decides how far a
            ' :62F: closing is moved when it falls on a Friday and equals its opening date.
            Dim bGenerationReleveDimanche As Boolean = CBool(gestfichParamIni.LireINI("RELEVE", "NORELEVEDIMANCHE", "1"))

            document.BkToCstmrStmt = New camt_053_001_02.BankToCustomerStatementV02

            With document.BkToCstmrStmt
                .GrpHdr = New camt_053_001_02.GroupHeader42()
                ' The message id concatenates the current date and time as text, so its format
                ' follows the machine's culture settings.
                .GrpHdr.MsgId = "ConversionMT940-" & Date.Now
                .GrpHdr.CreDtTm = Date.Now
            End With
            document.BkToCstmrStmt.StmtCollection = New camt_053_001_02.AccountStatement2Collection
            ' bSousTotal is True between a :61: line and the next :86: or balance line; while it
            ' holds, continuation lines are appended to the last entry.
            Dim bSousTotal As Boolean = False 'Sous total
            ' bIsCodeSwiftPresent is set by an intermediate closing :62M: and makes the next :60F:
            ' re-use the previous opening balance instead of the one on its own line.
            Dim bIsCodeSwiftPresent As Boolean = False
            ' bBalanceBEL is True after a :86: line until the next :62F:, :64: or :65:. While it
            ' holds, continuation lines feed the remittance, beneficiary or additional text of the
            ' last entry.
            Dim bBalanceBEL As Boolean = False
            ' The first :20: only clears this flag; every later :20: first closes the statement in
            ' progress.
            Dim bIsPremierReleve As Boolean = True
            Dim strBalanceC = ""
            Using sr As StreamReader = New StreamReader(strFilePath, System.Text.Encoding.Default)
                ' E is the statement being built; it is replaced, never cleared, each time a
                ' statement is closed.
                Dim E As New camt_053_001_02.AccountStatement2
                ' totalreportEntry is the same collection object as E.NtryCollection, so adding to
                ' it adds entries to the current statement; both are reassigned together whenever
                ' E is replaced.
                Dim totalreportEntry As New camt_053_001_02.ReportEntry2Collection
                ' listTemporaire2 refers to the entry collection captured at the last :62M:, and
                ' balanceDeBase holds the last opening balance read from :60F: (an empty
                ' CashBalance3 until then); the :60M: branch re-uses both.
                Dim listTemporaire2 As New camt_053_001_02.ReportEntry2Collection
                Dim balanceDeBase As New camt_053_001_02.CashBalance3

                E.NtryCollection = totalreportEntry

                Do While Not sr.EndOfStream
                    Dim s As String = sr.ReadLine()

                    ' The key is the first four characters upper-cased, or the whole line when it
                    ' has four or fewer: ":61:..." gives ":61:", ":28C:00012/1" gives ":28C", "-}"
                    ' gives "-}", and an empty line gives "", which falls to Case Else.
                    If s.Length > 4 Then
                        strBalanceC = s.Substring(0, 4).ToUpper
                    Else
                        strBalanceC = s.Substring(0, s.Length).ToUpper
                    End If
                    'correction des fichiers qui sont vié (à le mode root)
                    If InStr(s, "èé2:") <> 0 OrElse InStr(s, "}{2:") <> 0 OrElse InStr(s, "¸Ð¹2:") <> 0 Then
                        If Not InStr(s, "-}{1") Then
                            strBalanceC = "{2:"
                        End If
                    End If

                    ' A line that carries the end of one message and the headers of the next, such
                    ' as "-}{1:...}{2:...", is dispatched as a trailer so the statement in
                    ' progress is closed, even though it also contains a block-2 marker.
                    If InStr(s, "}{2:") <> 0 Then
                        If InStr(s, "-}{1") <> 0 Then
                            strBalanceC = "-}"
                        End If
                    End If
                    '-}{5:{MAC:0B5B}{CHK:1BE0860C093B} (dernier ligne du fichier)
                    If s.Equals("-") AndAlso strBalanceC.Equals("-") Then
                        strBalanceC = "-}"
                    End If
                    Select Case strBalanceC
                        Case "{2:"
                            'Code swift
                            Dim str() As String = {"{2:", "é2:", "¸Ð¹2:", "}{3:{"}
                            ' The line is cut at the block-2 markers and at "}{3:{", so for
                            ' "{1:...}{2:X}{3:{..." the second piece is the block-2 text.
                            ' RechercheBIC looks for the bank code in it, and only a non-empty
                            ' result is stored as the servicer BIC.
                            Dim strTabRechCodeSwift() As String = s.Split(str, System.StringSplitOptions.RemoveEmptyEntries)

                            If RechercheBIC(strTabRechCodeSwift(1), 8) <> "" Then
                                E.Acct.Svcr.FinInstnId.BIC = RechercheBIC(strTabRechCodeSwift(1), 8)

                            End If
                        ' Message trailers close the statement in progress. The loop only records
                        ' whether a CLBD and an OPBD are present, in whatever order they came, and
                        ' a statement lacking either is dropped.
                        Case "-}{5", "-èé5", "-Ð¸Ð", "-}"
                            Dim bBalanceDeb As Boolean = False
                            Dim bBalanceCred As Boolean = False
                            'Solution Globale BPEURO pour régler BFC/BEL
                            'Ajout d'un relevé s'il y a les deux balance
                            For Each C As camt_053_001_02.CashBalance3 In E.BalCollection
                                If C.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLBD Then
                                    bBalanceCred = True
                                End If
                                If C.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.OPBD Then
                                    bBalanceDeb = True
                                End If
                            Next
                            If bBalanceCred = True Then
                                If bBalanceDeb = True Then
                                    document.BkToCstmrStmt.StmtCollection.Add(E)
                                End If
                            End If
                            '-}{5:{MAC:0B5B}{CHK:1BE0860C093B} (dernier ligne du fichier)
                            E = New camt_053_001_02.AccountStatement2
                            totalreportEntry = New camt_053_001_02.ReportEntry2Collection
                            E.NtryCollection = totalreportEntry

                        Case ":20:"
                            Dim reference As String = s.Substring(4, s.Length - 4)
                            ' The same two-balance check as in the trailer branch runs here, so
                            ' several :20: sequences in one message yield one statement each. A
                            ' statement already closed by a trailer is empty and is not added
                            ' twice.
                            If bIsPremierReleve = True Then
                                bIsPremierReleve = False
                            Else
                                'Solution Globale BPEURO pour régler BFC/BEL
                                'Ajout d'un relevé s'il y a les deux balance
                                Dim bBalanceDeb As Boolean = False
                                Dim bBalanceCred As Boolean = False
                                For Each C As camt_053_001_02.CashBalance3 In E.BalCollection
                                    If C.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLBD Then
                                        bBalanceCred = True
                                    End If
                                    If C.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.OPBD Then
                                        bBalanceDeb = True
                                    End If
                                Next
                                If bBalanceCred = True Then
                                    If bBalanceDeb = True Then
                                        document.BkToCstmrStmt.StmtCollection.Add(E)
                                    End If
                                End If
                                '-}{5:{MAC:0B5B}{CHK:1BE0860C093B} (dernier ligne du fichier)
                                E = New camt_053_001_02.AccountStatement2
                                totalreportEntry = New camt_053_001_02.ReportEntry2Collection
                                E.NtryCollection = totalreportEntry
                            End If
                        Case ":21:"
                        Case ":25:"
                            'Continue si IBAN ou RIB

                            Dim bIBAN As Boolean = False
                            Dim strCompte25 As [String] = s
                            ' The tag is removed and, when the account has a "/", only the part
                            ' after the first "/" is kept, so ":25:BANK/FR76..." becomes
                            ' "FR76...".
                            strCompte25 = strCompte25.Substring(0, strCompte25.Length).Replace(":25:", "")
                            If InStr(strCompte25, "/") Then
                                strCompte25 = strCompte25.Split("/"c)(1)
                            End If


                            ' Char.IsLetter receives the string converted to its first character,
                            ' so only that character is tested. GeneralGetLongueurIban gives the
                            ' expected IBAN length for the two-letter prefix; a positive length
                            ' cuts the account to it, and the cut value counts as an IBAN only
                            ' when GeneralControlerIban returns "97". The account must be at least
                            ' that long.
                            If Char.IsLetter(strCompte25.Substring(0, 2)) Then
                                Dim longueurIban As Integer = TurboDLL.General.GeneralGetLongueurIban(strCompte25.Substring(0, 2))

                                If longueurIban > 0 Then
                                    Dim tempIbanVerif As String = strCompte25.Substring(0, longueurIban)
                                    Dim cleIban As String = GeneralControlerIban(tempIbanVerif)
                                    If cleIban.Equals("97") Then
                                        bIBAN = True
                                        strCompte25 = strCompte25.Substring(0, longueurIban)
                                    End If
                                End If
                            End If
                            If bIBAN Then
                                E.Acct.Id.IBAN = strCompte25
                            Else
                                E.Acct.Id.Othr.Id = strCompte25.Replace("-", "")
                            End If


                        Case ":28:", ":28C"
                            Dim strCompt As String
                            ' The statement id is the statement number before the "/", so
                            ' ":28C:00012/001" gives "00012" and the sequence number is dropped.
                            strCompt = s.ToString.Replace(":28C:", "").Replace(":28:", "")
                            E.Id = strCompt.Split("/"c)(0)

                        Case ":60m", ":60M"
                            ' An intermediate opening adds the last opening balance seen, not one
                            ' parsed from this line, and appends the entries captured at the last
                            ' :62M: to the current statement.
                            E.BalCollection.Add(balanceDeBase)
                            totalreportEntry.AddRange(listTemporaire2)

                        Case ":60f", ":60F"
                            ' The balance text is read at fixed offsets: position 0 is C or D, 1
                            ' to 6 the YYMMDD date, 7 to 9 the currency, and everything from 10
                            ' the amount, as in "C" + YYMMDD + "EUR" + "1234,56". CDec parses the
                            ' amount with the current culture's separators.
                            Dim strBalance As String = ""
                            If strBalanceC.Equals(":60F") Then
                                strBalance = s.Replace(":60F:", "")
                            ElseIf strBalanceC.Equals(":60f") Then
                                strBalance = s.Replace(":60F:", "")
                            End If

                            Dim initBase As New camt_053_001_02.CashBalance3()
                            initBase.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.OPBD

                            If strBalance.Substring(0, 1).Equals("C") Then
                                initBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                            ElseIf strBalance.Substring(0, 1).Equals("D") Then
                                initBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                            End If
                            initBase.Dt.Dt = ConversionDateMT940(strBalance.Substring(1, 6))
                            initBase.Amt.Ccy = strBalance.Substring(7, 3)
                            E.Acct.Ccy = strBalance.Substring(7, 3)
                            ' dateVeille remembers the opening date so the matching :62F: can
                            ' detect a closing dated on the same day.
                            dateVeille = ConversionDateMT940(strBalance.Substring(1, 6))

                            initBase.Amt.Value = CDec(strBalance.Substring(10, strBalance.Length - 10))
                            ' After a :62M:, the previous opening balance is added again and this
                            ' line's balance is not. The flag is cleared, so only the first :60F:
                            ' after a :62M: is affected.
                            If bIsCodeSwiftPresent = True Then  'Cas BFC S2
                                E.BalCollection.Add(balanceDeBase) ':60M: pas dans balanceDeBase, prend la valeur par defaut ""
                                bIsCodeSwiftPresent = False
                            Else
                                E.BalCollection.Add(initBase)
                            End If

                            bSousTotal = False
                            ' This balance becomes the one a later :62M:/:60F: pair or :60M: line
                            ' re-uses.
                            balanceDeBase = initBase
                            'Ecritures du relevés

                        Case ":61:"
                            ' From here on, continuation lines belong to this entry. Fields are
                            ' read left to right, with iPosEcriture as the cursor.
                            bSousTotal = True
                            Dim reportEntry2 As New camt_053_001_02.ReportEntry2
                            Dim newNtry As String = s.Replace(":61:", "")
                            Dim DateTimeAlternative As New camt_053_001_02.DateAndDateTimeChoice
                            ' Trace for "YYMMDD" + "MMDD" + "D125,50NTRFREF123//BANKREF": the
                            ' value date is at 0 to 5 and the entry date at 6 to 9. "D" at 10
                            ' gives a debit, and the amount window from 11 is cut before "N" to
                            ' "125,50". "NTRF" at 17 is the code, "REF123//BANKREF" at 21 yields
                            ' owner reference "REF123", and the text after "//" gives servicer
                            ' reference "BANKREF".
                            Dim iPosEcriture As Integer = 0
                            Dim strDebitCredit As String = ""
                            Dim iPosEspEcr As Integer = 0

                            '61 Statement Line   M
                            '      Date(6)    Entry Date(4)               Schema   Number
                            'Details            CD    Amount            Code    Reference

                            reportEntry2.ValDt.Dt = ConversionDateMT940(newNtry.Substring(iPosEcriture, 6))
                            iPosEcriture = iPosEcriture + 6

                            ' The optional four-character entry date is MMDD only, so it borrows
                            ' the two-digit year of the value date. When it is absent, the cursor
                            ' does not move.
                            If IsNumeric(newNtry.Substring(iPosEcriture, 4)) Then
                                reportEntry2.BookgDt.Dt = ConversionDateMT940(reportEntry2.ValDt.Dt.Year.ToString.Substring(2, 2) & newNtry.Substring(iPosEcriture, 4))
                                iPosEcriture = iPosEcriture + 4
                            End If
                            ' Entry and value dates may straddle a year end. A December value date
                            ' with a January entry date moves the entry date into the next year; a
                            ' January value date with a December entry date moves it back one
                            ' year.
                            If reportEntry2.ValDt.Dt.Month = 12 Then
                                If reportEntry2.BookgDt.Dt.Month = 1 Then
                                    reportEntry2.BookgDt.Dt = reportEntry2.BookgDt.Dt.AddYears(1)
                                End If
                            End If
                            If reportEntry2.ValDt.Dt.Month = 1 Then
                                If reportEntry2.BookgDt.Dt.Month = 12 Then
                                    reportEntry2.BookgDt.Dt = reportEntry2.BookgDt.Dt.AddYears(-1)
                                End If
                            End If

                            ' "RD" and "RC" mark reversals, so the direction is the opposite of
                            ' the letter. strDebitCredit keeps the resulting direction for
                            ' GetCodeOperationMT490.
                            If newNtry.Substring(iPosEcriture, 2).Equals("RD") OrElse newNtry.Substring(iPosEcriture, 2).Equals("RC") Then
                                If newNtry.Substring(iPosEcriture, 2).Equals("RD") Then
                                    ' report d'un solde debiteur
                                    reportEntry2.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                                    strDebitCredit = "C"
                                Else
                                    ' report d'unsolde créditeur
                                    reportEntry2.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                                    strDebitCredit = "D"
                                End If
                                iPosEcriture = iPosEcriture + 2 ' rajout du "+2" car si "RC" ou "RD" sont présent le prochaine caratere est un chiffre.
                            ElseIf newNtry.Substring(iPosEcriture, 1).Equals("D") OrElse newNtry.Substring(iPosEcriture, 1).Equals("C") Then
                                If newNtry.Substring(iPosEcriture, 1).Equals("D") Then
                                    reportEntry2.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                                    strDebitCredit = "D"
                                Else
                                    reportEntry2.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                                    strDebitCredit = "C"
                                End If
                                iPosEcriture = iPosEcriture + 1 ' rajout du "+1" car si "D" ou "C" sont présent le prochaine caratere est un chiffre.
                            End If

                            ' One non-digit after the mark is skipped, which covers an optional
                            ' funds code letter before the amount.
                            If Not IsNumeric(newNtry.Substring(iPosEcriture, 1)) Then
                                iPosEcriture = iPosEcriture + 1
                            End If

                            ' The amount window is at most 16 characters and ends at the earliest
                            ' "F", "S" or "N", where the transaction type identifier begins; with
                            ' no such letter the whole window is taken.
                            Dim PartieNumerique As String = newNtry.Substring(iPosEcriture, Math.Min(16, newNtry.Length - iPosEcriture))
                            Dim PartieNumeriqueLength As Integer = PartieNumerique.Length
                            If PartieNumerique.IndexOf("F") > -1 Then
                                PartieNumeriqueLength = PartieNumerique.IndexOf("F")
                            End If
                            If PartieNumerique.IndexOf("S") > -1 Then
                                If PartieNumerique.IndexOf("S") < PartieNumeriqueLength Then
                                    PartieNumeriqueLength = PartieNumerique.IndexOf("S")
                                End If

                            End If
                            If PartieNumerique.IndexOf("N") > -1 Then
                                If PartieNumerique.IndexOf("N") < PartieNumeriqueLength Then
                                    PartieNumeriqueLength = PartieNumerique.IndexOf("N")
                                End If

                            End If
                            reportEntry2.Amt.Value = Convert.ToDecimal(PartieNumerique.Substring(0, PartieNumeriqueLength))
                            iPosEcriture = iPosEcriture + PartieNumeriqueLength
                            ' The four characters after the amount are the type identifier and
                            ' code, such as "NTRF". When the first is a letter,
                            ' GetCodeOperationMT490 translates them using the direction found
                            ' above, and the issuer is set to "CFONB/Interne".
                            Dim partieAlphaTemp As String = newNtry.Substring(iPosEcriture, 4)

                            If Char.IsLetter(partieAlphaTemp) Then
                                reportEntry2.BkTxCd.Prtry.Cd = GetCodeOperationMT490(partieAlphaTemp, strDebitCredit)
                                reportEntry2.BkTxCd.Prtry.Issr = "CFONB/Interne"
                            End If
                            ' Reference Account Owner 	  X[16]
                            iPosEcriture = iPosEcriture + 4
                            ' The owner reference is at most 16 characters and may run to the end
                            ' of the line. A "//" found after its first
                            ' character cuts it there.
                            Dim partieAlphanumerique As String = newNtry.Substring(iPosEcriture, Math.Min(16, newNtry.Length - iPosEcriture))
                            If partieAlphanumerique.IndexOf("//") > 0 Then
                                PartieNumeriqueLength = partieAlphanumerique.IndexOf("//") + 2

                                partieAlphanumerique = partieAlphanumerique.Substring(0, PartieNumeriqueLength).Replace("//", "")

                            End If

                            ' Every :61: entry gets exactly one EntryDetails1 holding one
                            ' EntryTransaction2; the :86: and continuation branches rely on index
                            ' 0 of both.
                            Dim EntryTransaction As New camt_053_001_02.EntryTransaction2
                            EntryTransaction.Refs.Prtry.Tp = "61.7"
                            ' An owner reference of "NONREF" is stored as an empty reference.
                            EntryTransaction.Refs.Prtry.Ref = If(partieAlphanumerique.Equals("NONREF"), "", partieAlphanumerique)

                            Dim EntryTransactionCollection As New camt_053_001_02.EntryTransaction2Collection

                            EntryTransactionCollection.Add(EntryTransaction)
                            Dim details As New camt_053_001_02.EntryDetails1
                            details.TxDtlsCollection = EntryTransactionCollection
                            Dim detailsCollection As New camt_053_001_02.EntryDetails1Collection
                            detailsCollection.Add(details)
                            reportEntry2.NtryDtlsCollection = detailsCollection

                            iPosEcriture = iPosEcriture + partieAlphanumerique.Length


                            ' The servicer reference is up to 18 characters after the first "//"
                            ' of the whole line. If "NONREF" appears anywhere in the line,
                            ' "NONREF" is stored instead.
                            If InStr(newNtry, "//") > 0 Then
                                iPosEspEcr = newNtry.IndexOf("//")
                                partieAlphanumerique = newNtry.Substring(iPosEspEcr + 2, Math.Min(18, newNtry.Length - iPosEspEcr - 2))
                                If newNtry.Contains("NONREF") Then
                                    reportEntry2.AcctSvcrRef = "NONREF"
                                Else
                                    reportEntry2.AcctSvcrRef = partieAlphanumerique
                                End If

                            End If
                            totalreportEntry.Add(reportEntry2)


                            'Retour à la ligne

                        Case ":86:"
                            Dim NewNTY As String = s.Replace(":86:", "")

                            ' Right after a :61: line, the :86: text becomes that entry's
                            ' additional transaction information, replacing any earlier value.
                            ' Since each :61: builds one detail, the first branch below is the one
                            ' taken for entries built here.
                            If bSousTotal Then

                                Dim detailsEcriture As New camt_053_001_02.EntryDetails1
                                Dim transactionsEcriture As New camt_053_001_02.EntryTransaction2Collection
                                Dim transactionEcriture As New camt_053_001_02.EntryTransaction2
                                If totalreportEntry(totalreportEntry.Count - 1).NtryDtlsCollection.Count > 0 Then
                                    totalreportEntry(totalreportEntry.Count - 1).NtryDtlsCollection(0).TxDtlsCollection(0).AddtlTxInf = NewNTY
                                Else
                                    totalreportEntry(totalreportEntry.Count - 1).NtryDtlsCollection = New camt_053_001_02.EntryDetails1Collection
                                    transactionEcriture.AddtlTxInf = NewNTY
                                    transactionsEcriture.Add(transactionEcriture)
                                    detailsEcriture.TxDtlsCollection = transactionsEcriture
                                    totalreportEntry(totalreportEntry.Count - 1).NtryDtlsCollection.Add(detailsEcriture)
                                End If

                            Else
                                ' A :86: with no :61: just before it is statement-level text,
                                ' searched for a bank code only while no BIC is set.
                                If E.Acct.Svcr.FinInstnId.BIC Is Nothing Then
                                    E.Acct.Svcr.FinInstnId.BIC = RechercheBIC(s, 8)
                                End If
                            End If


                            ' From here, continuation lines are routed to the transaction of the
                            ' last entry rather than to its AddtlNtryInf.
                            bBalanceBEL = True
                            bSousTotal = False
                        Case ":62m", ":62M"
                            ' The intermediate closing balance itself is not stored. Only the flag
                            ' and a reference to the current entry collection are kept for the
                            ' :60M: and :60F: lines that follow.
                            bIsCodeSwiftPresent = True
                            listTemporaire2 = totalreportEntry

                        Case ":62F"
                            Dim strBalance As String = ""
                            If strBalanceC.Equals(":62M") Then
                                strBalance = s.Replace(":62M:", "")
                            ElseIf strBalanceC.Equals(":62F") Then
                                strBalance = s.Replace(":62F:", "")
                            End If
                            ' Same fixed offsets as the opening balance, stored with type CLBD.
                            Dim soldeBase As New camt_053_001_02.CashBalance3()
                            soldeBase.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLBD

                            If strBalance.Substring(0, 1).Equals("C") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                            ElseIf strBalance.Substring(0, 1).Equals("D") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                            End If

                            soldeBase.Amt.Ccy = strBalance.Substring(7, 3)
                            Dim datetempo As Date = ConversionDateMT940(strBalance.Substring(1, 6))
                            ' A closing dated on the same day as the opening is moved forward one
                            ' day. A Friday instead moves three days to Monday when
                            ' NORELEVEDIMANCHE is True, or one day when it is False. A different
                            ' closing date is kept as written.
                            If dateVeille.Equals(datetempo) Then
                                If datetempo.DayOfWeek = DayOfWeek.Friday Then
                                    If bGenerationReleveDimanche Then
                                        datetempo = datetempo.AddDays(3)
                                    Else
                                        datetempo = datetempo.AddDays(1)
                                    End If
                                Else
                                    datetempo = datetempo.AddDays(1)
                                End If
                            End If
                            soldeBase.Dt.Dt = datetempo
                            soldeBase.Amt.Value = CDec(strBalance.Substring(10, strBalance.Length - 10))
                            E.BalCollection.Add(soldeBase)
                            bSousTotal = False
                            bIsCodeSwiftPresent = False
                            ' Closing the statement ends both attachment modes, so later non-tag
                            ' lines are ignored until the next :61: or :86:.
                            bBalanceBEL = False

                        Case ":64:"
                            ' The closing available balance uses the same C/D, date, currency and
                            ' amount offsets as :60F:, stored with type CLAV.
                            Dim strBalance As String = s.ToUpper.Replace(":64:", "")
                            Dim soldeBase As New camt_053_001_02.CashBalance3()
                            soldeBase.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLAV

                            If strBalance.Substring(0, 1).Equals("C") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                            ElseIf strBalance.Substring(0, 1).Equals("D") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                            End If

                            soldeBase.Dt.Dt = ConversionDateMT940(strBalance.Substring(1, 6))
                            soldeBase.Amt.Ccy = strBalance.Substring(7, 3)
                            soldeBase.Amt.Value = CDec(strBalance.Substring(10, strBalance.Length - 10))

                            E.BalCollection.Add(soldeBase)
                            bSousTotal = False
                            bBalanceBEL = False

                        Case ":65:"
                            ' Forward available balances are stored as FWAV. Each :65: line adds
                            ' its own balance, so a statement may hold several.
                            Dim strBalance As String = s.ToUpper.Replace(":65:", "")
                            Dim soldeBase As New camt_053_001_02.CashBalance3()
                            soldeBase.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.FWAV

                            If strBalance.Substring(0, 1).Equals("C") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.CRDT
                            ElseIf strBalance.Substring(0, 1).Equals("D") Then
                                soldeBase.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT
                            End If

                            soldeBase.Dt.Dt = ConversionDateMT940(strBalance.Substring(1, 6))
                            soldeBase.Amt.Ccy = strBalance.Substring(7, 3)
                            soldeBase.Amt.Value = CDec(strBalance.Substring(10, strBalance.Length - 10))

                            E.BalCollection.Add(soldeBase)
                            bSousTotal = False
                            bBalanceBEL = False
                        Case Else
                            Dim debut As String = CStr(s.Length)
                            ' Continuation lines are joined without a separator and are kept only
                            ' once the statement holds an entry.
                            If (bSousTotal) Then
                                ' The running text is kept only when the statement already has an
                                ' entry.
                                If totalreportEntry.Count() > 0 Then
                                    If totalreportEntry(totalreportEntry.Count() - 1).AddtlNtryInf IsNot Nothing Then
                                        totalreportEntry(totalreportEntry.Count - 1).AddtlNtryInf = totalreportEntry(totalreportEntry.Count - 1).AddtlNtryInf.ToString() & s
                                    Else
                                        totalreportEntry(totalreportEntry.Count() - 1).AddtlNtryInf = s
                                    End If
                                End If

                                ' When a :86: has also been seen, the raw line is searched for a
                                ' bank code until a BIC is found.
                                If bBalanceBEL Then
                                    If E.Acct.Svcr.FinInstnId.BIC Is Nothing Then
                                        E.Acct.Svcr.FinInstnId.BIC = RechercheBIC(s, 8)
                                    End If
                                End If
                            End If
                            'En fonction de la liste code retorné par BEL dans les détails des condréglement
                            If bBalanceBEL Then
                                ' The line goes to the first transaction of the last entry.
                                ' "/REMI/" text becomes its unstructured remittance, replacing any
                                ' earlier one, and "/BENM/" text becomes the creditor name.
                                ' Anything else is appended after a space, cut to 500 characters.
                                If totalreportEntry.Count() > 0 Then
                                    If totalreportEntry(totalreportEntry.Count() - 1).NtryDtlsCollection(0).TxDtlsCollection IsNot Nothing Then
                                        If s.StartsWith("/REMI/") Then
                                            Dim RemittanceInf5 As New camt_053_001_02.RemittanceInformation5
                                            RemittanceInf5.UstrdCollection.Add(s.Substring(6))
                                            totalreportEntry(totalreportEntry.Count() - 1).NtryDtlsCollection(0).TxDtlsCollection(0).RmtInf = RemittanceInf5
                                        ElseIf s.StartsWith("/BENM/") Then
                                            Dim transactiondata As New camt_053_001_02.TransactionParty2
                                            Dim PartyCreditor32 As New camt_053_001_02.PartyIdentification32
                                            transactiondata.Cdtr = PartyCreditor32
                                            transactiondata.Cdtr.Nm = s.Substring(6)
                                            totalreportEntry(totalreportEntry.Count() - 1).NtryDtlsCollection(0).TxDtlsCollection(0).RltdPties = transactiondata
                                        Else
                                            totalreportEntry(totalreportEntry.Count() - 1).NtryDtlsCollection(0).TxDtlsCollection(0).AddtlTxInf = totalreportEntry(totalreportEntry.Count() - 1).NtryDtlsCollection(0).TxDtlsCollection(0).AddtlTxInf & " " & s.Substring(0, IIf(s.Length > 500, 500, s.Length))
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                Loop

                ' Serialization starts only after the whole file is read, so a statement not
                ' closed by a trailer or a later :20: is not written.
                Dim dd As New XmlSerializer(GetType(camt_053_001_02.Document))

                ' UTF8Encoding(False) writes UTF-8 without a byte-order mark.
                sw = New StreamWriter(strFilePath & DateTime.Now.ToString("ddMMyy") & ".EXT", False, New System.Text.UTF8Encoding(False))
                dd.Serialize(sw, document)
                sw.Close()


                Dim strNomFichierSource As String = strFilePath
                ' The reader is closed before Rename because the source file is still open through
                ' it.
                sr.Close()
                ' The .BAK name keeps the folder and base name, drops the extension, and adds
                ' "-Conv" with the day as ddMMyy.
                Rename(strNomFichierSource, Path.Combine(Path.GetDirectoryName(strNomFichierSource), Path.GetFileNameWithoutExtension(strNomFichierSource) & "-Conv" & DateTime.Now.ToString("ddMMyy") & ".BAK"))
            End Using
        Catch ex As Exception
            ' Any exception, including a line too short for the fixed offsets, ends the conversion
            ' here. An exception before the rename leaves the source file under its own name.
            AddEntreeRapportPivot("Problème de conversion de MT940 en CAMT 53 :     " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the additional transaction text of the last entry in listEcritures. If that entry has
    ''' details, the first transaction of the first detail receives data; otherwise a new detail
    ''' holding one transaction with data is attached. The list must not be empty.
    ''' </summary>
    Public Function AjoutDetailsEcriture(ByVal listEcritures As camt_053_001_02.ReportEntry2Collection, ByVal data As String) As camt_053_001_02.EntryDetails1
        Dim details As New camt_053_001_02.EntryDetails1
        Dim EntryTransactionCollection As New camt_053_001_02.EntryTransaction2Collection
        Dim EntryTransaction As New camt_053_001_02.EntryTransaction2
        If listEcritures(listEcritures.Count - 1).NtryDtlsCollection.Count > 0 Then
            listEcritures(listEcritures.Count - 1).NtryDtlsCollection(0).TxDtlsCollection(0).AddtlTxInf = data
        Else
            listEcritures(listEcritures.Count - 1).NtryDtlsCollection = New camt_053_001_02.EntryDetails1Collection
            EntryTransaction.AddtlTxInf = data
            EntryTransactionCollection.Add(EntryTransaction)
            details.TxDtlsCollection = EntryTransactionCollection
            listEcritures(listEcritures.Count - 1).NtryDtlsCollection.Add(details)
        End If
    End Function


End Class
