' Builds CFONB 240 reject records from a camt.054 notification and appends them as text lines to
' the file named by gstrFileTo, followed by two helpers that find a BIC inside free text.
' CreerLigne34Cfonb240 writes one "34" detail line per transaction and adds each amount to a ByRef
' total. CreerLigne39Cfonb240 then writes the "39" closing line carrying that total, so it must
' run after every 34 line of the remittance and receive the same total variable. Both functions
' share gintNumeroSequencement, which numbers each line, and record their outcome on
' remiseCourante and transactionCourante.
Imports System.IO
Imports TurboDLL
Imports System.Text

Partial Public Class Pivot
    Implements IDisposable

#Region "Convertisseurs Rejets"
#Region "ISO (CAMT 054) vers CFONB 240 (europen file)"
    ''' <summary>
    ''' Walks every transaction of every entry detail and writes one "34" line for each. It returns
    ''' False at the first failure after recording the message, and lines already written stay in
    ''' the file. decTotal is only ever increased, so the caller must start it at zero and pass it
    ''' unchanged to CreerLigne39Cfonb240.
    ''' </summary>
    Public Function CreerLigne34Cfonb240(ntry As camt_054_001_02.ReportEntry2, ntfCtn As camt_054_001_02.AccountNotification2, dtReglement As DateTime, strCodeOperation As String, blnIsPrelevement As Boolean, ByRef decTotal As Decimal, blnIsRejet As Boolean) As Boolean
        ' Append mode places the new lines after earlier records in the same file. The writer is
        ' closed in Finally on both success and failure.
        Dim sw As StreamWriter = New StreamWriter(gstrFileTo, True)
        Dim strLigneARemplir As String
        Dim strCBICEmetteur As String
        Dim strIbanEmetteur As String
        Dim strNomEmetteur As String
        Dim strNumEmetteur As String
        Dim strCodeMotifRejet As String
        Dim strmontant As String
        Dim decMontant As Decimal
        Dim strUnstrdLine As String

        Try
            For Each ntd As camt_054_001_02.EntryDetails1 In ntry.NtryDtlsCollection
                For Each txD As camt_054_001_02.EntryTransaction2 In ntd.TxDtlsCollection

                    ' A fresh object per transaction lets the Catch block attach the error to the
                    ' transaction being built when it failed.
                    transactionCourante = New TransactionInformation

                    'Numéro de ligne
                    gintNumeroSequencement += 1
                    strLigneARemplir = "34"
                    ' Shares its counter with the 39 line, so each line gets the next number,
                    ' padded with "0" to six characters.
                    strLigneARemplir &= ComblerString(gintNumeroSequencement, True, "0", 6)
                    strLigneARemplir &= strCodeOperation
                    strLigneARemplir &= dtReglement.ToString("ddMMyy")
                    strLigneARemplir &= "E"
                    strLigneARemplir &= New String(" ", 4)

                    ''Domiciliation bancaire de l'émetteur
                    If Not blnIsPrelevement Then
                        ' For a credit transfer the issuing side is the debtor account, and for a
                        ' direct debit it is the creditor account. The roles are swapped again for
                        ' the recipient further down.
                        strIbanEmetteur = txD.RltdPties.DbtrAcct.Id.IBAN 'Virement
                    Else
                        strIbanEmetteur = txD.RltdPties.CdtrAcct.Id.IBAN 'Prélèvement
                    End If

                    ' Falls back to the notification's own account when the transaction carries no
                    ' IBAN.
                    If IsEmpty(strIbanEmetteur) Then
                        strIbanEmetteur = ntfCtn.Acct.Id.IBAN
                    End If

                    If IsEmpty(strIbanEmetteur) Then
                        Throw New Exception("L'IBAN destinataire du rejet n'est pas spécifié.")
                    ElseIf Not strIbanEmetteur.StartsWith("FR") AndAlso Not strIbanEmetteur.StartsWith("MC") Then
                        Throw New Exception("Conversion impossible en CFONB 240 pour les IBANs non français.")
                    Else
                        ' Substring(4) drops the country code and the two IBAN check digits, so
                        ' the helpers receive only the domestic account part.
                        strLigneARemplir &= GetCodeBanqueFromRIB(strIbanEmetteur.Substring(4))
                        strLigneARemplir &= GetCodeGuichetFromRIB(strIbanEmetteur.Substring(4))
                        strLigneARemplir &= GetNumeroDeCompteFromRIB(strIbanEmetteur.Substring(4))
                    End If

                    ''Nom émetteur
                    strLigneARemplir &= ComblerString(CutString(ntfCtn.Acct.Nm, 24), False, " ", 24)

                    ''Numéro créancier (utilisé pour l'Id fact dans le cas des prélèvements)
                    If blnIsPrelevement Then
                        ' Only the first Othr identifier of the ultimate creditor is used as the
                        ' issuer number.
                        If txD.RltdPties.UltmtCdtr.Id.OrgId.OthrCollection.Count > 0 Then
                            strNumEmetteur = txD.RltdPties.UltmtCdtr.Id.OrgId.OthrCollection.Item(0).Id
                        Else
                            strNumEmetteur = ""
                        End If

                        ' Second source: the IBAN is mapped to a dossier code, then to the issuer
                        ' number registered for "SDD".
                        If IsEmpty(strNumEmetteur) AndAlso blnIsPrelevement Then
                            Dim strDos As String
                            strDos = GetDosCodeFromRibIbanMemoire(strIbanEmetteur, "")
                            If Not IsEmpty(strDos) Then
                                strNumEmetteur = GetNumeroEmetteurFromDosCode(strDos, "SDD")
                            End If
                        End If

                        If IsEmpty(strNumEmetteur) AndAlso blnIsPrelevement Then
                            Throw New Exception("Le compte émetteur est inconnu, il faut le créer avec l'option SDD activée et l'ICS contenant le NNE à insérer")
                        End If

                        ' Keeps everything from index 7 onward, e.g. "FR12ZZZ123456" becomes
                        ' "123456". A value of exactly seven characters becomes empty.
                        If strNumEmetteur.Length > 6 Then
                            strNumEmetteur = strNumEmetteur.Substring(7)
                        End If

                        strLigneARemplir &= ComblerString(strNumEmetteur, True, " ", 6)
                    Else
                        ' Credit transfers leave this six-character field blank.
                        strLigneARemplir &= ComblerString("", True, " ", 6)
                    End If

                    strLigneARemplir &= New String(" ", 5)

                    ''Domiciliation bancaire du destinataire
                    If Not blnIsPrelevement Then
                        strIbanEmetteur = txD.RltdPties.CdtrAcct.Id.IBAN 'Virement
                    Else
                        strIbanEmetteur = txD.RltdPties.DbtrAcct.Id.IBAN 'Prélèvement
                    End If

                    ' Outside rejects, a missing recipient IBAN becomes 27 zeros, so the later
                    ' Substring(4) reads 23 zeros. The French/Monaco check at 108 is also skipped
                    ' for non-rejects.
                    If IsEmpty(strIbanEmetteur) AndAlso Not blnIsRejet Then
                        strIbanEmetteur = ComblerString("", True, "0", 27)
                    ElseIf IsEmpty(strIbanEmetteur) AndAlso blnIsRejet Then
                        Throw New Exception("L'IBAN émetteur du rejet n'est pas spécifié.")
                    End If

                    ' The report stores the IBAN in upper case, while the line itself is built
                    ' from the IBAN as received.
                    transactionCourante.DomiciliationBancaireDestinataire.IBAN = strIbanEmetteur.ToUpper

                    If Not strIbanEmetteur.StartsWith("FR") AndAlso Not strIbanEmetteur.StartsWith("MC") AndAlso blnIsRejet Then
                        Throw New Exception("Conversion impossible en CFONB 240 pour les IBANs non français.")
                    End If

                    strLigneARemplir &= GetCodeBanqueFromRIB(strIbanEmetteur.Substring(4))
                    strLigneARemplir &= GetCodeGuichetFromRIB(strIbanEmetteur.Substring(4))
                    strLigneARemplir &= GetNumeroDeCompteFromRIB(strIbanEmetteur.Substring(4))

                    ''Nom destinataire
                    If Not blnIsPrelevement Then
                        strNomEmetteur = TransformeCStr(txD.RltdPties.Cdtr.Nm, False, True)
                    Else
                        strNomEmetteur = TransformeCStr(txD.RltdPties.Dbtr.Nm, False, True)
                    End If

                    ' Names are cut and then padded to exactly 24 characters, so the line keeps a
                    ' fixed column layout whatever the input length.
                    strLigneARemplir &= ComblerString(CutString(strNomEmetteur, 24), False, " ", 24)
                    transactionCourante.Destinataire.Nom = strNomEmetteur

                    strLigneARemplir &= New String(" ", 6)

                    ''CBIC 
                    strCBICEmetteur = Nothing
                    strNumEmetteur = Nothing
                    ' The 24-character field written next is whatever strNumEmetteur holds after
                    ' this call, which receives it twice by position.
                    GetBankFromIban(strIbanEmetteur, strCBICEmetteur, strNumEmetteur, strNumEmetteur)
                    strLigneARemplir &= ComblerString(CutString(strNumEmetteur, 24), False, " ", 24)

                    'Référence de l'opération chez le destinataire
                    If GBPEuroIni.LireINI("GENERAL", "INVERSION_LIBELLE_CONVERSION", "FALSE") = "TRUE" Then
                        strUnstrdLine = ""
                        ' The lines are joined with a leading space each and then trimmed, e.g.
                        ' "A" and "B" give "A B".
                        For Each strTmpUnstrd As String In txD.RmtInf.UstrdCollection
                            strUnstrdLine &= " " & strTmpUnstrd
                        Next

                        strLigneARemplir &= ComblerString(CutString(strUnstrdLine.Trim, 31), False, " ", 31)
                        strLigneARemplir &= ComblerString(CutString(txD.Refs.EndToEndId, 31), False, " ", 31)
                    Else
                        strLigneARemplir &= ComblerString(CutString(txD.Refs.EndToEndId, 31), False, " ", 31)
                        strUnstrdLine = ""
                        For Each strTmpUnstrd As String In txD.RmtInf.UstrdCollection
                            strUnstrdLine &= " " & strTmpUnstrd
                        Next

                        strLigneARemplir &= ComblerString(CutString(strUnstrdLine.Trim, 31), False, " ", 31)
                    End If

                    'Date compensation, devrait être le BookingDt mais non disponible dans le logiciel bancaire
                    strLigneARemplir &= If(ntry.Sts <> camt_054_001_02.EntryStatus2Code.PDNG, ntry.BookgDt.Dt, If(ntry.ValDt.Dt = Nothing, dtReglement, ntry.ValDt.Dt)).ToString("ddMMyy")

                    'Date prélèvement
                    strLigneARemplir &= New String("0", 6)

                    'Code rejet
                    strCodeMotifRejet = TransformeCStr(txD.RtrInf.Rsn.Cd, False, True)

                    ' Two-character codes pass through unchanged. Longer codes are looked up in
                    ' dvMotifRejet for their CFONB equivalent; failing that, a four-character code
                    ' starting "00" keeps its last two characters ("0012" gives "12"), and
                    ' anything else becomes "00".
                    If strCodeMotifRejet.Length > 2 Then
                        Dim dvRows As DataRowView() = dvMotifRejet.FindRows(strCodeMotifRejet)

                        If dvRows.Length > 0 Then
                            strCodeMotifRejet = dvRows(0).Item("ECR_EQUIVALENCE_CFONB")
                        ElseIf strCodeMotifRejet.StartsWith("00") AndAlso strCodeMotifRejet.Length = 4 Then
                            strCodeMotifRejet = Right(strCodeMotifRejet, 2)
                        Else
                            strCodeMotifRejet = "00"
                        End If
                    End If

                    strLigneARemplir &= ComblerString(strCodeMotifRejet, True, "0", 2)

                    ''Montant (2 décimales implicites)
                    If ntd.TxDtlsCollection.Count > 1 Then
                        ' With several transactions in the detail, each one uses its own amount. A
                        ' single transaction takes the whole entry amount.
                        decMontant = txD.AmtDtls.TxAmt.Amt.Value
                    Else
                        decMontant = ntry.Amt.Value
                    End If
                    decTotal += decMontant
                    ' Converts to cents and truncates toward zero: 12.345 becomes 1234.5, then
                    ' 1234, padded with "0" to 12 characters.
                    strmontant = Fix(decMontant * 100)
                    strLigneARemplir &= ComblerString(strmontant, True, "0", 12)
                    ' The line is written only once complete, so a failure part-way through writes
                    ' nothing for that transaction.
                    sw.WriteLine(strLigneARemplir)
                    transactionCourante.Convertit = True
                    remiseCourante.ListOfTransaction.Add(transactionCourante)
                Next
            Next
        Catch e As Exception
            ' The failed transaction is still added to the remittance list, carrying its message
            ' and left unflagged as converted.
            If transactionCourante IsNot Nothing Then
                transactionCourante.Messages.Add(e.Message)
                remiseCourante.ListOfTransaction.Add(transactionCourante)
            End If
            AddEntreeRapportPivot("Problème lors de la création de l'enregistrement 34 : " & e.Message)
            Return False
        Finally
            sw.Close()
        End Try

        ' Reached only when every transaction was written.
        Return True
    End Function

    ''' <summary>
    ''' Writes the single closing "39" line of the remittance. It uses the next sequence number and
    ''' the notification creation date, and it puts the notification account's bank details and name
    ''' in both the issuer and recipient positions. The amount is the total gathered by the 34
    ''' lines.
    ''' </summary>
    Public Function CreerLigne39Cfonb240(ntfCtn As camt_054_001_02.AccountNotification2, strCodeOperation As String, decTotal As Decimal) As Boolean
        Dim sw As StreamWriter = New StreamWriter(gstrFileTo, True)
        Dim strLigneARemplir As String
        Dim strIBANEmetteur As String
        Dim strmontant As String

        Try
            gintNumeroSequencement += 1
            strLigneARemplir = "39"
            strLigneARemplir &= ComblerString(gintNumeroSequencement, True, "0", 6)
            strLigneARemplir &= strCodeOperation
            strLigneARemplir &= ntfCtn.CreDtTm.ToString("ddMMyy")
            ' Five blanks match the width of the "E" plus four spaces in the 34 line, which keeps
            ' the bank fields in the same columns.
            strLigneARemplir &= New String(" ", 5)

            ''Domiciliation bancaire de l'émetteur
            strIBANEmetteur = ntfCtn.Acct.Id.IBAN
            If IsEmpty(strIBANEmetteur) Then
                Throw New Exception("L'IBAN émetteur n'est pas spécifié.")
            ElseIf Not strIBANEmetteur.StartsWith("FR") AndAlso Not strIBANEmetteur.StartsWith("MC") Then
                Throw New Exception("Conversion impossible en CFONB 240 pour les IBANs non français.")
            Else
                strLigneARemplir &= GetCodeBanqueFromRIB(strIBANEmetteur.Substring(4))
                strLigneARemplir &= GetCodeGuichetFromRIB(strIBANEmetteur.Substring(4))
                strLigneARemplir &= GetNumeroDeCompteFromRIB(strIBANEmetteur.Substring(4))
            End If

            strLigneARemplir &= ComblerString(CutString(ntfCtn.Acct.Nm, 24), False, " ", 24)

            ' Eleven blanks cover the six-character issuer number and the five spaces that follow
            ' it in the 34 line.
            strLigneARemplir &= New String(" ", 11)
            strLigneARemplir &= GetCodeBanqueFromRIB(strIBANEmetteur.Substring(4))
            strLigneARemplir &= GetCodeGuichetFromRIB(strIBANEmetteur.Substring(4))
            strLigneARemplir &= GetNumeroDeCompteFromRIB(strIBANEmetteur.Substring(4))

            strLigneARemplir &= ComblerString(CutString(ntfCtn.Acct.Nm, 24), False, " ", 24)
            strLigneARemplir &= New String(" ", 6)
            ' Together with the six blanks above, these 106 characters span what the 34 line fills
            ' with 6 blanks, 24 bank characters, two 31-character references, two 6-character
            ' dates and the 2-character reason code.
            strLigneARemplir &= New String(" ", 100)

            ''Montant (2 décimales implicites)
            strmontant = Fix(decTotal * 100)
            strLigneARemplir &= ComblerString(strmontant, True, "0", 12)
            sw.WriteLine(strLigneARemplir)
            ' The remittance counts as converted only once its total line has been written.
            remiseCourante.Convertit = True
        Catch e As Exception
            remiseCourante.Messages.Add(e.Message)
            AddEntreeRapportPivot("Problème lors de la création de l'enregistrement 39 : " & e.Message)
            Return False
        Finally
            sw.Close()
        End Try

        Return True
    End Function

#End Region
#End Region

    ''' <summary>
    ''' The pattern is not anchored, so it succeeds when any part of the input matches. It needs six
    ''' letters, then a letter or a digit from 2 to 9, then any letter except O or a digit, then an
    ''' optional three alphanumerics.
    ''' </summary>
    Public Function isBic(Bic As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(Bic, "[A-Z]{6}[A-Z2-9][A-NP-Z0-9]([A-Z0-9]{3}){0,1}")
    End Function

    ''' <summary>
    ''' Tries three searches in order and returns the first candidate that passes isBic, or "" when
    ''' none does, including when data is shorter than Biclength.
    ''' </summary>
    Public Function RechercheBIC(data As String, Optional Biclength As Integer = 8) As String
        ' XXX pris en compte avec un index 10 car avant dans ta chaine
        Dim index As Integer = InStr(data, "XXX")
        ' InStr is 1-based, so index - 10 starts the candidate nine characters before "XXX". With
        ' the default length of 8, this leaves one character between the candidate and "XXX", and
        ' at least eight characters must come before the candidate.
        If index > 0 AndAlso Biclength <= index - 10 AndAlso isBic(data.Substring(index - 10, Biclength)) Then
            Return data.Substring(index - 10, Biclength)
        Else
            index = InStr(data, "ORSD/")
            ' index + 4 is the 0-based position just after "ORSD/". The bound check keeps
            ' Substring within the string.
            If index > 0 AndAlso index + 4 + Biclength <= data.Length AndAlso isBic(data.Substring(index + 4, Biclength)) Then
                Return data.Substring(index + 4, Biclength)
            Else
                ' Last resort: scans every window of Biclength characters from the start and
                ' returns the first one that matches.
                For i As Integer = 0 To data.Length - Biclength
                    If isBic(data.Substring(i, Biclength)) Then
                        Return data.Substring(i, Biclength)
                    End If
                Next
                Return ""
            End If
        End If


    End Function
End Class
