' Converts the pivot's remittances into an SCTv3 credit-transfer XML document, merges it with an
' SCTv3 file already at the target path, and can merge an existing SCTv4 file into a new SCTv4
' document. ToSCTv3 checks each remittance and then each of its transactions. Accepted ones become
' payment instructions and transactions; rejected ones are gathered in FichierErreur together with
' their message, which is passed between the checks and the rejection branch through the shared
' strMessageErreur. After the loop, an existing target file is merged through ConcatenationSCTv3,
' header totals are recomputed and the XML is written. The input file is then moved to a backup,
' and any rejects are written to an error file in the CFONB format chosen by the pivot's origin.
Imports System.Xml.Serialization
Imports System.IO
Imports TurboDLL

Partial Public Class Pivot
    Implements IDisposable

#Region " Triage du pivot selon différents paramètres " '*********************************************************************

#End Region

#Region " Variables privées utilisées pendant la génération " '****************************************************************

#End Region


#Region " Conversion Pivot -> SCT " '************************************************************************************************

    ''' <summary>
    ''' Does not throw: every failure, including a rejected pivot or a bad category purpose, is only
    ''' written to the pivot report by the final Catch, so callers must read that report to learn of
    ''' errors.
    ''' </summary>
    Public Sub ToSCTv3(ByVal strFilePath As String, _
            Optional ByVal blnForcerCreationDomBancaireNonSeppable As Boolean = False)
        Try
            AddEntreeRapportPivot("Préparation à la conversion du pivot en SCTv3")
            If ConvertibleToSCT() = False Then
                Throw New Exception("Impossible de convertir ce pivot en SCTv3")
            End If
            ' The indices start at -1 because each loop increments before use, so the first
            ' remittance or transaction gets index 0. _intIndiceOperation counts operations across
            ' all remittances and drives the progress display.
            _intIndiceOperationCourante = -1
            _intIndiceRemiseCourante = -1
            _intIndiceOperation = 0


            Dim doc As New SCTv3.Document
            With doc.pain_001_001_02
                With .GrpHdr
                    ' Creation time is written in an ISO-like layout with a literal T, for example
                    ' 2 hours 5 minutes 9 seconds becomes ...T02:05:09.
                    .CreDtTm = Format(FichierPivot.Entete.DateDeCreation, "yyyy'-'MM'-'ddTHH':'mm':'ss")
                    ' BtchBookg is left at the document's default unless the global batch-booking
                    ' option was explicitly set.
                    If gblnBatchBookingSCT.HasValue Then
                        .BtchBookg = gblnBatchBookingSCT.Value
                    End If
                    ' Provisional value only; NbOfTxs and CtrlSum are recomputed from the kept
                    ' instructions just before serialization.
                    .NbOfTxs = FichierPivot.NombreDeTransaction
                    .CtrlSum = 0
                    .MsgId = FichierPivot.Entete.IdentificationDuMessage
                    .InitgPty.Nm = FichierPivot.Entete.NomEmetteur
                    ' Blank or missing names are replaced so that the name element is never empty;
                    ' the debtor and creditor names follow the same rule.
                    If .InitgPty.Nm Is Nothing OrElse .InitgPty.Nm.Trim = "" Then .InitgPty.Nm = "Non renseigne"

                    ' Only CFONB 240 VMO input carries the sender identification into a private id
                    ' of type VMO, and only when that identification is non-empty.
                    If FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_240_VMO Then
                        If Not FichierPivot.Entete.IdentificationEmetteur Is Nothing AndAlso FichierPivot.Entete.IdentificationEmetteur <> "" Then
                            .InitgPty.Id.PrvtIdCollection.Add(New SCTv3.PersonIdentification3)
                            .InitgPty.Id.PrvtIdCollection.Item(0).OthrId.Id = FichierPivot.Entete.IdentificationEmetteur
                            .InitgPty.Id.PrvtIdCollection.Item(0).OthrId.IdTp = "VMO"
                        End If
                    End If

                    ' Grouping is always MIXD, whatever the number of remittances.
                    .Grpg = SCTv3.Grouping1Code.MIXD
                End With


                For Each Remise As Remise In FichierPivot.ListOfRemise

                    _intIndiceRemiseCourante += 1
                    ' The three checks all run even after one fails, so strMessageErreur ends up
                    ' holding the last failing reason. For example, a non-SEPA sender with a USD
                    ' currency is reported only as "Devise non éligible SEPA".
                    Dim blnPmtInfOK As Boolean = True

                    ' The caller's force flag skips only the SEPA-eligibility check; account
                    ' validity and currency are still enforced.
                    If Remise.DomiciliationBancaireEmetteur.IsSeppableSCT = False AndAlso blnForcerCreationDomBancaireNonSeppable = False Then
                        strMessageErreur = "Emetteur non SEPAble"
                        blnPmtInfOK = False
                    End If
                    If Not General.isNumeroCompteValide(Remise.DomiciliationBancaireEmetteur.BBAN) Then
                        strMessageErreur = "Numéro de compte non valide"
                        blnPmtInfOK = False
                    End If
                    ' An empty currency is accepted as well as EUR.
                    If Not Remise.DeviseTransfert = "EUR" AndAlso Not Remise.DeviseTransfert = "" Then
                        strMessageErreur = "Devise non éligible SEPA"
                        blnPmtInfOK = False
                    End If

                    If blnPmtInfOK = True Then
                        ' Reset for each accepted remittance, so that the first rejected
                        ' transaction of this remittance creates a new error remittance while
                        ' later ones are appended to it.
                        _intNbTransactionErreur = 0
                        Dim pii As New SCTv3.PaymentInstructionInformation1
                        With pii
                            If gblnHighPriority = True Then .PmtTpInf.InstrPrty = SCTv3.Priority2Code.HIGH
                            ' Enum.Parse throws when the configured category purpose is not a
                            ' member name of the code enum; the outer Catch then reports the whole
                            ' conversion as failed.
                            If IsEmpty(General.gstrCategoryPurpose, True) = False Then .PmtTpInf.CtgyPurp = CType(System.Enum.Parse(.PmtTpInf.CtgyPurp.GetType, gstrCategoryPurpose), SCTv3.PaymentCategoryPurpose1Code)
                            .PmtMtd = SCTv3.PaymentMethod3Code.TRF
                            If IsEmpty(General.gstrChargeBearer, True) = False Then
                                ' CRED maps to SLEV, the same as SLEV itself; any other value
                                ' leaves ChrgBr unset.
                                Select Case General.gstrChargeBearer.ToUpper
                                    Case "CRED" 'Credité
                                        .ChrgBr = SCTv3.ChargeBearerType1Code.SLEV
                                    Case "DEBT" 'Débité
                                        .ChrgBr = SCTv3.ChargeBearerType1Code.DEBT
                                    Case "CHAR" 'Partagé
                                        .ChrgBr = SCTv3.ChargeBearerType1Code.SHAR
                                    Case "SLEV"
                                        .ChrgBr = SCTv3.ChargeBearerType1Code.SLEV
                                End Select
                            End If
                            If IsEmpty(Remise.Reference, True) Then
                                .PmtInfId = "REF " & _intIndiceRemiseCourante
                            Else
                                .PmtInfId = Remise.Reference
                            End If

                            ' An unset execution date equals Nothing (the default Date), so
                            ' today's date is used instead.
                            If Remise.DateExecution <> Nothing Then
                                .ReqdExctnDt = Format(Remise.DateExecution, "yyyy'-'MM'-'dd")
                            Else
                                .ReqdExctnDt = Format(Now, "yyyy'-'MM'-'dd")
                            End If
                            .Dbtr.Nm = Remise.Emetteur.Nom
                            If .Dbtr.Nm Is Nothing OrElse .Dbtr.Nm.Trim = "" Then .Dbtr.Nm = "Non renseigne"
                            If Remise.Emetteur.Pays <> "" Then .Dbtr.PstlAdr.Ctry = Remise.Emetteur.Pays
                            ' The IBAN is uppercased and written without further checks; only the
                            ' BBAN was validated above.
                            .DbtrAcct.Id.IBAN = Remise.DomiciliationBancaireEmetteur.IBAN.ToUpper
                            .DbtrAgt.FinInstnId.BIC = Remise.DomiciliationBancaireEmetteur.BIC
                            .PmtTpInf.SvcLvl.Cd = SCTv3.ServiceLevel1Code.SEPA

                            _intIndiceOperationCourante = -1
                            For Each CurrentTransaction As TransactionInformation In Remise.ListOfTransaction
                                _intIndiceOperationCourante += 1

                                ' As for remittances, every check runs and the last failing one
                                ' sets the message. LibErreur codes 07 and 06 reject the
                                ' transaction even when the accounts are valid.
                                Dim blnCdtTrfTxInflOK As Boolean = True
                                If Not CurrentTransaction.DomiciliationBancaireDestinataire.Devise = "EUR" AndAlso Not CurrentTransaction.DomiciliationBancaireDestinataire.Devise = "" Then
                                    strMessageErreur = "Devise non éligible SEPA"
                                    blnCdtTrfTxInflOK = False
                                End If
                                If CurrentTransaction.DomiciliationBancaireDestinataire.IsSeppableSCT = False AndAlso blnForcerCreationDomBancaireNonSeppable = False Then
                                    strMessageErreur = "Bénéficiaire non SEPAble"
                                    blnCdtTrfTxInflOK = False
                                End If
                                If CurrentTransaction.LibErreur = "07" Then
                                    strMessageErreur = "Présence d'infos complémentaires"
                                    blnCdtTrfTxInflOK = False
                                End If
                                If CurrentTransaction.LibErreur = "06" Then
                                    strMessageErreur = "Présence d'une banque intermédiaire"
                                    blnCdtTrfTxInflOK = False
                                End If
                                If Not General.isNumeroCompteValide(CurrentTransaction.DomiciliationBancaireDestinataire.BBAN) Then
                                    strMessageErreur = "Numéro de compte bénéficiaire non valide"
                                    blnCdtTrfTxInflOK = False
                                End If

                                If blnCdtTrfTxInflOK = True Then
                                    Dim ctti As New SCTv3.CreditTransferTransactionInformation1
                                    With ctti
                                        ' The global counter rises only for accepted transactions
                                        ' and is appended to InstrId to keep it distinct. For
                                        ' example, reference "AB 12" with counter 7 gives
                                        ' EndToEndId "AB 12" and InstrId "AB12-7", passed through
                                        ' CutString with a limit of 35.
                                        GCompteurEndToEndId += 1
                                        If IsEmpty(CurrentTransaction.Reference, True) = False Then
                                            .PmtId.EndToEndId = CurrentTransaction.Reference
                                            .PmtId.InstrId = TurboDLL.General.CutString(Replace(CurrentTransaction.Reference, " ", "") & "-" & GCompteurEndToEndId, 35)
                                        ElseIf IsEmpty(CurrentTransaction.Libelle, True) = False Then
                                            .PmtId.EndToEndId = Trim(TurboDLL.General.CutString(CurrentTransaction.Libelle, 35))
                                            .PmtId.InstrId = TurboDLL.General.CutString(Replace(CurrentTransaction.Libelle, " ", "") & "-" & GCompteurEndToEndId, 35)
                                        Else
                                            ' In this branch InstrId is not set; only the
                                            ' timestamp-based EndToEndId is filled.
                                            .PmtId.EndToEndId = "TR " & General.GetHorodatage(True, True)
                                        End If
                                        .Amt.InstdAmt.Value = CurrentTransaction.Montant
                                        .Amt.InstdAmt.Ccy = CurrentTransaction.DomiciliationBancaireDestinataire.Devise
                                        ' A missing or blank destination currency is written as
                                        ' EUR, matching the check above that lets empty currencies
                                        ' through.
                                        If CurrentTransaction.DomiciliationBancaireDestinataire.Devise Is Nothing OrElse CurrentTransaction.DomiciliationBancaireDestinataire.Devise.Trim = "" Then .Amt.InstdAmt.Ccy = "EUR"
                                        .Cdtr.Nm = CurrentTransaction.Destinataire.Nom
                                        If .Cdtr.Nm Is Nothing OrElse .Cdtr.Nm.Trim = "" Then .Cdtr.Nm = "Non renseigne"
                                        .CdtrAcct.Id.IBAN = CurrentTransaction.DomiciliationBancaireDestinataire.IBAN.ToUpper
                                        .CdtrAgt.FinInstnId.BIC = CurrentTransaction.DomiciliationBancaireDestinataire.BIC
                                        ' Regulatory reporting is added only when an economic code
                                        ' exists; it always reuses the transaction amount in EUR.
                                        If CurrentTransaction.CodeEco <> "" Then
                                            Dim rr As New SCTv3.RegulatoryReporting2
                                            rr.RgltryDtls.Amt.Ccy = "EUR"
                                            rr.RgltryDtls.Amt.Value = CurrentTransaction.Montant
                                            rr.RgltryDtls.Cd = CurrentTransaction.CodeEco
                                            .RgltryRptgCollection.Add(rr)
                                        End If
                                        If CurrentTransaction.Libelle <> "" Then
                                            Dim ri As New SCTv3.RemittanceInformation1
                                            ri.UstrdCollection.Add(CurrentTransaction.Libelle)
                                            .RmtInf = ri
                                        End If
                                    End With
                                    pii.CdtTrfTxInfCollection.Add(ctti)
                                    ' Convertit marks transactions that made it into the XML;
                                    ' rejected ones keep their flag unchanged.
                                    CurrentTransaction.Convertit = True

                                Else 'Erreur de conversion d'opération
                                    ' The message is cleared after use so the next item does not
                                    ' inherit it.
                                    CurrentTransaction.Messages.Add(strMessageErreur)
                                    strMessageErreur = String.Empty
                                    ' The error file is created lazily, on the first reject of the
                                    ' whole run, with a copy of the pivot header and the same
                                    ' origin type so it can be written back in that format.
                                    If FichierErreur Is Nothing Then
                                        FichierErreur = New Fichier
                                        FichierErreur.Entete = FichierPivot.Entete.Copy
                                        FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                                    End If
                                    If _intNbTransactionErreur = 0 Then
                                        Dim r As New Remise
                                        r.DateExecution = Remise.DateExecution
                                        r.DateRemise = Remise.DateRemise
                                        r.DomiciliationBancaireEmetteur = Remise.DomiciliationBancaireEmetteur
                                        r.Reference = Remise.Reference
                                        r.Emetteur = Remise.Emetteur
                                        r.DeviseTransfert = Remise.DeviseTransfert
                                        r.LigneRemise03 = Remise.LigneRemise03
                                        FichierErreur.ListOfRemise.Add(r)
                                    End If
                                    _intNbTransactionErreur += 1
                                    FichierErreur.ListOfRemise(FichierErreur.ListOfRemise.Count - 1).ListOfTransaction.Add(CurrentTransaction)
                                End If
                                ' Counted for accepted and rejected transactions alike, so
                                ' progress reaches the total operation count.
                                _intIndiceOperation += 1
                                UpdateInformationAvancement(FichierPivot.ListOfRemise.Count, _intIndiceRemiseCourante + 1, Remise.ListOfTransaction.Count, _intIndiceOperationCourante + 1, _intNbOperationTotal, _intIndiceOperation, False)
                            Next
                        End With
                        ' An instruction with all its transactions rejected is dropped, so it does
                        ' not appear as an empty payment block.
                        If pii.CdtTrfTxInfCollection.Count > 0 Then .PmtInfCollection.Add(pii)

                    Else 'Erreur de conversion de remise
                        ' A rejected remittance skips all its transactions at once, keeping the
                        ' global operation index in line with the total.
                        _intIndiceOperation += Remise.ListOfTransaction.Count
                        UpdateInformationAvancement(FichierPivot.ListOfRemise.Count, _intIndiceRemiseCourante + 1, Remise.ListOfTransaction.Count, 1, _intNbOperationTotal, _intIndiceOperation, False)
                        Remise.Messages.Add(strMessageErreur)
                        strMessageErreur = String.Empty
                        If FichierErreur Is Nothing Then
                            FichierErreur = New Fichier
                            FichierErreur.Entete = FichierPivot.Entete.Copy
                            FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                        End If
                        ' The rejected remittance object itself, with all its transactions, goes
                        ' into the error file rather than a copy.
                        FichierErreur.ListOfRemise.Add(Remise)
                    End If
                Next


            End With
            ' The indices are reset so that the final progress update no longer refers to a
            ' remittance or operation.
            _intIndiceOperationCourante = -1
            _intIndiceRemiseCourante = -1
            UpdateInformationAvancement("Génération du résultat", True)

            ' With no accepted instruction, nothing is written: an existing target file stays
            ' untouched and CheminFichierDerniereGeneration is not updated.
            If doc.pain_001_001_02.PmtInfCollection.Count > 0 Then
                ' When the target exists, its instructions are appended to this document. If that
                ' fails, ConcatenationSCTv3 throws, control jumps to the outer Catch, and the
                ' existing file is not overwritten.
                If File.Exists(strFilePath) Then
                    Me.ConcatenationSCTv3(doc, strFilePath)
                End If
                'Deja traité au niveau de la remise, On ne traite pas le cas ou plusieurs remises sont regroupées dans un même fichier 
                doc.pain_001_001_02.GrpHdr.CtrlSum = 0
                ' Totals are rebuilt from every instruction, including the appended ones, so the
                ' header totals set during the merge are replaced. For example, instructions of 2
                ' and 3 transactions of 10.00 each give NbOfTxs 5 and CtrlSum 50.00.
                doc.pain_001_001_02.GrpHdr.NbOfTxs = 0
                Dim intNbNewRemise As Integer = 0
                For Each pii As SCTv3.PaymentInstructionInformation1 In doc.pain_001_001_02.PmtInfCollection
                    ' Each instruction id becomes the old id passed through CutString with 29,
                    ' right-padded with spaces to 29 characters, followed by its 1-based position
                    ' on five digits. For example, "REF 0" becomes "REF 0", then 24 spaces, then
                    ' "00001". This renumbering also covers the instructions read from the
                    ' existing file.
                    Dim s As String = TurboDLL.General.CutString(pii.PmtInfId, 29).PadRight(29, " ")
                    Dim i As Integer = intNbNewRemise + 1
                    Dim b As String = s & i.ToString.PadLeft(5, "0")
                    pii.PmtInfId = b
                    intNbNewRemise += 1

                    With doc.pain_001_001_02.GrpHdr
                        .NbOfTxs += pii.CdtTrfTxInfCollection.Count
                    End With

                    For Each ctti As SCTv3.CreditTransferTransactionInformation1 In pii.CdtTrfTxInfCollection
                        'Cumul total remises Controle FICHIER complet
                        doc.pain_001_001_02.GrpHdr.CtrlSum += ctti.Amt.InstdAmt.Value
                    Next
                Next

                ' The file is overwritten with the merged document, using the XmlSerializer layout
                ' of SCTv3.Document.
                Dim sr As New StreamWriter(strFilePath)
                Dim xs As New XmlSerializer(doc.GetType)
                xs.Serialize(sr, doc)
                sr.Close()
                FichierPivot.Entete.CheminFichierDerniereGeneration = strFilePath
            End If

            ' VMO input is never moved; other input files are moved to a backup only after the XML
            ' step, whether or not anything was written.
            If File.Exists(FichierPivot.Entete.CheminFichierOrigine) AndAlso FichierPivot.TypeOrigine <> General.FormatDeFichierEnEntree.CFONB_240_VMO Then
                ' Le fichier en entrée est déplacé vers un fichier de sauvegarde.

                Try
                    ' The backup defaults to the input path plus .BAK; the check on the next line
                    ' prevents moving the file onto itself.
                    If IsEmpty(gstrFileBak, True) Then gstrFileBak = FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                    If gstrFileBak <> FichierPivot.Entete.CheminFichierOrigine Then
                        If File.Exists(gstrFileBak) Then File.Delete(gstrFileBak)
                        File.Move(FichierPivot.Entete.CheminFichierOrigine, gstrFileBak)
                        General.TestSuppressionFichierBak()
                    End If
                Catch ex As Exception
                    ' A backup failure is only reported and does not stop the error-file step
                    ' below.
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du backup du fichier d'entrée : " & If(gblnDebug, ex.ToString, ex.Message))
                End Try
            End If

            If FichierErreur IsNot Nothing Then
                ' When no error path is configured, the error file is named after the input path,
                ' or the output path when there is no input path. The name adds an underscore, the
                ' short date with its slashes turned into underscores, and .ERR, so separate days
                ' do not overwrite each other.
                gblnErreurDetectee = True

                'Pour éviter d'écraser un fichier CFONB existant lorsque l'on veut lancer le convertisseur le même jour plusieurs fois sur la même remise
                If IsEmpty(gstrFileErr, True) Then gstrFileErr = IIf(FichierPivot.Entete.CheminFichierOrigine Is Nothing OrElse FichierPivot.Entete.CheminFichierOrigine.Trim = "", strFilePath, FichierPivot.Entete.CheminFichierOrigine).ToString & "_" & Now.ToShortDateString.Replace("/", "_") & ".ERR"


                ' The error file is written in the input's own CFONB format: 320 European
                ' transfers and 240 VMO have their own writers, and every other origin is written
                ' as CFONB 160.
                If FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens Then
                    ToCFONB_320_Virements(gstrFileErr, True)
                ElseIf FichierPivot.TypeOrigine = General.FormatDeFichierEnEntree.CFONB_240_VMO Then
                    ToCFONB_240_VMO(gstrFileErr, True)
                Else
                    ToCFONB_160_Virements(gstrFileErr, True)
                End If
                FichierErreur.Entete.CheminFichierDerniereGeneration = gstrFileErr
                System.IO.File.SetAttributes(gstrFileErr, IO.FileAttributes.ReparsePoint)
                AddEntreeRapportPivot("Erreur(s) lors de la conversion")
            Else
                AddEntreeRapportPivot("La conversion s'est bien déroulée")
            End If
        Catch ex As Exception
            ' Any exception, including the one rethrown by the merge, ends here, so later steps
            ' such as the backup and the error file are skipped.
            AddEntreeRapportPivot("Erreur lors de la génération du SCT : " & If(gblnDebug, ex.ToString, ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' The sctV4NewDoc parameter is updated in place: the existing file's instructions are added to
    ''' it, and its header totals are then rebuilt from all instructions.
    ''' </summary>
    Public Sub ConcatenationSCTv4(ByRef sctV4NewDoc As SCTv4.Document, ByVal strExistingFilePath As String)

        ' Concaténation du xml, modifier le nombre de transaction et le montant total de contrôle

        ' Tmp est un SCTv4.Document qui portera les différentes remises du XML en cours de traitement (si elles existent)

        Try

            ' Tmp récupère les données du XML recherché
            Dim tmp As New SCTv4.Document
            ' The Using block closes the reader even when deserialization throws.
            Using sr As New IO.StreamReader(strExistingFilePath)

                Dim s3 As New XmlSerializer(tmp.GetType)
                tmp = CType(s3.Deserialize(sr), SCTv4.Document)
            End Using

            ' Copie de toutes les remises du fichier XML déjà existant dans le fichier SCT en cours de traitement
            For Each pii4 As SCTv4.PaymentInstructionInformation3 In tmp.CstmrCdtTrfInitn.PmtInfCollection
                ' The instructions are moved from the deserialized document into the new one,
                ' after the new document's own instructions.
                sctV4NewDoc.CstmrCdtTrfInitn.PmtInfCollection.Add(pii4)
            Next

        Catch ex As Exception
            ' Thrown again, so the caller does not overwrite the existing file.
            AddEntreeRapportPivot("Problème lors de la concaténation avec le fichier existant : " & If(gblnDebug, ex.ToString, ex.Message))
            Throw
        End Try

        ' Récupération des montants et des nombres de transaction
        Dim intNbTxTotal As Integer = 0
        ' Unlike the SCTv3 merge, which adds the two header totals, here the totals are summed
        ' from each instruction's own CtrlSum and NbOfTxs. For example, a new instruction of 100
        ' and 2 transactions plus an existing one of 50 and 1 gives 150 and 3.
        Dim decCtrlSumTotal As Decimal = 0


        ' Calcul du montant de contrôle total et du nombre total de transaction
        For Each pii4 As SCTv4.PaymentInstructionInformation3 In sctV4NewDoc.CstmrCdtTrfInitn.PmtInfCollection
            decCtrlSumTotal += pii4.CtrlSum
            intNbTxTotal += pii4.NbOfTxs
        Next

        ' Montant de controle total du fichier
        sctV4NewDoc.CstmrCdtTrfInitn.GrpHdr.CtrlSum = decCtrlSumTotal

        'Fixing the total nb of transactions
        sctV4NewDoc.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = intNbTxTotal.ToString

    End Sub
    ''' <summary>
    ''' Appends the instructions of an existing SCTv3 file and adds its header totals to the new
    ''' document. On failure the error is reported and thrown again, so the caller does not overwrite
    ''' the existing file.
    ''' </summary>
    Public Sub ConcatenationSCTv3(ByRef sctV3NewDoc As SCTv3.Document, ByVal strExistingFilePath As String)

        ' Concaténation du xml, modifier le nombre de transaction et le montant total de contrôle

        ' Tmp est un SCTv3.Document qui portera les différentes remises du XML en cours de traitement (si elles existent)

        Try

            ' Tmp récupère les données du XML recherché
            Dim tmp As New SCTv3.Document
            ' The existing file must deserialize as SCTv3.Document; a different layout makes
            ' Deserialize throw, and the rethrow below reaches the caller.
            Using sr As New StreamReader(strExistingFilePath)

                Dim s3 As New XmlSerializer(tmp.GetType)
                tmp = CType(s3.Deserialize(sr), SCTv3.Document)
            End Using


            ' Copie de toutes les remises du fichier XML déjà existant dans le fichier SCT en cours de traitement
            For Each pii3 As SCTv3.PaymentInstructionInformation1 In tmp.pain_001_001_02.PmtInfCollection
                ' The existing instructions are placed after the new document's own instructions,
                ' so later renumbering gives them the higher positions.
                sctV3NewDoc.pain_001_001_02.PmtInfCollection.Add(pii3)
            Next

            ' Mise à jour des données de tête ( Montant de controle et nombre de transaction TOTAUX )
            sctV3NewDoc.pain_001_001_02.GrpHdr.CtrlSum += tmp.pain_001_001_02.GrpHdr.CtrlSum
            ' NbOfTxs is held as text, so both header counts are parsed; a non-numeric value
            ' throws and is rethrown like any other merge failure.
            sctV3NewDoc.pain_001_001_02.GrpHdr.NbOfTxs = Integer.Parse(sctV3NewDoc.pain_001_001_02.GrpHdr.NbOfTxs) + Integer.Parse(tmp.pain_001_001_02.GrpHdr.NbOfTxs)

        Catch ex As Exception
            AddEntreeRapportPivot("Problème lors de la concaténation avec le fichier existant : " & If(gblnDebug, ex.ToString, ex.Message))
            Throw
        End Try

    End Sub

#End Region

End Class
