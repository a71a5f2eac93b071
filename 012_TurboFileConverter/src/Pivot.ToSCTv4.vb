' Turns the in-memory pivot into a SEPA credit transfer XML file in the SCTv4 schema, or passes it
' to the writer for its original input format. ToSCTv4 goes through each remise and each of its
' transactions and checks them. It builds one payment information block per remise that passes,
' and moves rejected remises and transactions into FichierErreur. That file is then written as an
' .ERR file in a CFONB layout. Position counters, the pending error message and several global
' settings are shared across these steps, and they are reset at the start and end of each
' conversion. Once every remise has been processed, block identifiers and totals are recomputed,
' the XML is serialized, and the original input file is moved to a backup path.
Imports System.Xml.Serialization
Imports System.IO
Imports TurboDLL
Imports TurboFileConverter.General
Imports ADODB
Imports TurboDLL.ImportExcelWriter

Partial Public Class Pivot : Implements IDisposable

#Region "Declarations des variables privees"

#End Region

#Region "Methodes publiques"
    ''' <summary>
    ''' Conversion du pivot dans le format d'origine du fichier
    ''' </summary>
    ''' <param name="strFilePath">chemin du fichier d'enregistrement</param>
    ''' <remarks></remarks>
    Public Sub ToTypeOrigine(ByVal strFilePath As String,
                             Optional ByVal blnForcerCreationDomBancaireNonSeppable As Boolean = False)

        ' With no pivot loaded, nothing is written and no error is reported.
        If FichierPivot Is Nothing Then Exit Sub

        ' Dispatches on the format the pivot was read from. Enum values not listed here fall
        ' through and produce no output.
        Select Case FichierPivot.TypeOrigine
            Case FormatDeFichierEnEntree.CFONB_320_VirementEuropéens
                ' A pivot read from CFONB 320 is not written back in its own format here.
                Exit Sub
            Case FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                Me.ToCFONB_160_Virements_Treso(strFilePath)
            Case FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires
                Me.ToCFONB_160_Virements(strFilePath, False)
            Case FormatDeFichierEnEntree.CFONB_240_VMO
                Me.ToCFONB_240_VMO(strFilePath, False)
            Case FormatDeFichierEnEntree.SEPA_SCTv3
                Me.ToSCTv3(strFilePath, blnForcerCreationDomBancaireNonSeppable)
            Case FormatDeFichierEnEntree.SEPA_SCTv4
                Me.ToSCTv4(strFilePath, blnForcerCreationDomBancaireNonSeppable)
        End Select

    End Sub


    ''' <summary>
    ''' Any failure inside is caught by the outer handler and only reported through
    ''' AddEntreeRapportPivot, so callers never receive an exception.
    ''' </summary>
    Public Sub ToSCTv4(ByVal strFilePath As String, Optional ByVal blnForcerCreationDomBancaireNonSeppable As Boolean = False)
        'Conversion du pivot en SCT
        Dim S As StreamWriter

        Try

            AddEntreeRapportPivot("Préparation à la conversion du pivot en SCT")

            ' The exception raised here is caught at the end of the method and reported, so a
            ' non-convertible pivot produces no output file.
            If Me.ConvertibleToSCT = False Then
                Throw New Exception("Impossible de convertir ce pivot en SCT")
            End If

            ' The indices start at -1 so that the first increment in each loop gives 0.
            ' _intIndiceOperation counts operations across all remises and drives the overall
            ' progress.
            Me._intIndiceOperationCourante = -1
            Me._intIndiceRemiseCourante = -1

            Me._intIndiceOperation = 0

            Dim doc As New SCTv4.Document

            ' The dashes and colons are quoted literals and T is not a format specifier, so the
            ' result has the form year-month-day, T, then hours:minutes:seconds.
            doc.CstmrCdtTrfInitn.GrpHdr.CreDtTm = Format(Me.FichierPivot.Entete.DateDeCreation, "yyyy'-'MM'-'ddTHH':'mm':'ss")
            ' These group header totals are provisional. They are overwritten after the loop
            ' whenever at least one payment block is kept.
            doc.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = Me.FichierPivot.NombreDeTransaction
            doc.CstmrCdtTrfInitn.GrpHdr.CtrlSum = 0
            doc.CstmrCdtTrfInitn.GrpHdr.MsgId = Me.FichierPivot.Entete.IdentificationDuMessage
            doc.CstmrCdtTrfInitn.GrpHdr.InitgPty.Nm = Me.FichierPivot.Entete.NomEmetteur

            ' The issuer identifier is only copied into the initiating party for pivots that came
            ' from CFONB 240 VMO.
            If Me.FichierPivot.TypeOrigine = FormatDeFichierEnEntree.CFONB_240_VMO Then
                If Not Me.FichierPivot.Entete.IdentificationEmetteur Is Nothing AndAlso Me.FichierPivot.Entete.IdentificationEmetteur <> "" Then
                    doc.CstmrCdtTrfInitn.GrpHdr.InitgPty.Id.PrvtId.OthrCollection.Add.Id = Me.FichierPivot.Entete.IdentificationEmetteur
                End If
            End If

            For Each [rem] In Me.FichierPivot.ListOfRemise

                Me._intIndiceRemiseCourante += 1

                ' Despite its name, True means the remise passed every check so far. Each failing
                ' check sets it to False and overwrites strMessageErreur, so the last failing
                ' check decides the message.
                Dim blnErreurDetectee As Boolean = True

                If [rem].DomiciliationBancaireEmetteur.IsSeppableSCT = False AndAlso blnForcerCreationDomBancaireNonSeppable = False Then
                    blnErreurDetectee = False
                    Me.strMessageErreur = "Emetteur non SEPAble"
                End If

                If Not isNumeroCompteValide([rem].DomiciliationBancaireEmetteur.BBAN) Then
                    blnErreurDetectee = False
                    Me.strMessageErreur = "Numéro de compte émetteur invalide"
                End If

                ' An empty currency is treated as euro and accepted.
                If [rem].DeviseTransfert <> "EUR" AndAlso [rem].DeviseTransfert <> "" Then
                    Me.strMessageErreur = "Devise non éligible SEPA"
                    blnErreurDetectee = False
                End If

                If blnErreurDetectee Then

                    ' Resets the per-remise count of rejected transactions. The first rejection of
                    ' this remise uses it to open a new error remise.
                    Me._intNbTransactionErreur = 0

                    Dim pIof As New SCTv4.PaymentInstructionInformation3


                    With pIof

                        ' The global is matched case-insensitively against the four codes. An
                        ' unknown value leaves ChrgBr untouched here, and the SLEV default further
                        ' down does not apply because the global is not empty.
                        If IsEmpty(gstrChargeBearer, True) = False Then
                            Select Case gstrChargeBearer.ToUpper
                                Case "CRED"
                                    .ChrgBr = SCTv4.ChargeBearerType1Code.CRED
                                Case "DEBT"
                                    .ChrgBr = SCTv4.ChargeBearerType1Code.DEBT
                                Case "SHAR"
                                    .ChrgBr = SCTv4.ChargeBearerType1Code.SHAR
                                Case "SLEV"
                                    .ChrgBr = SCTv4.ChargeBearerType1Code.SLEV
                            End Select
                        End If


                        If gblnHighPriority = True Then
                            .PmtTpInf.InstrPrty = SCTv4.Priority2Code.HIGH
                        End If

                        If IsEmpty(gstrCategoryPurpose, True) = False Then
                            .PmtTpInf.CtgyPurp.Cd = gstrCategoryPurpose
                        End If

                        ' A category purpose containing TREA forces shared charges and removes the
                        ' service level, which also makes the SEPA service level assignment below
                        ' skip.
                        If gstrCategoryPurpose.Contains("TREA") Then
                            .ChrgBr = SCTv4.ChargeBearerType1Code.SHAR
                            .PmtTpInf.SvcLvl = Nothing
                        End If

                        ' Without a reference the remise is named from its zero-based index, for
                        ' example "REF 0". All identifiers are rewritten after the loop anyway.
                        If [rem].Reference.Trim <> "" Then
                            .PmtInfId = [rem].Reference
                        Else
                            .PmtInfId = "REF " & Me._intIndiceRemiseCourante
                        End If

                        .PmtMtd = SCTv4.PaymentMethod3Code.TRF

                        ' BtchBookg is only set when the global nullable has a value. Otherwise it
                        ' keeps whatever default the class gives it.
                        If gblnBatchBookingSCT.HasValue = True Then
                            .BtchBookg = gblnBatchBookingSCT.Value
                        End If

                        ' Provisional: this counts rejected transactions too. It is corrected to
                        ' the number actually kept once all remises are done.
                        .NbOfTxs = [rem].ListOfTransaction.Count

                        .CtrlSum = 0

                        ' An unset date equals Nothing, in which case today's date is used as the
                        ' requested execution date.
                        If [rem].DateExecution <> Nothing Then
                            .ReqdExctnDt = Format([rem].DateExecution, "yyyy'-'MM'-'dd")
                        Else
                            .ReqdExctnDt = Format(Now, "yyyy'-'MM'-'dd")
                        End If

                        .Dbtr.Nm = [rem].Emetteur.Nom

                        If .Dbtr.Nm Is Nothing OrElse .Dbtr.Nm.Trim = "" Then
                            .Dbtr.Nm = "Non renseigne"
                        End If

                        If [rem].Emetteur.Pays <> "" Then
                            .Dbtr.PstlAdr.Ctry = [rem].Emetteur.Pays
                        End If

                        ' Each address part goes into its own line only when it is non-empty.
                        ' Postal code and city share one line, joined by a space and trimmed, so a
                        ' code with an empty city gives just the code.
                        If [rem].Emetteur.ChampAdresse1 <> "" Then .Dbtr.PstlAdr.AdrLineCollection.Add([rem].Emetteur.ChampAdresse1)
                        If [rem].Emetteur.ChampAdresse2 <> "" Then .Dbtr.PstlAdr.AdrLineCollection.Add([rem].Emetteur.ChampAdresse2)
                        If [rem].Emetteur.ChampAdresse3 <> "" Then .Dbtr.PstlAdr.AdrLineCollection.Add([rem].Emetteur.ChampAdresse3)
                        If [rem].Emetteur.CodePostal <> "" OrElse [rem].Emetteur.Ville <> "" Then
                            .Dbtr.PstlAdr.AdrLineCollection.Add(Trim([rem].Emetteur.CodePostal & " " & [rem].Emetteur.Ville))
                        End If

                        If .PmtTpInf.SvcLvl IsNot Nothing Then
                            .PmtTpInf.SvcLvl.Cd = "SEPA"
                        End If
                        .DbtrAcct.Id.IBAN = [rem].DomiciliationBancaireEmetteur.IBAN.ToUpper

                        ' The debtor account currency is only filled, as EUR, when the
                        ' domiciliation has none. A non-empty domiciliation currency is not
                        ' copied.
                        If [rem].DomiciliationBancaireEmetteur.Devise Is Nothing OrElse [rem].DomiciliationBancaireEmetteur.Devise.Trim = "" Then
                            .DbtrAcct.Ccy = "EUR"
                        End If

                        .DbtrAgt.FinInstnId.BIC = [rem].DomiciliationBancaireEmetteur.BIC

                        ' SLEV is the default charge bearer when no global is set, unless the TREA
                        ' rule above already chose SHAR.
                        If IsEmpty(gstrChargeBearer, True) AndAlso Not gstrCategoryPurpose.Contains("TREA") Then
                            .ChrgBr = SCTv4.ChargeBearerType1Code.SLEV
                        End If

                        Me._intIndiceOperationCourante = -1

                        For Each ope In [rem].ListOfTransaction

                            Me._intIndiceOperationCourante += 1

                            ' Same convention as the remise flag: True means the transaction is
                            ' accepted. The last failing check supplies the message.
                            Dim blnErreurDetecteeOp As Boolean = True

                            If ope.DomiciliationBancaireDestinataire.Devise <> "EUR" AndAlso ope.DomiciliationBancaireDestinataire.Devise <> "" Then
                                Me.strMessageErreur = "Devise non éligible SEPA"
                                blnErreurDetecteeOp = False
                            End If

                            If ope.DomiciliationBancaireDestinataire.IsSeppableSCT = False AndAlso blnForcerCreationDomBancaireNonSeppable = False Then
                                Me.strMessageErreur = "Compte bénéficiaire non SEPAble"
                                blnErreurDetecteeOp = False
                            End If

                            If ope.LibErreur = "07" Then
                                Me.strMessageErreur = "Présence d'infos complémentaires"
                                blnErreurDetecteeOp = False
                            End If

                            If ope.LibErreur = "06" Then
                                Me.strMessageErreur = "Présence d'une banque intermédiaire"
                                blnErreurDetecteeOp = False
                            End If

                            If Not isNumeroCompteValide(ope.DomiciliationBancaireDestinataire.BBAN) Then
                                Me.strMessageErreur = "Numéro de compte bénéficiaire invalide"
                                blnErreurDetecteeOp = False
                            End If

                            If blnErreurDetecteeOp Then

                                Dim c As New SCTv4.CreditTransferTransactionInformation10

                                With c

                                    ' The global counter rises once per accepted transaction and
                                    ' gives InstrId a suffix that differs between transactions
                                    ' sharing a reference or label.
                                    GCompteurEndToEndId += 1

                                    If ope.Reference.Trim <> "" Then
                                        .PmtId.EndToEndId = ope.Reference
                                        ' Spaces are removed before the counter is appended. For
                                        ' example, reference "AB 12" with counter 7 gives
                                        ' "AB12-7", cut to 35 characters. EndToEndId keeps the
                                        ' reference as it is.
                                        .PmtId.InstrId = CutString(Replace(ope.Reference, " ", "") & "-" & GCompteurEndToEndId, 35)
                                    Else
                                        If ope.Libelle.Trim <> "" Then
                                            .PmtId.EndToEndId = Trim(CutString(ope.Libelle, 35))
                                            .PmtId.InstrId = CutString(Replace(ope.Libelle, " ", "") & "-" & GCompteurEndToEndId, 35)
                                        Else
                                            ' Here only EndToEndId is set, from a timestamp.
                                            ' InstrId stays unset.
                                            .PmtId.EndToEndId = "TR " & General.GetHorodatage(True, True)
                                        End If
                                    End If

                                    .Amt.InstdAmt.Ccy = ope.DomiciliationBancaireDestinataire.Devise

                                    ' An empty beneficiary currency is sent as EUR, matching the
                                    ' earlier check that accepts an empty currency.
                                    If ope.DomiciliationBancaireDestinataire.Devise Is Nothing OrElse ope.DomiciliationBancaireDestinataire.Devise.Trim = "" Then
                                        .Amt.InstdAmt.Ccy = "EUR"
                                    End If

                                    .Amt.InstdAmt.Value = ope.Montant

                                    .CdtrAgt.FinInstnId.BIC = ope.DomiciliationBancaireDestinataire.BIC

                                    .Cdtr.Nm = ope.Destinataire.Nom

                                    If .Cdtr.Nm Is Nothing OrElse .Cdtr.Nm.Trim = "" Then
                                        .Cdtr.Nm = "Non renseigne"
                                    End If

                                    .CdtrAcct.Id.IBAN = ope.DomiciliationBancaireDestinataire.IBAN.ToUpper

                                    ' A regulatory reporting entry is added only when an economic
                                    ' code exists. It repeats the transfer amount and currency,
                                    ' with the same EUR fallback.
                                    If ope.CodeEco <> "" Then
                                        Dim rr As New SCTv4.RegulatoryReporting3
                                        Dim srr As New SCTv4.StructuredRegulatoryReporting3

                                        srr.Cd = ope.CodeEco
                                        srr.Amt.Ccy = ope.DomiciliationBancaireDestinataire.Devise

                                        If ope.DomiciliationBancaireDestinataire.Devise Is Nothing OrElse ope.DomiciliationBancaireDestinataire.Devise.Trim = "" Then
                                            srr.Amt.Ccy = "EUR"
                                        End If

                                        srr.Amt.Value = ope.Montant
                                        rr.DtlsCollection.Add(srr)
                                        .RgltryRptgCollection.Add(rr)
                                    End If

                                    ' The label becomes the single unstructured remittance line.
                                    If ope.Libelle <> "" Then
                                        Dim rmtInf As New SCTv4.RemittanceInformation5
                                        rmtInf.UstrdCollection.Add(ope.Libelle)
                                        .RmtInf = rmtInf
                                    End If

                                End With

                                With pIof
                                    ' The block's control sum grows only with accepted amounts, so
                                    ' it matches the transactions actually placed in the block.
                                    .CtrlSum += c.Amt.InstdAmt.Value
                                    .CdtTrfTxInfCollection.Add(c)
                                End With

                                ope.Convertit = True

                            Else

                                ' The message is attached to the operation and then cleared so the
                                ' next transaction does not inherit it.
                                ope.Messages.Add(Me.strMessageErreur)
                                Me.strMessageErreur = String.Empty
                                'Gestion de cas d'erreur pour la transaction courante

                                'Creation du fichier temporaire d'erreur si necessaire
                                If Me.FichierErreur Is Nothing Then
                                    ' The error file is created lazily on the first rejection,
                                    ' with a copy of the pivot header and the same origin type.
                                    ' Later rejections from any remise reuse it.
                                    Me.FichierErreur = New Fichier
                                    Me.FichierErreur.Entete = Me.FichierPivot.Entete.Copy
                                    Me.FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                                End If

                                If Me._intNbTransactionErreur = 0 Then
                                    Dim r As New Remise

                                    r.DateExecution = [rem].DateExecution
                                    r.DateRemise = [rem].DateRemise
                                    r.DomiciliationBancaireEmetteur = [rem].DomiciliationBancaireEmetteur
                                    r.Reference = [rem].Reference
                                    r.Emetteur = [rem].Emetteur
                                    r.LigneRemise03 = [rem].LigneRemise03

                                    Me.FichierErreur.ListOfRemise.Add(r)
                                End If

                                Me._intNbTransactionErreur += 1
                                ' The operation object itself is added to the error remise, not a
                                ' copy built here.
                                Me.FichierErreur.ListOfRemise(Me.FichierErreur.ListOfRemise.Count - 1).ListOfTransaction.Add(ope)
                            End If

                            Me._intIndiceOperation += 1
                            ' Reports progress at remise, operation and overall level after every
                            ' transaction, whether accepted or rejected.
                            UpdateInformationAvancement(Me.FichierPivot.ListOfRemise.Count, Me._intIndiceRemiseCourante + 1, [rem].ListOfTransaction.Count, Me._intIndiceOperationCourante + 1, Me._intNbOperationTotal, Me._intIndiceOperation, False)
                        Next

                    End With

                    ' A remise whose transactions were all rejected contributes no payment block.
                    If pIof.CdtTrfTxInfCollection.Count > 0 Then
                        'Generation que si des transactions sont presentes
                        doc.CstmrCdtTrfInitn.PmtInfCollection.Add(pIof)
                    End If

                Else

                    'Erreur rencontree insertion de la remise dans le fichier des erreurs
                    [rem].Messages.Add(Me.strMessageErreur)
                    ' Cleared so the message does not carry over to the next remise.
                    Me.strMessageErreur = String.Empty
                    ' Progress for a rejected batch jumps by its whole transaction count.
                    Me._intIndiceOperation += [rem].ListOfTransaction.Count
                    ' The operation position passed is fixed at 1 because the rejected remise's
                    ' transactions are never walked.
                    UpdateInformationAvancement(Me.FichierPivot.ListOfRemise.Count, Me._intIndiceRemiseCourante + 1, [rem].ListOfTransaction.Count, 1, Me._intNbOperationTotal, Me._intIndiceOperation, False)

                    'Creation du fichier temporaire d'erreur si necessaire
                    If Me.FichierErreur Is Nothing Then
                        Me.FichierErreur = New Fichier
                        Me.FichierErreur.Entete = Me.FichierPivot.Entete.Copy
                        Me.FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                    End If

                    ' A rejected remise is added whole, with all its transactions, to the error
                    ' file.
                    Me.FichierErreur.ListOfRemise.Add([rem])


                End If

            Next

            ' Indices go back to -1 so that progress reporting no longer refers to a current
            ' remise or operation.
            Me._intIndiceOperationCourante = -1
            Me._intIndiceRemiseCourante = -1

            UpdateInformationAvancement("Génération du résultat", True)

            ' When no block was kept, no SCT file is written and the last generated path is left
            ' unchanged.
            If doc.CstmrCdtTrfInitn.PmtInfCollection.Count > 0 Then
                If File.Exists(strFilePath) Then
                    ' ConcatenationSCTv4 is only called when the target already exists, and it
                    ' runs before identifiers and totals are recomputed below.
                    Call ConcatenationSCTv4(doc, strFilePath)
                End If
                'Donner un indice a chaque PMT INF

                ' Réaffectation des indices des PMTINFID
                Dim intNbReel As Integer = 0
                Dim cSumtot As Decimal = 0

                For i As Integer = 0 To (doc.CstmrCdtTrfInitn.PmtInfCollection.Count - 1)
                    Dim strPmtInfIdIndice As String
                    ' Each PmtInfId becomes its first 29 characters, padded with spaces to 29,
                    ' followed by a five-digit position. For example, "REF 0" becomes "REF 0", 24
                    ' spaces, then "00001".
                    Dim strPrefixeID As String = CutString(doc.CstmrCdtTrfInitn.PmtInfCollection(i).PmtInfId, 29).PadRight(29, " "c)

                    strPmtInfIdIndice = strPrefixeID & (i + 1).ToString.PadLeft(5, "0"c)
                    doc.CstmrCdtTrfInitn.PmtInfCollection(i).PmtInfId = strPmtInfIdIndice
                    ' NbOfTxs is replaced with the count of transactions actually in the block.
                    doc.CstmrCdtTrfInitn.PmtInfCollection(i).NbOfTxs = doc.CstmrCdtTrfInitn.PmtInfCollection(i).CdtTrfTxInfCollection.Count
                    intNbReel += doc.CstmrCdtTrfInitn.PmtInfCollection(i).CdtTrfTxInfCollection.Count
                    cSumtot += doc.CstmrCdtTrfInitn.PmtInfCollection(i).CtrlSum
                Next

                ' The group header totals are rebuilt from the blocks, replacing the provisional
                ' values from the pivot header.
                doc.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = intNbReel
                doc.CstmrCdtTrfInitn.GrpHdr.CtrlSum = cSumtot

                ' The StreamWriter creates or overwrites the file at strFilePath.
                S = New StreamWriter(strFilePath)
                Dim serializer As New XmlSerializer(doc.GetType)
                serializer.Serialize(S, doc)
                S.Close()

                FichierPivot.Entete.CheminFichierDerniereGeneration = strFilePath

            End If

            ' Backs up the input file, except for CFONB 240 VMO. A failure here is only reported
            ' and does not stop the error file step.
            If File.Exists(Me.FichierPivot.Entete.CheminFichierOrigine) AndAlso Me.FichierPivot.TypeOrigine <> FormatDeFichierEnEntree.CFONB_240_VMO Then
                Try
                    If IsEmpty(gstrFileBak, True) Then
                        ' Without a configured backup path, ".BAK" is appended to the input file's
                        ' path.
                        gstrFileBak = Me.FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                    End If

                    ' The move is skipped when the backup path equals the input path. Otherwise
                    ' any existing backup is deleted first so that File.Move does not fail.
                    If gstrFileBak <> Me.FichierPivot.Entete.CheminFichierOrigine Then

                        If File.Exists(gstrFileBak) Then
                            File.Delete(gstrFileBak)
                        End If

                        ' After this move the input file no longer exists at its original path.
                        File.Move(Me.FichierPivot.Entete.CheminFichierOrigine, gstrFileBak)
                        TestSuppressionFichierBak()

                    End If

                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du backup du fichier d'entrée : " & If(gblnDebug, ex.ToString, ex.Message))
                End Try
            End If

            If Me.FichierErreur IsNot Nothing Then

                ' Raises the global error flag whenever at least one remise or transaction was
                ' rejected.
                GblnErreurDetectee = True

                If IsEmpty(gstrFileErr, True) Then
                    ' The default error path is the input path, or the output path when the input
                    ' path is empty, followed by "_", the short date with slashes replaced by
                    ' underscores, and ".ERR".
                    gstrFileErr = IIf(Me.FichierPivot.Entete.CheminFichierOrigine Is Nothing OrElse Me.FichierPivot.Entete.CheminFichierOrigine.Trim = "", strFilePath, Me.FichierPivot.Entete.CheminFichierOrigine).ToString & "_" & Now.ToShortDateString.Replace("/", "_") & ".ERR"
                End If

                ' The error file is written in CFONB 320 or 240 VMO when the pivot came from those
                ' formats. Every other origin, SCT included, gets the CFONB 160 layout.
                If Me.FichierPivot.TypeOrigine = FormatDeFichierEnEntree.CFONB_320_VirementEuropéens Then
                    Me.ToCFONB_320_Virements(gstrFileErr, True)
                ElseIf Me.FichierPivot.TypeOrigine = FormatDeFichierEnEntree.CFONB_240_VMO Then
                    Me.ToCFONB_240_VMO(gstrFileErr, True)
                Else
                    Me.ToCFONB_160_Virements(gstrFileErr, True)
                End If

                Me.FichierErreur.Entete.CheminFichierDerniereGeneration = gstrFileErr
                File.SetAttributes(gstrFileErr, FileAttributes.ReparsePoint)

                AddEntreeRapportPivot("Erreur(s) lors de la conversion")
            Else
                AddEntreeRapportPivot("La conversion s'est bien déroulée")
            End If


        Catch ex As Exception
            ' Any exception, including the non-convertible case, ends here. The full exception
            ' text is reported only when gblnDebug is set.
            AddEntreeRapportPivot("Erreur lors de la génération du SCT : " & If(gblnDebug, ex.ToString, ex.Message))
        End Try


    End Sub


#End Region

End Class
