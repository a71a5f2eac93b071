' Builds the shared FichierPivot model from three input formats. The first is a fixed-width CFONB
' 240 text file read line by line; the other two are SEPA credit transfer XML files in a v3 or v4
' schema, read with XmlSerializer. Each reader replaces FichierPivot with a new Fichier and
' appends Remise batches that hold TransactionInformation entries. The CFONB reader also writes an
' SCT file through NewPivot at every 09 record, picking v3 or v4 from Bpeuro.ini, and then moves
' the input to a backup. CFONB errors are reported and clear FichierPivot; the XML readers let
' exceptions reach the caller.
Imports System.Xml.Serialization
Imports System.IO
Imports TurboDLL

Partial Public Class Pivot
    Implements IDisposable

#Region " Déclaration des variables "
#End Region

#Region " Remplissage du pivot "
    ''' <summary>
    ''' Reads the CFONB file record by record, dispatching on the record type, and fills
    ''' FichierPivot. Positions given below are 1-based, as used by Mid. A 04 record writes into the
    ''' Fichier created by a preceding 01 record.
    ''' </summary>
    Sub RemplirPivotCFONB_240(ByVal strFilePath As String)
        Try
            Dim FichierCFONB As FileInfo = New FileInfo(strFilePath)

            ' The ini file is looked up next to the executable and is only read when a 09 record
            ' is met.
            Dim filBPEURO As String = My.Application.Info.DirectoryPath & "\Bpeuro.ini"
            Dim GestionBpEuroIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(filBPEURO)

            ' Counts the 09 records processed so far and numbers the output files, starting at 0.
            Dim n As Integer = 0
            ' Encoding.Default decodes the file with the system's ANSI code page, so accented
            ' bytes are read as single characters before ReplaceAccent runs.
            Using objStreamReader As StreamReader = New StreamReader(strFilePath, System.Text.Encoding.Default)
                Do While Not objStreamReader.EndOfStream

                    Dim strLigne As String = objStreamReader.ReadLine

                    ' Remplacement des caractères spéciaux qui posent problème a la lecture de fichier ini
                    strLigne = TurboDLL.General.ReplaceAccent(strLigne)

                    Dim DeviseOrigine As String = Trim(Mid(strLigne, 9, 2))
                    ' The record type is the first two characters; any type other than 01, 04 or
                    ' 09 falls through the Select and is ignored.
                    Dim strTypeEnr As String = Microsoft.VisualBasic.Left(strLigne, 2)
                    Select Case strTypeEnr
                        Case "01" '------------------------------------------ Enregistrement de tete --------------------------------------------------------------------------------------
                            ' Every 01 record starts a fresh Fichier, dropping whatever an earlier
                            ' 01 had collected.
                            FichierPivot = New Fichier
                            FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_240_VMO
                            FichierPivot.Entete.CheminFichierOrigine = strFilePath
                            ' The creation date comes from the file's timestamp on disk, converted
                            ' to text and back with the current culture.
                            FichierPivot.Entete.DateDeCreation = CDate(FichierCFONB.CreationTime.ToString)
                            FichierPivot.Entete.IdentificationDuMessage = Now.ToString & " PIVOT"

                            ' Nom d'émetteur par défaut si absent
                            If Trim(Mid(strLigne, 43, 24)) <> "" Then
                                ' The sender name occupies positions 43 to 66 of the header (24
                                ' characters).
                                FichierPivot.Entete.NomEmetteur = Trim(Mid(strLigne, 43, 24))
                            Else
                                FichierPivot.Entete.NomEmetteur = "ORGANISME TUTELLE"
                            End If

                            ' Positions 22 to 42 of the header, 21 characters.
                            FichierPivot.Entete.IdentificationEmetteur = Trim(Mid(strLigne, 22, 21))

                        Case "04" '------------------------------------------ Enregistrement de remise --------------------------------------------------------------------------------------
                            ' Each 04 record yields its own Remise carrying exactly one
                            ' transaction.
                            Dim Remise As New Remise
                            Dim Transaction As TransactionInformation = New TransactionInformation

                            ' The execution date is six characters at positions 11 to 16 and is
                            ' only converted when not blank, otherwise the Remise keeps its
                            ' default date.
                            If Trim(Mid(strLigne, 11, 6)) <> "" Then
                                Remise.DateExecution = General.TransmissionFormaterDates(Trim(Mid(strLigne, 11, 6)))
                            End If

                            ' Unlike the header, the sender name here is read over 35 characters,
                            ' positions 43 to 77.
                            Remise.Emetteur.Nom = Trim(Mid(strLigne, 43, 35))
                            Remise.Reference = Trim(Mid(strLigne, 153, 32))

                            If FichierPivot.Entete.NomEmetteur = "" Then
                                FichierPivot.Entete.NomEmetteur = Remise.Emetteur.Nom
                            End If

                            ' Recupération des informations bancaire de l'emetteur
                            Dim emctres1 As String = Trim(Mid(strLigne, 22, 5))
                            Dim emctres2 As String = Trim(Mid(strLigne, 27, 5))
                            Dim emctres3 As String = Trim(Mid(strLigne, 32, 11))

                            ' Bank code (5), branch (5) and account (11) are joined with "00"
                            ' appended as the key placeholder, and GeneralControlerRib's result
                            ' becomes the key. For example, 12345, 67890 and 12345678901 send
                            ' "12345678901234567890100".
                            Dim emctres4 As String = General.GeneralControlerRib(Trim(emctres1) & Trim(emctres2) & Trim(emctres3 & "00"))

                            ' Concaténation des informations recupérées
                            Dim Emctres As String = emctres1 & emctres2 & emctres3 & emctres4

                            ' The BBAN is the three parts followed by the computed key.
                            Remise.DomiciliationBancaireEmetteur.BBAN = Emctres
                            Dim strCodePaysEmetteur As String = General.GetCodePaysFromRib(Emctres)
                            Dim strBic As String = ""
                            ' The IBAN check digits are computed on country code + "00" + BBAN,
                            ' with "00" standing in for the check digits being computed.
                            Dim strIban As String = General.CalculerClefIban(strCodePaysEmetteur & "00" & Emctres)
                            ' strBic is passed to IsSeppable, and its value after the call is what
                            ' gets stored as the sender BIC.
                            Remise.DomiciliationBancaireEmetteur.IsSeppableSCT = General.IsSeppable(Emctres, General.ModeSepa.SCT, strBic, strCodePaysEmetteur)
                            Remise.DomiciliationBancaireEmetteur.BIC = strBic
                            ' Currency is set to EUR with 2 decimals for every CFONB record.
                            Remise.DomiciliationBancaireEmetteur.Devise = "EUR"
                            Remise.DomiciliationBancaireEmetteur.NombreDecimaleDevise = 2
                            ' The IBAN is assembled as country code, then the computed check
                            ' digits, then the BBAN.
                            Remise.DomiciliationBancaireEmetteur.IBAN = strCodePaysEmetteur & strIban & Emctres
                            Remise.DomiciliationBancaireEmetteur.CodePaysBanque = strCodePaysEmetteur

                            ' The Remise is added before its transaction is attached; the list
                            ' holds the same object, so the later Add on ListOfTransaction is
                            ' still reflected.
                            FichierPivot.ListOfRemise.Add(Remise)

                            ' Beneficiary name at positions 99 to 122.
                            Transaction.Destinataire.Nom = Trim(Mid(strLigne, 99, 24))

                            ' Recupération des informations bancaire du destinataire
                            Dim dsctres1 As String = Trim(Mid(strLigne, 78, 5))
                            Dim dsctres2 As String = Trim(Mid(strLigne, 83, 5))
                            Dim dsctres3 As String = Trim(Mid(strLigne, 88, 11))

                            ' The beneficiary key is derived exactly as for the sender, from
                            ' positions 78 to 98.
                            Dim dsctres4 As String = General.GeneralControlerRib(Trim(dsctres1) & Trim(dsctres2) & Trim(dsctres3 & "00"))

                            ' Concaténation des informations recupérées
                            Dim Dsctres As String = dsctres1 & dsctres2 & dsctres3 & dsctres4

                            Transaction.DomiciliationBancaireDestinataire.BBAN = Dsctres
                            ' The amount is the 12 characters at positions 229 to 240, parsed with
                            ' CDbl (culture-dependent) and passed to TransmissionFormaterMontant
                            ' with 2 decimals. A non-numeric field throws and ends the whole read
                            ' in the outer Catch.
                            Transaction.Montant = CDec(General.TransmissionFormaterMontant(CDbl(Trim(Mid(strLigne, 229, 12))), 2))
                            ' Transaction reference at positions 185 to 216.
                            Transaction.Reference = Trim(Mid(strLigne, 185, 32))

                            Dim CodePaysBanque As String = General.GetCodePaysFromRib(Dsctres)
                            Dim strBic2 As String = ""
                            Dim strIban2 As String = General.CalculerClefIban(CodePaysBanque & "00" & Dsctres)
                            Transaction.DomiciliationBancaireDestinataire.IsSeppableSCT = General.IsSeppable(Dsctres, General.ModeSepa.SCT, strBic2, CodePaysBanque)
                            Transaction.DomiciliationBancaireDestinataire.BIC = strBic2
                            Transaction.DomiciliationBancaireDestinataire.Devise = "EUR"
                            Transaction.DomiciliationBancaireDestinataire.NombreDecimaleDevise = 2
                            Transaction.DomiciliationBancaireDestinataire.IBAN = CodePaysBanque & strIban2 & Dsctres
                            Transaction.DomiciliationBancaireDestinataire.CodePaysBanque = CodePaysBanque

                            Remise.ListOfTransaction.Add(Transaction)

                            ' Mise à jour de l'information d'avancement
                            _intNbOperationTotal += 1

                            ' Reports the running operation count, using Pluriel for the plural
                            ' suffix.
                            General.UpdateInformationAvancement("Découverte de " & CStr(_intNbOperationTotal) & " opération" & TurboDLL.General.Pluriel(_intNbOperationTotal, False), False)

                        Case "09" '------------------------------------------ Enregistrement de fin de fichier --------------------------------------------------------------------------------------
                            ' Ecriture systèmatique du fichier en sortie SCT (à chaque enregistrement 09)
                            gstrFileTo = Path.GetDirectoryName(gstrFileFrom) & "\" & Path.GetFileNameWithoutExtension(gstrFileFrom) & "_" & CStr(n) & ".SCT"
                            ' The output path uses gstrFileFrom's folder and name plus "_n.SCT",
                            ' e.g. C:\in\PAIE.txt at the first 09 gives C:\in\PAIE_0.SCT.
                            ' ActiverSCTv4 under [SCT] defaults to "0", which selects v3; any
                            ' other integer selects v4, and non-numeric text makes CInt throw.
                            If CInt(GestionBpEuroIni.LireINI("SCT", "ActiverSCTv4", "0")) = 0 Then
                                NewPivot.ToSCTv3(gstrFileTo, False)
                            Else
                                NewPivot.ToSCTv4(gstrFileTo, False)
                            End If

                            ' Ajout Log
                            GestionLogs.GestionLog.InsertLog("Convertisseur", GestionLogs.CodeActionLog.CreationFichierSortie, GestionLogs.TypeElementLog.PivotVersSCT, "", True, Nothing, True, Nothing, Nothing, "Conversion du fichier '" & Path.GetFileName(gstrFileFrom) & "'", True, Nothing, Nothing)

                            ' Incremented after the write so the next 09 record gets the next
                            ' suffix and does not overwrite this file.
                            n += 1

                    End Select

                Loop

                ' The reader must be closed before the input file is moved below, since an open
                ' file cannot be moved.
                objStreamReader.Close()

                ' Sauvegarde du fichier d'entrée
                If File.Exists(FichierPivot.Entete.CheminFichierOrigine) Then
                    Try
                        ' Without a configured backup path, the backup goes next to the input with
                        ' ".BAK" appended.
                        If TurboDLL.General.IsEmpty(gstrFileBak, True) Then
                            gstrFileBak = FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                        End If
                        Dim strOldPath As String = FichierPivot.Entete.CheminFichierOrigine

                        ' When the backup path equals the input path there is nothing to move.
                        If gstrFileBak <> strOldPath Then
                            If File.Exists(gstrFileBak) Then
                                ' File.Move throws if the destination exists, so any previous
                                ' backup is removed first.
                                File.Delete(gstrFileBak)
                            End If
                            File.Move(strOldPath, gstrFileBak)
                            General.TestSuppressionFichierBak()
                        End If
                    Catch ex As Exception
                        ' A backup failure is only reported; the pivot already built is kept.
                        ' Debug mode logs the full exception including its stack trace.
                        AddEntreeRapportPivot("Erreur lors de la sauvegarde du backup du fichier d'entrée : " & If(gblnDebug, ex.ToString, ex.Message))
                    End Try
                End If

            End Using

        Catch ex As Exception
            ' Any failure while reading or converting is reported, and FichierPivot is set to
            ' Nothing so callers get no partial pivot.
            AddEntreeRapportPivot("Erreur lors du remplissage à partir d'un CFONB 240 : " & If(gblnDebug, ex.ToString, ex.Message))
            FichierPivot = Nothing
        End Try
    End Sub
#End Region

#Region " Remplissage du pivot "
    ''' <summary>
    ''' Deserializes an SCT v3 document and maps it to the pivot, one Remise per payment information
    ''' block. The reader is closed in Finally, but exceptions are not caught here and reach the
    ''' caller.
    ''' </summary>
    Sub RemplirPivotSCTv3(ByVal strFilePath As String)
        Dim objDocument As New SCTv3.Document

        Dim objStreamReader As New StreamReader(strFilePath)
        Dim objXmlSerializer1 As XmlSerializer = New XmlSerializer(objDocument.GetType)

        Try
            objDocument = DirectCast(objXmlSerializer1.Deserialize(objStreamReader), SCTv3.Document)
        Finally
            objStreamReader.Close()
        End Try

        FichierPivot = New Fichier

        With objDocument.pain_001_001_02
            With .GrpHdr
                FichierPivot.Entete.NomEmetteur = .InitgPty.Nm
                ' CreDtTm is already typed as a date in this schema, so no parsing is needed,
                ' unlike v4.
                FichierPivot.Entete.DateDeCreation = .CreDtTm
                FichierPivot.Entete.IdentificationDuMessage = .MsgId
                FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.SEPA_SCTv3
            End With

            For Each pmtinf As SCTv3.PaymentInstructionInformation1 In .PmtInfCollection
                With pmtinf
                    Dim Remise As New Remise
                    Remise.Reference = .PmtInfId
                    Remise.DateExecution = .ReqdExctnDt
                    Remise.Emetteur.Nom = .Dbtr.Nm
                    Remise.Emetteur.Pays = .Dbtr.PstlAdr.Ctry
                    ' The file is already SEPA, so both accounts are marked SCT-capable without
                    ' any check.
                    Remise.DomiciliationBancaireEmetteur.IsSeppableSCT = True
                    ' The IBAN is upper-cased so later comparisons and output do not depend on the
                    ' input's letter case.
                    Remise.DomiciliationBancaireEmetteur.IBAN = .DbtrAcct.Id.IBAN.ToUpper
                    Remise.DomiciliationBancaireEmetteur.Devise = .DbtrAcct.Ccy
                    Remise.DomiciliationBancaireEmetteur.BIC = .DbtrAgt.FinInstnId.BIC

                    For Each t As SCTv3.CreditTransferTransactionInformation1 In pmtinf.CdtTrfTxInfCollection
                        Dim Transaction As New TransactionInformation
                        Transaction.DomiciliationBancaireDestinataire.IsSeppableSCT = True
                        Transaction.Reference = t.PmtId.EndToEndId
                        Transaction.Montant = t.Amt.InstdAmt.Value
                        Transaction.DomiciliationBancaireDestinataire.Devise = t.Amt.InstdAmt.Ccy
                        Transaction.Destinataire.Nom = t.Cdtr.Nm
                        Transaction.DomiciliationBancaireDestinataire.IBAN = t.CdtrAcct.Id.IBAN.ToUpper
                        Transaction.DomiciliationBancaireDestinataire.BIC = t.CdtrAgt.FinInstnId.BIC
                        ' Only the first regulatory reporting code and the first unstructured
                        ' remittance line are kept; further entries are dropped.
                        If t.RgltryRptgCollection.Count > 0 Then Transaction.CodeEco = t.RgltryRptgCollection(0).RgltryDtls.Cd
                        If t.RmtInf.UstrdCollection.Count > 0 Then Transaction.Libelle = t.RmtInf.UstrdCollection(0)
                        Remise.ListOfTransaction.Add(Transaction)
                    Next t

                    ' The Remise is added after all its transactions have been attached.
                    FichierPivot.ListOfRemise.Add(Remise)
                End With
            Next pmtinf
        End With

    End Sub

    ''' <summary>
    ''' Same mapping as the v3 reader, for the v4 schema. Differences: the creation date arrives as
    ''' text, up to three debtor address lines are copied, and the creditor account currency can
    ''' override the amount currency.
    ''' </summary>
    Sub RemplirPivotSCTv4(ByVal strFilePath As String)
        Dim objDocument As New SCTv4.Document

        Dim objStreamReader As New StreamReader(strFilePath)
        Dim objXmlSerializer1 As XmlSerializer = New XmlSerializer(objDocument.GetType)

        Try
            objDocument = DirectCast(objXmlSerializer1.Deserialize(objStreamReader), SCTv4.Document)
        Finally
            objStreamReader.Close()
        End Try

        FichierPivot = New Fichier

        With objDocument.CstmrCdtTrfInitn.GrpHdr
            ' DateTime.Parse uses the current culture and throws on text it cannot read, which
            ' reaches the caller.
            FichierPivot.Entete.DateDeCreation = DateTime.Parse(.CreDtTm)
            FichierPivot.Entete.IdentificationDuMessage = .MsgId
            FichierPivot.Entete.NomEmetteur = .InitgPty.Nm
            FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.SEPA_SCTv4
        End With

        For Each pmtinf As SCTv4.PaymentInstructionInformation3 In objDocument.CstmrCdtTrfInitn.PmtInfCollection
            With pmtinf
                Dim Remise As New Remise
                Remise.DomiciliationBancaireEmetteur.IsSeppableSCT = True
                Remise.Reference = .PmtInfId
                Remise.DateExecution = .ReqdExctnDt
                Remise.Emetteur.Nom = .Dbtr.Nm
                Remise.Emetteur.Pays = .Dbtr.PstlAdr.Ctry
                ' At most three address lines are kept, in order, in ChampAdresse1 to 3; each is
                ' copied only if the collection is long enough.
                If .Dbtr.PstlAdr.AdrLineCollection.Count > 0 Then Remise.Emetteur.ChampAdresse1 = .Dbtr.PstlAdr.AdrLineCollection(0)
                If .Dbtr.PstlAdr.AdrLineCollection.Count > 1 Then Remise.Emetteur.ChampAdresse2 = .Dbtr.PstlAdr.AdrLineCollection(1)
                If .Dbtr.PstlAdr.AdrLineCollection.Count > 2 Then Remise.Emetteur.ChampAdresse3 = .Dbtr.PstlAdr.AdrLineCollection(2)
                Remise.DomiciliationBancaireEmetteur.IBAN = .DbtrAcct.Id.IBAN.ToUpper
                Remise.DomiciliationBancaireEmetteur.Devise = .DbtrAcct.Ccy
                Remise.DomiciliationBancaireEmetteur.BIC = .DbtrAgt.FinInstnId.BIC
                For Each t As SCTv4.CreditTransferTransactionInformation10 In pmtinf.CdtTrfTxInfCollection
                    Dim Transaction As New TransactionInformation
                    Transaction.DomiciliationBancaireDestinataire.IsSeppableSCT = True
                    Transaction.Reference = t.PmtId.EndToEndId
                    Transaction.DomiciliationBancaireDestinataire.Devise = t.Amt.InstdAmt.Ccy
                    Transaction.Montant = t.Amt.InstdAmt.Value
                    Transaction.DomiciliationBancaireDestinataire.BIC = t.CdtrAgt.FinInstnId.BIC
                    Transaction.Destinataire.Nom = t.Cdtr.Nm
                    ' When present, the creditor account currency replaces the instructed-amount
                    ' currency set above.
                    If Not String.IsNullOrEmpty(t.CdtrAcct.Ccy) Then Transaction.DomiciliationBancaireDestinataire.Devise = t.CdtrAcct.Ccy
                    Transaction.DomiciliationBancaireDestinataire.IBAN = t.CdtrAcct.Id.IBAN.ToUpper
                    ' The economic code needs both a regulatory reporting entry and at least one
                    ' detail in it; only the first detail's code is used.
                    If t.RgltryRptgCollection.Count > 0 AndAlso t.RgltryRptgCollection(0).DtlsCollection.Count > 0 Then Transaction.CodeEco = t.RgltryRptgCollection(0).DtlsCollection(0).Cd
                    ' Only the first unstructured remittance line becomes the label.
                    If t.RmtInf.UstrdCollection.Count > 0 Then Transaction.Libelle = t.RmtInf.UstrdCollection(0)
                    Remise.ListOfTransaction.Add(Transaction)
                Next t
                ' As in v3, one Remise is appended per payment block, after its transactions.
                FichierPivot.ListOfRemise.Add(Remise)
            End With
        Next pmtinf

    End Sub

#End Region

End Class
