' Builds fixed-width bank remittance lines from the Pivot's batches: direct-debit records whose
' field widths add up to 160, VMO transfer records whose widths add up to 240, and European
' transfer lines rebuilt from lines stored on each batch and transaction. Each builder appends to
' the shared buffer _strLignesFichierTemporaire and adds amounts to the shared _dblTotalRemise. A
' batch must therefore be built in the order header, details, total, with the sum zeroed before
' the header. Record numbers come from a running count passed in, plus the buffer's current size,
' plus one. ToCFONB_320_Virements drives the European path batch by batch, appends each complete
' batch to the output file, clears the buffer, and then moves the input file to a backup.
Option Explicit On

Imports TurboDLL
Imports System.IO

Partial Public Class Pivot
    Implements IDisposable

#Region "Classe pivot vers CFONB 320 virements"
    ''' <summary>
    ''' Builds the direct-debit batch header (record type 03) and appends it to the shared buffer.
    ''' If any field access throws, it returns False, writes a report entry and appends nothing;
    ''' this happens, for example, when Emetteur or DomiciliationBancaireEmetteur is Nothing. With a
    ''' two-character operation code, the widths are 2+2+8+6+1+6+5+24+7+17+2+1+5+5+11+16+31+5+6,
    ''' which add up to 160.
    ''' </summary>
    Private Function PrelevementsCreerEnteteRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "08") As Boolean
        Dim strLigneRemise As String = ""

        Try
            strLigneRemise = strLigneRemise & "03"
            strLigneRemise = strLigneRemise & strCodeOpe
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 8) 'Numéro d'exécution
            strLigneRemise = strLigneRemise & ComblerString(remiseCourante.NumeroNationalEmetteur, False, " ", 6) 'Numéro national émetteur
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 1)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 6)
            ' Execution date as day and month in four digits, followed by only the last digit of
            ' the year, giving the five-character date field.
            strLigneRemise = strLigneRemise & ComblerString(Format(remiseCourante.DateExecution, "ddMM") & Right(remiseCourante.DateExecution.Year, 1), False, " ", 5) ' Date d'exécution souhaitée (jjmma)
            strLigneRemise = strLigneRemise & ComblerString(remiseCourante.Emetteur.Nom, False, " ", 24) 'Nom de l'émetteur
            strLigneRemise = strLigneRemise & ComblerString(remiseCourante.Reference, False, " ", 7) 'Référence de la remise chez l'émetteur
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 17)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 2)
            strLigneRemise = strLigneRemise & "E"
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 5)
            ' The three sender bank fields are all cut from the same BBAN by the GetXFromRIB
            ' helpers. Only the account number gets zero fill; the counter and bank codes are
            ' filled with spaces.
            strLigneRemise = strLigneRemise & ComblerString(GetCodeGuichetFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), False, " ", 5) ' DSTO BD1 code guichet
            strLigneRemise = strLigneRemise & ComblerString(GetNumeroDeCompteFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), True, "0", 11) 'DSTO BD1 numéro de compte
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 16)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 31)
            strLigneRemise = strLigneRemise & ComblerString(GetCodeBanqueFromRIB(remiseCourante.DomiciliationBancaireEmetteur.BBAN), False, " ", 5) 'DSTO BD1 code banque
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 6)
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des entêtes de prélèvement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try

        'add the line to file
        If strLigneRemise <> "" Then _strLignesFichierTemporaire.Add(strLigneRemise)
        Return True
    End Function

    ''' <summary>
    ''' Appends one detail line (record type 06) per transaction, in list order, and adds each
    ''' amount to _dblTotalRemise, which PrelevementsCreerTotalRemise later prints. Nothing in these
    ''' methods resets that sum, so it must be zeroed before each batch. An exception stops the loop
    ''' and returns False, and the lines already appended stay in the buffer.
    ''' </summary>
    Private Function PrelevementsCreerDetailRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "08") As Boolean
        Dim strLigneTransaction As String = ""

        Try
            For Each transaction As TransactionInformation In remiseCourante.ListOfTransaction
                strLigneTransaction = ""
                ' A line already stored on the transaction is reused verbatim instead of being
                ' rebuilt, but its amount is still added to the running total below.
                If Not transaction.LigneRemise06 Is Nothing Then
                    strLigneTransaction = transaction.LigneRemise06
                Else
                    strLigneTransaction = strLigneTransaction & "06"
                    strLigneTransaction = strLigneTransaction & strCodeOpe 'Code opération
                    strLigneTransaction = strLigneTransaction & ComblerString("", False, " ", 8) 'Numéro d'exécution
                    strLigneTransaction = strLigneTransaction & ComblerString(remiseCourante.NumeroNationalEmetteur, False, " ", 6) 'Numéro national emetteur
                    strLigneTransaction = strLigneTransaction & ComblerString(transaction.Reference, False, " ", 12) 'Référence donneur d'ordre
                    strLigneTransaction = strLigneTransaction & ComblerString(transaction.Destinataire.Nom, False, " ", 24) 'Nom débiteur
                    strLigneTransaction = strLigneTransaction & ComblerString(transaction.DomiciliationBancaireDestinataire.NomAgence, False, " ", 24) 'Domiciliation
                    strLigneTransaction = strLigneTransaction & ComblerString("", False, " ", 8)
                    ' Counter code and account number are cut from fixed positions of the
                    ' destination BBAN (characters 6 to 10 and 11 to 21) without fill. A shorter
                    ' BBAN therefore yields shorter fields and a shorter line.
                    strLigneTransaction = strLigneTransaction & Mid(transaction.DomiciliationBancaireDestinataire.BBAN, 6, 5) 'Code Guichet 
                    strLigneTransaction = strLigneTransaction & Mid(transaction.DomiciliationBancaireDestinataire.BBAN, 11, 11) 'Numéro Compte 
                    ' The amount is formatted with two decimals by FormaterMontantRemise and
                    ' zero-filled to 16 characters, the same width the total line uses for the
                    ' sum.
                    strLigneTransaction = strLigneTransaction & ComblerString(FormaterMontantRemise(transaction.Montant, 2), True, "0", 16) 'Montant prélevé
                    strLigneTransaction = strLigneTransaction & ComblerString(transaction.Libelle, False, " ", 31) 'Libellé
                    strLigneTransaction = strLigneTransaction & GetCodeBanqueFromRIB(transaction.DomiciliationBancaireDestinataire.BBAN) 'Code banque domiciliataire
                    strLigneTransaction = strLigneTransaction & ComblerString("", False, " ", 6)
                End If
                _dblTotalRemise = _dblTotalRemise + transaction.Montant
                'add the line to file
                If strLigneTransaction <> "" Then _strLignesFichierTemporaire.Add(strLigneTransaction)
            Next
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des détails de la remise du prélèvement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds the direct-debit total line (record type 08). Every descriptive field is blank; only
    ''' the operation code, the sender number and the sum accumulated by
    ''' PrelevementsCreerDetailRemise are filled. It must therefore run after the detail builder of
    ''' the same batch and before the sum is reset.
    ''' </summary>
    Private Function PrelevementsCreerTotalRemise(ByVal remiseCourante As Remise, Optional ByVal strCodeOpe As String = "08") As Boolean
        Dim strLigneRemise As String = ""

        Try
            strLigneRemise = strLigneRemise & "08"
            strLigneRemise = strLigneRemise & strCodeOpe 'Code Opération
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 8)  'Numéro d'exécution
            strLigneRemise = strLigneRemise & ComblerString(remiseCourante.NumeroNationalEmetteur, False, " ", 6) 'Numéro national émetteur
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 12)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 24)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 24)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 8)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 5)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 11)
            strLigneRemise = strLigneRemise & ComblerString(FormaterMontantRemise(CDbl(_dblTotalRemise.ToString), 2), True, "0", 16)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 31)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 5)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 6)
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création du total de la remise du prélèvement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try

        'add the line to file
        If strLigneRemise <> "" Then _strLignesFichierTemporaire.Add(strLigneRemise)
        Return True
    End Function

    ''' <summary>
    ''' Builds the VMO batch header (record type 01). Its record number is intEnregistrement plus
    ''' the lines already buffered plus one, so with intEnregistrement 0 and an empty buffer it is
    ''' 000001. The date is today's rather than the batch's execution date. Widths are
    ''' 2+6+2+6+1+4+56+58+3+102, which add up to 240.
    ''' </summary>
    Private Function VMOCreerEnteteRemise(ByVal remiseCourante As Remise, ByVal intEnregistrement As Integer, ByVal IdOrdonnateur As String, Optional ByVal strCodeOpe As String = "20")
        Dim currentLineNumber As Integer = intEnregistrement + _strLignesFichierTemporaire.Count + 1
        Dim strLigneRemise As String = ""
        Dim intNombreDeLigneDansLaRemise As Integer = remiseCourante.NombreDeTransaction - 1

        Try
            strLigneRemise = strLigneRemise & "01"
            strLigneRemise = strLigneRemise & CreerNumeroEnregistrementRemise(currentLineNumber)
            strLigneRemise = strLigneRemise & strCodeOpe
            strLigneRemise = strLigneRemise & ComblerString(Format(Today, "ddMMyy"), False, " ", 6)
            strLigneRemise = strLigneRemise & "E"
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 4)
            strLigneRemise = strLigneRemise & ComblerString(IdOrdonnateur, False, " ", 56)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 58)
            strLigneRemise = strLigneRemise & "EUR"
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 102)
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création de l'entete de la remise du virement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        If strLigneRemise <> "" Then _strLignesFichierTemporaire.Add(strLigneRemise)
        Return True
    End Function

    ''' <summary>
    ''' Appends one VMO detail line (record type 04) per transaction, numbered consecutively after
    ''' the lines already buffered. With intEnregistrement 0 and only the header buffered, the first
    ''' detail is 000002 and the next 000003. Each line carries the sender and destination BBAN and
    ''' name, the batch reference, the label and the amount zero-filled to 12. Its widths add up to
    ''' 240. Amounts accumulate in _dblTotalRemise for VMOCreerTotalRemise.
    ''' </summary>
    Private Function VMOCreerDetailRemise(ByVal remiseCourante As Remise, ByVal intEnregistrement As Integer, Optional ByVal strCodeOpe As String = "20")

        Dim currentLineNumber As Integer = intEnregistrement + _strLignesFichierTemporaire.Count + 1
        Dim strLigneRemise As String = ""
        Dim intNombreDeLigneDansLaRemise As Integer

        intNombreDeLigneDansLaRemise = remiseCourante.NombreDeTransaction - 1

        Try
            For Each transaction As TransactionInformation In remiseCourante.ListOfTransaction
                ' Resetting to Nothing is harmless, because VB string concatenation treats Nothing
                ' as an empty string and the line starts with 04.
                strLigneRemise = Nothing
                strLigneRemise = strLigneRemise & "04"
                strLigneRemise = strLigneRemise & CreerNumeroEnregistrementRemise(currentLineNumber)
                strLigneRemise = strLigneRemise & ComblerString(strCodeOpe, False, " ", 2)
                strLigneRemise = strLigneRemise & ComblerString(Format(remiseCourante.DateExecution, "ddMMyy"), False, " ", 6)
                strLigneRemise = strLigneRemise & "E"
                strLigneRemise = strLigneRemise & ComblerString("", False, " ", 4)
                strLigneRemise = strLigneRemise & ComblerString(remiseCourante.DomiciliationBancaireEmetteur.BBAN.ToString, False, " ", 21)
                strLigneRemise = strLigneRemise & ComblerString(remiseCourante.Emetteur.Nom, False, " ", 35)
                strLigneRemise = strLigneRemise & ComblerString(transaction.DomiciliationBancaireDestinataire.BBAN.ToString, False, " ", 21)
                strLigneRemise = strLigneRemise & ComblerString(transaction.Destinataire.Nom, False, " ", 35)
                strLigneRemise = strLigneRemise & ComblerString("", False, " ", 19)
                strLigneRemise = strLigneRemise & ComblerString(remiseCourante.Reference.ToString, False, " ", 32)
                strLigneRemise = strLigneRemise & ComblerString(transaction.Libelle, False, " ", 32)
                strLigneRemise = strLigneRemise & ComblerString("", False, " ", 12)
                strLigneRemise = strLigneRemise & ComblerString(FormaterMontantRemise(transaction.Montant, 2), True, "0", 12)
                intNombreDeLigneDansLaRemise = intNombreDeLigneDansLaRemise + 1
                _dblTotalRemise += transaction.Montant
                'add the line to file
                If strLigneRemise <> "" Then _strLignesFichierTemporaire.Add(strLigneRemise)
                ' The number is advanced by hand for each transaction, because the starting value
                ' was computed only once, before the loop.
                currentLineNumber += 1
            Next
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des détails de la remise du VMO : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds the VMO total line (record type 09), numbered after everything buffered so far. It
    ''' carries the ordering identifier and the sum accumulated by the detail lines, zero-filled to
    ''' 12. Widths are 2+6+2+6+1+4+56+151+12, which add up to 240.
    ''' </summary>
    Private Function VMOCreerTotalRemise(ByVal remiseCourante As Remise, ByVal intEnregistrement As Integer, ByVal IdOrdonnateur As String, Optional ByVal strCodeOpe As String = "20") As Boolean

        'Get the good enregistrement number
        Dim currentLineNumber As Integer = intEnregistrement + _strLignesFichierTemporaire.Count + 1

        Dim strLigneRemise As String = ""
        Dim intNombreDeLigneDansLaRemise As Integer
        intNombreDeLigneDansLaRemise = remiseCourante.NombreDeTransaction - 1

        Try
            strLigneRemise = strLigneRemise & "09"
            strLigneRemise = strLigneRemise & CreerNumeroEnregistrementRemise(currentLineNumber)
            strLigneRemise = strLigneRemise & "20"
            strLigneRemise = strLigneRemise & ComblerString(Format(Today, "ddMMyy"), False, " ", 6)
            strLigneRemise = strLigneRemise & "E"
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 4)
            strLigneRemise = strLigneRemise & ComblerString(IdOrdonnateur, False, " ", 56)
            strLigneRemise = strLigneRemise & ComblerString("", False, " ", 151)
            strLigneRemise = strLigneRemise & ComblerString(FormaterMontantRemise(_dblTotalRemise, 2), True, "0", 12)
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création du total de la remise du virement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try

        'add the line to file
        If strLigneRemise <> "" Then _strLignesFichierTemporaire.Add(strLigneRemise)
        Return True
    End Function

    ''' <summary>
    ''' Writes the European transfer file from either the pivot file or the error file, one batch at
    ''' a time. Each batch is built in the buffer as header, details and total, and is appended to
    ''' strFilePath only when all three succeed. A batch whose builder fails is reported by that
    ''' builder and skipped. An exception outside the builders is reported once and ends the run.
    ''' </summary>
    Public Sub ToCFONB_320_Virements(ByVal strFilePath As String, Optional ByVal blnFichierErreur As Boolean = False)

        Dim blnFichierACreer As Boolean

        Try
            ' init variables
            blnFichierACreer = Not File.Exists(strFilePath)
            Dim curFichier As Fichier
            ' IIf evaluates both properties and returns Object, which is then assigned to the
            ' Fichier variable.
            curFichier = IIf(blnFichierErreur, FichierErreur, FichierPivot)

            'init file
            Dim intNumeroLigneCourante As Integer = 0

            For Each remiseCourante As Remise In curFichier.ListOfRemise

                'init variables for the loop
                _dblTotalRemise = 0

                Dim blnSucceed As Boolean
                ' The sum was zeroed just above, so the total line carries only this batch's
                ' amounts. Each later builder runs only if the previous one succeeded.
                blnSucceed = VirementsEuropeensCreerEnteteRemise(remiseCourante, intNumeroLigneCourante, "PI")
                If blnSucceed Then
                    blnSucceed = VirementsEuropeensCreerDetailRemise(remiseCourante, blnFichierErreur, intNumeroLigneCourante, "PI")
                End If
                If blnSucceed Then blnSucceed = VirementsEuropeensCreerTotalRemise(remiseCourante, intNumeroLigneCourante, "PI")

                ' write the line in the file
                If blnSucceed Then
                    Using fic As New StreamWriter(strFilePath, Not blnFichierACreer)
                        For Each cline As String In _strLignesFichierTemporaire
                            fic.WriteLine(cline)
                        Next

                        ' The count is taken inside the write and before the buffer is cleared
                        ' below, so numbering in the next batch continues directly from this one.
                        intNumeroLigneCourante += _strLignesFichierTemporaire.Count
                    End Using
                    ' update variables
                    blnFichierACreer = False
                End If
                ' The buffer is emptied after each batch, written or failed.
                _strLignesFichierTemporaire.Clear()
            Next

            'Clean file if needed
            If File.Exists(FichierPivot.Entete.CheminFichierOrigine) Then
                ' The original input of FichierPivot is moved to the backup path whichever source
                ' file was converted. When IsEmpty reports gstrFileBak empty, it becomes that
                ' input path with .BAK appended.
                If IsEmpty(gstrFileBak, True) Then gstrFileBak = FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                Try
                    ' File.Move throws when the destination exists, so an older backup is deleted
                    ' first. A failure here is reported and leaves the output file already written
                    ' untouched.
                    If File.Exists(gstrFileBak) Then File.Delete(gstrFileBak)
                    File.Move(FichierPivot.Entete.CheminFichierOrigine, gstrFileBak)
                    TestSuppressionFichierBak()
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du fichier d'entrée : " & If(gblnDebug, ex.ToString, ex.Message))
                End Try
            End If
        Catch ex As Exception
            AddEntreeRapportPivot("Erreur lors de la génération du CFONB 160 Virements " & IIf(blnFichierErreur, "d'erreur ", "") & ": " & If(gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the header line stored on the batch and rewrites only its record number and date. The
    ''' first 4 characters are kept, the next 14 become the six-digit number plus today's date as
    ''' yyyyMMdd, and the last 302 are kept. For a 320-character stored line this gives 4 + 6 + 8 +
    ''' 302 = 320 characters.
    ''' </summary>
    Private Function VirementsEuropeensCreerEnteteRemise(ByVal remiseCourant As Remise, ByVal intNumEnregistrement As Integer, Optional ByVal strCodeOperation As String = "PI") As Boolean
        Dim strRemise As String = ""
        Dim intLineNumber As Integer = intNumEnregistrement + _strLignesFichierTemporaire.Count + 1
        'Vars
        Try
            strRemise = ""
            strRemise = remiseCourant.LigneRemise03
            strRemise = Left(strRemise, 4) & CreerNumeroEnregistrementRemise(intLineNumber) & ComblerString(Format(Today, "yyyyMMdd"), False, " ", 8) & Right(strRemise, 302)
            intNumEnregistrement = intNumEnregistrement + 1
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création de l'entête de la remise du virement européen : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        If strRemise <> "" Then _strLignesFichierTemporaire.Add(strRemise)
        Return True
    End Function

    Private Function VirementsEuropeensCreerDetailRemise(ByVal remiseCourante As Remise, ByVal blnFichierErreur As Boolean, ByVal intNumEnregistrement As Integer, Optional ByVal strCodeOperation As String = "PI") As Boolean
        'Vars
        Dim intLineNumber As Integer = intNumEnregistrement + _strLignesFichierTemporaire.Count + 1
        Dim strRemise As String = ""
        Try
            For Each transaction As TransactionInformation In remiseCourante.ListOfTransaction
                strRemise = Nothing
                'Ligne 04
                strRemise = ""
                strRemise = transaction.LigneRemise04
                strRemise = Left(strRemise, 4) & CreerNumeroEnregistrementRemise(intLineNumber) & Right(strRemise, 310)
                _dblTotalRemise += transaction.Montant
                _strLignesFichierTemporaire.Add(strRemise)
                intLineNumber += 1
                'Ligne 05
                strRemise = ""
                strRemise = transaction.LigneRemise05
                strRemise = Left(strRemise, 4) & CreerNumeroEnregistrementRemise(intLineNumber) & Right(strRemise, 310)
                _strLignesFichierTemporaire.Add(strRemise)
                intLineNumber += 1
                'Ligne 06
                If transaction.LigneRemise06 <> "" Then
                    strRemise = ""
                    strRemise = transaction.LigneRemise06
                    strRemise = Left(strRemise, 4) & CreerNumeroEnregistrementRemise(intLineNumber) & Right(strRemise, 310)
                    _strLignesFichierTemporaire.Add(strRemise)
                    intLineNumber += 1
                End If
                'Ligne 07
                If transaction.LigneRemise07 <> "" Then
                    strRemise = ""
                    strRemise = transaction.LigneRemise07
                    strRemise = Left(strRemise, 4) & CreerNumeroEnregistrementRemise(intLineNumber) & Right(strRemise, 310)
                    _strLignesFichierTemporaire.Add(strRemise)
                    intLineNumber += 1
                End If
            Next
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création des détails de la remise du virement européen : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Builds the European total line from its fields rather than from a stored line. It runs after
    ''' the details, so _dblTotalRemise holds the whole batch and intLineNumber follows the last
    ''' detail line. The filled widths add up to 317 characters before the Devise value, which is
    ''' appended without fill. The sum is zero-filled to 18.
    ''' </summary>
    Private Function VirementsEuropeensCreerTotalRemise(ByVal remiseCourante As Remise, ByVal intNumEnregistrement As Integer, Optional ByVal strCodeOperation As String = "PI") As Boolean
        'Vars
        Dim intLineNumber As Integer = intNumEnregistrement + _strLignesFichierTemporaire.Count + 1
        Dim strRemise As String = ""

        'Build the good line
        Try
            strRemise = strRemise & "08"
            strRemise = strRemise & strCodeOperation
            strRemise = strRemise & CreerNumeroEnregistrementRemise(intLineNumber)
            strRemise = strRemise & ComblerString(Format(Today, "yyyyMMdd"), False, " ", 8)
            strRemise = strRemise & ComblerString("", False, " ", 140)
            strRemise = strRemise & ComblerString(remiseCourante.Emetteur.SIRET, False, " ", 14)
            strRemise = strRemise & ComblerString(remiseCourante.Reference, False, " ", 16)
            strRemise = strRemise & ComblerString("", False, " ", 11)
            strRemise = strRemise & "1"
            strRemise = strRemise & ComblerString(remiseCourante.DomiciliationBancaireEmetteur.IBAN, False, " ", 34)
            strRemise = strRemise & remiseCourante.DomiciliationBancaireEmetteur.Devise
            strRemise = strRemise & ComblerString(remiseCourante.Emetteur.Identification, False, " ", 16)
            strRemise = strRemise & ComblerString(FormaterMontantRemise(_dblTotalRemise, 2), True, "0", 18)
            strRemise = strRemise & ComblerString("", False, " ", 49)
            intNumEnregistrement = intNumEnregistrement + 1
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors de la création du total de la remise du virement : " & If(gblnDebug, ex.ToString, ex.Message))
            Return False
        End Try
        If strRemise <> "" Then _strLignesFichierTemporaire.Add(strRemise)
        Return True
    End Function

    ''' <summary>
    ''' Left-pads the number with zeros to six digits. For 42, Len is 2 and the loop runs from 0 to
    ''' 3, adding four zeros to give 000042. For six or more digits the loop runs zero times and the
    ''' number keeps its full length, so 1234567 gives seven characters.
    ''' </summary>
    Private Function CreerNumeroEnregistrementRemise(ByVal intNumEnregistrement As Integer) As String
        Dim i As Integer = 0
        Dim NumEnregistrement As String = ""

        For i = 0 To (6 - 1) - Len(intNumEnregistrement.ToString)
            NumEnregistrement = NumEnregistrement & "0"
        Next
        NumEnregistrement = NumEnregistrement & intNumEnregistrement
        Return NumEnregistrement
    End Function

    ''' <summary>
    ''' Refuses only a pivot read from a CFONB 160 treasury transfer file, writing the reason to the
    ''' report; every other source type is accepted.
    ''' </summary>
    Public Function ConvertibleToSCT() As Boolean

        If FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie Then
            AddEntreeRapportPivot("Impossible de créer un SCT depuis un virements de tresorerie")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Accepts only a pivot read from a CFONB 160 direct-debit file; any other source type is
    ''' reported and refused.
    ''' </summary>
    Public Function ConvertibleToSDD() As Boolean
        If FichierPivot.TypeOrigine <> General.FormatDeFichierEnEntree.CFONB_160_Prelevements Then
            AddEntreeRapportPivot("Impossible de créer un SDD depuis autre chose qu'un avis de prélèvement CFONB 160.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Disposes the error and pivot files and sets each to Nothing, so a second call skips them,
    ''' and drops the line buffer. An exception during cleanup is reported instead of being thrown.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Try
            If FichierErreur IsNot Nothing Then
                FichierErreur.Dispose()
                FichierErreur = Nothing
            End If
            If FichierPivot IsNot Nothing Then
                FichierPivot.Dispose()
                FichierPivot = Nothing
            End If
            _strLignesFichierTemporaire = Nothing
        Catch ex As Exception
            AddEntreeRapportPivot("Problèmes lors du nettoyage du pivot : " & (If(gblnDebug, ex.ToString, ex.Message)))
        End Try

    End Sub
#End Region

End Class
