' Converts the in-memory pivot file (FichierPivot) into a SEPA direct debit XML document and
' writes it to a path, merging with any document already at that path. Each remise is checked as a
' whole first, then each of its transactions is checked and given a mandate reference through
' GetReferenceMandat. Accepted transactions go into a payment instruction, or into an extra
' instruction when the mandate lookup moves the collection date. Rejected remises and transactions
' are collected in FichierErreur, which is written as a separate error file. Mandate amendment
' flags are reset in the database as each amendment is emitted, and these writes are batched in a
' transaction when GblnModeSansAcces is set.
Imports ADODB
Imports System.IO
Imports TurboDLL
Imports TurboDLL.General
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports System.Data.OleDb

Partial Public Class Pivot
    Implements IDisposable

    ''' <summary>
    ''' strFilePath is both the optional existing SDD file to merge with and the output path. When
    ''' blnForcerCreationDomBancaireNonSeppable is True, only the IsSeppableSCT checks on emitter
    ''' and debtor accounts are skipped; every other check still applies.
    ''' </summary>
    Public Sub ToSDD( _
        ByVal strFilePath As String, _
        Optional ByVal blnForcerCreationDomBancaireNonSeppable As Boolean = False _
        )
        ' Any exception in this block is only logged at 683, and the SDD file is then not written.
        ' The INCREMENT_CONVERSION update after the block runs in both cases.
        Try
            ' Conversion is refused outright when ConvertibleToSDD returns False; the throw lands
            ' in the Catch below, so the caller sees only a report entry.
            AddEntreeRapportPivot("Préparation à la conversion du pivot en SDD")
            'Controle de la convertibilite du fichier pivot en SEPA
            If ConvertibleToSDD() = False Then
                Throw New Exception("Impossible de convertir ce pivot en SDD")
            End If

            ' The current remise and operation indices start at -1 because each loop increments
            ' them before use, so the first item gets index 0. They are set back to -1 after the
            ' loop at 594.
            _intIndiceOperationCourante = -1
            _intIndiceRemiseCourante = -1

            ' _intIndiceOperation counts operations over all remises and feeds the overall
            ' progress; a rejected remise adds all its transactions at once at 552.
            _intIndiceOperation = 0

            ' Reads VALEUR_PARAM for the CONV_NOUVEAU_COMPTE row of PARAM_DIVERS in the direct
            ' debit database, with 0 as the fallback value passed to TransformeCInt.
            _intModeGestionCompteDest = TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), "PARAM_DIVERS", "VALEUR_PARAM", "NOM_PARAM = 'CONV_NOUVEAU_COMPTE'", "", Nothing), 0D)

            ' In this mode, pending work on the company database is committed first. A transaction
            ' is then opened on the direct debit database so that the mandate updates queued
            ' through AddRequeteTransaction below are grouped. They are committed at 591 only if
            ' the Try block gets that far.
            If GblnModeSansAcces Then
                BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModuleSociete.BDD())
                BaseDeDonnees.OuvrirTransaction(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD())
            End If

            ' Both in-memory SWIFT BIC/IBAN tables are purged before any account in this
            ' conversion is checked.
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)
            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_TailleCodeBanque)

            'Base de construction du document SDD de sortie
            Dim DocSDD As New SDD.Document()

            ' The existing file is read here only to collect the PmtInfId values already used. Its
            ' instructions are merged into the new document later, at 607, by ConcatenationSDD.
            If File.Exists(strFilePath) Then
                Dim DocSDDAvantOuverture As New SDD.Document()
                'Fichier existant :
                'Ouverture + deserialisation du fichier existant
                Using sr As New StreamReader(strFilePath)
                    ' XmlSerializer is built from the runtime type of SDD.Document, so the file
                    ' must match that class layout or Deserialize throws and the whole conversion
                    ' stops.
                    Dim reader As New XmlSerializer(DocSDDAvantOuverture.GetType())
                    DocSDDAvantOuverture = CType( _
                                            reader.Deserialize(sr), _
                                            SDD.Document _
                                          )
                End Using
                ' ListeReferenceRemise receives every existing instruction id, in file order.
                For Each pmtifNode As SDD.PaymentInstructionInformation4 In DocSDDAvantOuverture.CstmrDrctDbtInitn.PmtInfCollection
                    ListeReferenceRemise.Add(pmtifNode.PmtInfId)
                Next
            End If

            'Initialisation des propriétés de l'entete
            With DocSDD.CstmrDrctDbtInitn
                With .GrpHdr
                    ' CreDtTm uses ISO form with a literal T between date and time.
                    .CreDtTm = Format(FichierPivot.Entete.DateDeCreation, "yyyy'-'MM'-'ddTHH':'mm':'ss")
                    ' NbOfTxs and CtrlSum taken from the pivot here are provisional: both are
                    ' recomputed from the instructions actually written, at 628 and 629.
                    .NbOfTxs = CStr(FichierPivot.NombreDeTransaction)
                    .CtrlSum = FichierPivot.SommeDeControl
                    .MsgId = FichierPivot.Entete.IdentificationDuMessage

                    .InitgPty.Nm = FichierPivot.Entete.NomEmetteur
                    ' A Nothing or blank sender name is replaced by "Non renseigne" so the
                    ' initiating party always has a name. The same fallback is used for creditor
                    ' and debtor names.
                    If IsNothing(.InitgPty.Nm) OrElse (.InitgPty.Nm.Trim = "") Then .InitgPty.Nm = "Non renseigne"
                End With

                'Parcours de la regroupement du pivot, et mise au format SDD

                For Each remiseCourante In FichierPivot.ListOfRemise
                    ' The remise index advances for every remise, rejected or not, so the progress
                    ' counters stay aligned with FichierPivot.ListOfRemise.
                    _intIndiceRemiseCourante += 1

                    ' transactionCourante is reset for each remise because it is later used as the
                    ' For Each variable of the transaction loop.
                    transactionCourante = Nothing

                    'Préparation d'un contrôleur de remise en SDD
                    Dim strICS As String, strOIDTranche As String = Nothing, blnRemiseConvertible As Boolean
                    ' Collects every reason the remise is rejected, so that one rejected remise
                    ' reports all of its failures, not only the first.
                    Dim lstsrtListeMsgErreur As List(Of String)

                    ' GetICS returns the creditor identifier and also fills strOIDTranche. When
                    ' the tranche comes back empty, the emitter national number stands in for it.
                    ' It is later compared with the end of the ICS at 335.
                    strICS = GetICS(remiseCourante, strOIDTranche)
                    If TurboDLL.General.IsEmpty(strOIDTranche, True) Then
                        strOIDTranche = remiseCourante.NumeroNationalEmetteur
                    End If
                    ' The remise starts as convertible. Each of the four checks below can only
                    ' turn this flag off, and each adds its own message.
                    blnRemiseConvertible = True
                    lstsrtListeMsgErreur = New List(Of String)

                    ' Only this check honours the forcing flag; an existing account, a known ICS
                    ' and a valid BBAN are always required.
                    If (Not remiseCourante.DomiciliationBancaireEmetteur.IsSeppableSCT) AndAlso Not blnForcerCreationDomBancaireNonSeppable Then
                        strMessageErreur = "Compte émetteur non SEPAble"
                        lstsrtListeMsgErreur.Add(strMessageErreur)
                        blnRemiseConvertible = False
                    End If

                    If Not remiseCourante.DomiciliationBancaireEmetteur.CompteExiste Then
                        strMessageErreur = "Compte émetteur inexistant"
                        lstsrtListeMsgErreur.Add(strMessageErreur)
                        blnRemiseConvertible = False
                    End If


                    ' A Nothing ICS means GetICS found no creditor identifier, and an SDD
                    ' instruction cannot be built without one.
                    If IsNothing(strICS) Then
                        strMessageErreur = "ICS inconnu"
                        lstsrtListeMsgErreur.Add(strMessageErreur)
                        blnRemiseConvertible = False
                    End If

                    ' The BBAN is validated independently of the SEPA flag, so a SEPA-able account
                    ' with a malformed number still rejects the whole remise.
                    If Not (isNumeroCompteValide(remiseCourante.DomiciliationBancaireEmetteur.BBAN)) Then
                        strMessageErreur = "Numéro de compte émetteur invalide"
                        lstsrtListeMsgErreur.Add(strMessageErreur)
                        blnRemiseConvertible = False
                    End If

                    ' Only a remise that passed all four checks gets a payment instruction.
                    ' Otherwise the else branch at 550 sends the whole remise to the error file.
                    If blnRemiseConvertible Then

                        'Préparation d'un indicateur de transaction erronée

                        _intNbTransactionErreur = 0

                        ' directDebit is the main payment instruction for this remise.
                        ' Transactions whose collection date is moved go into
                        ' lstRemiseCouranteDecalee instead.
                        Dim directDebit As New SDD.PaymentInstructionInformation4

                        With directDebit
                            .PmtMtd = SDD.PaymentMethod2Code.DD
                            ' Maps the gstrChargeBearer setting to a charge bearer code, ignoring
                            ' case; unmatched values leave ChrgBr unchanged here.
                            If IsEmpty(gstrChargeBearer, True) = False Then
                                Select Case gstrChargeBearer.ToUpper
                                    Case "CRED"
                                        .ChrgBr = SDD.ChargeBearerType1Code.CRED
                                    Case "DEBT"
                                        .ChrgBr = SDD.ChargeBearerType1Code.DEBT
                                    Case "CHAR"
                                        .ChrgBr = SDD.ChargeBearerType1Code.SHAR
                                    Case "SLEV"
                                        .ChrgBr = SDD.ChargeBearerType1Code.SLEV
                                End Select

                            End If

                            Dim strpmtinfID As String = ""
                            ' A blank remise reference gives the literal id "REF". The id is cut
                            ' to 29 characters because 611 later appends a five-digit sequence
                            ' number.
                            If remiseCourante.Reference.Trim <> "" Then
                                strpmtinfID = remiseCourante.Reference
                            Else
                                strpmtinfID = "REF"
                            End If

                            .PmtInfId = Left(strpmtinfID, 29)
                            ' Every instruction gets the same payment type: SEPA service level,
                            ' FRST sequence type, CORE local instrument.
                            .PmtTpInf = New SDD.PaymentTypeInformation20

                            With .PmtTpInf

                                'SvcLvl
                                .SvcLvl.Cd = "SEPA"

                                'SeqTp
                                .SeqTp = SDD.SequenceType1Code.FRST

                                'LclInstrm
                                .LclInstrm.Cd = "CORE"

                            End With

                            'ReqdColltnDt
                            If remiseCourante.DateExecution <> #12:00:00 AM# Then
                                .ReqdColltnDt = Format(remiseCourante.DateExecution, "yyyy'-'MM'-'dd")
                            Else
                                .ReqdColltnDt = Format(Now, "yyyy'-'MM'-'dd")
                            End If

                            'Cdtr
                            .Cdtr.Nm = remiseCourante.Emetteur.Nom
                            If IsNothing(.Cdtr.Nm) OrElse (.Cdtr.Nm.Trim = "") Then .Cdtr.Nm = "Non renseigne"

                            'CdtrAcct
                            .CdtrAcct.Id.IBAN = remiseCourante.DomiciliationBancaireEmetteur.IBAN.ToUpper

                            'CdtrAgt
                            .CdtrAgt.FinInstnId.BIC = remiseCourante.DomiciliationBancaireEmetteur.BIC

                            'CdtrSchmeId
                            Dim genericPersonIdentification As New SDD.GenericPersonIdentification1()
                            ' The creditor scheme identification carries the ICS obtained at 81
                            ' under the proprietary scheme name SEPA.
                            genericPersonIdentification.Id = strICS
                            genericPersonIdentification.SchmeNm.Prtry = "SEPA"
                            .CdtrSchmeId.Id.PrvtId.OthrCollection.Add(genericPersonIdentification)
                        End With

                        'Parcours des transactions du groupe courant, mise au format SDD

                        _intIndiceOperationCourante = -1
                        ' CtrlSum and NbOfTxs start at zero and are increased for each accepted
                        ' transaction at 484 and 485, so they describe only the transactions
                        ' actually added to this instruction.
                        directDebit.CtrlSum = 0
                        directDebit.NbOfTxs = 0

                        ' This assignment comes after the header block, so the charge bearer
                        ' written for every instruction is SLEV; shifted instructions copy it at
                        ' 298.
                        directDebit.ChrgBr = SDD.ChargeBearerType1Code.SLEV

                        ' transactionCourante is the class-level variable, so after the loop it
                        ' still refers to the last transaction of the remise.
                        For Each transactionCourante In _
                            remiseCourante.ListOfTransaction

                            _intIndiceOperationCourante += 1

                            Dim flagTransacOK As Boolean = True

                            ' The SEPA check on the debtor account is skipped when forcing is
                            ' requested, as for the emitter account.
                            If (Not transactionCourante.DomiciliationBancaireDestinataire.IsSeppableSCT) AndAlso Not blnForcerCreationDomBancaireNonSeppable Then
                                strMessageErreur = "Compte destinataire non SEPable"
                                flagTransacOK = False
                            End If

                            ' When both checks fail, this message overwrites the one from 200, so
                            ' only the account-number message is stored at 502.
                            If Not (isNumeroCompteValide(transactionCourante.DomiciliationBancaireDestinataire.BBAN)) Then
                                strMessageErreur = "Numéro de compte non valide"
                                flagTransacOK = False
                            End If

                            If flagTransacOK Then
                                Dim strMndtId As String = Nothing

                                Dim directDebitTransaction As New SDD.DirectDebitTransactionInformation9()
                                Dim indexOfRemiseDecalee As Integer = -1
                                'Info generale de transaction|START
                                With directDebitTransaction

                                    ' The global counter advances for every transaction that
                                    ' passed the account checks, even if no mandate is found
                                    ' afterwards, so InstrId suffixes stay unique across remises.
                                    GCompteurEndToEndId += 1

                                    'PmtId
                                    If transactionCourante.Reference.Trim() <> "" Then
                                        ' InstrId is the reference with its spaces removed, plus
                                        ' "-" and the counter, cut to 35. For example, reference
                                        ' "AB 12" with counter 7 gives "AB12-7".
                                        .PmtId.EndToEndId = transactionCourante.Reference
                                        .PmtId.InstrId = CutString(Replace(transactionCourante.Reference, " ", "") & "-" & GCompteurEndToEndId, 35)
                                    ElseIf transactionCourante.Libelle.Trim() <> "" Then
                                        .PmtId.EndToEndId = transactionCourante.Libelle
                                        .PmtId.InstrId = CutString(Replace(transactionCourante.Libelle, " ", "") & "-" & GCompteurEndToEndId, 35)

                                    Else
                                        ' With neither reference nor label, EndToEndId is built
                                        ' from a timestamp and no InstrId is set.
                                        .PmtId.EndToEndId = "TR " & GetHorodatage(True, True)
                                    End If

                                    'DrctDbtTx
                                    Dim directDebitTransaction6 As SDD.DirectDebitTransaction6 = .DrctDbtTx
                                    Dim dtDtOfSgntr As Date = Nothing
                                    Dim strICS_Mandat As String = Nothing, bolUpdate_OLD_CREDITORICS As Boolean = False
                                    Dim strICS_CreancierSchmeId As String = Nothing, bolUpdate_OLD_CreditorName As Boolean = False
                                    Dim strNmCreancierSchmeId As String = Nothing, Update_OLD_DBTBNK_IBAN As Boolean = False
                                    Dim IBAN_DebiteurSchmeId As String = Nothing, Update_IBAN_DebiteurSchmeId As Boolean = False
                                    Dim strUpdate As String = Nothing
                                    Dim dtmExec As Date
                                    ' dtmExec starts as the remise date. GetReferenceMandat
                                    ' receives it, and 261 compares it with the remise date
                                    ' afterwards, which is how a moved collection date is
                                    ' detected.
                                    dtmExec = remiseCourante.DateExecution
                                    indexOfRemiseDecalee = -1
                                    ' IdMandatUpdate is passed to GetReferenceMandat and then used
                                    ' as ID_MANDAT in the HISTO_MANDAT inserts at 403 and 432.
                                    Dim IdMandatUpdate As Integer = -1
                                    'Gestion de la date d'execution supplementaire liee a un changement d'ICS

                                    strMndtId = GetReferenceMandat(dtDtOfSgntr, transactionCourante, strICS,
                                                                   strICS_Mandat,
                                                                   dtmExec,
                                                                   remiseCourante.DomiciliationBancaireEmetteur.BBAN,
                                                                   remiseCourante.NumeroNationalEmetteur,
                                                                   bolUpdate_OLD_CREDITORICS,
                                                                   strICS_CreancierSchmeId,
                                                                   bolUpdate_OLD_CreditorName,
                                                                   strNmCreancierSchmeId,
                                                                   Update_OLD_DBTBNK_IBAN,
                                                                   IBAN_DebiteurSchmeId,
                                                                   Update_IBAN_DebiteurSchmeId,
                                                                   IdMandatUpdate)

                                    'Gestion du décalage de la date d'exécution en cas de remis temporairement modifié pour le changement d'ICS

                                    If dtmExec <> remiseCourante.DateExecution Then

                                        ' The search runs through the whole list without stopping
                                        ' early. Since a new instruction is created only when no
                                        ' date matches, each date occurs once and the match is
                                        ' unique.
                                        For intIndice As Integer = 0 To lstRemiseCouranteDecalee.Count - 1

                                            If lstRemiseCouranteDecalee(intIndice).ReqdColltnDt = dtmExec Then
                                                indexOfRemiseDecalee = intIndice
                                            End If

                                        Next

                                        ' No instruction exists yet for this date: a new one is
                                        ' created that copies the main instruction's method, id,
                                        ' payment type, creditor, account, agent and charge
                                        ' bearer. Only the collection date differs.
                                        If indexOfRemiseDecalee = -1 Then
                                            'Ajout d'une nouvelle remise
                                            Dim remiseDecalee As New SDD.PaymentInstructionInformation4
                                            remiseDecalee.PmtMtd = directDebit.PmtMtd
                                            remiseDecalee.PmtInfId = directDebit.PmtInfId

                                            remiseDecalee.PmtTpInf.InstrPrty = directDebit.PmtTpInf.InstrPrty
                                            remiseDecalee.PmtTpInf.LclInstrm.Cd = directDebit.PmtTpInf.LclInstrm.Cd
                                            remiseDecalee.PmtTpInf.LclInstrm.Prtry = directDebit.PmtTpInf.LclInstrm.Prtry
                                            remiseDecalee.PmtTpInf.SeqTp = directDebit.PmtTpInf.SeqTp
                                            remiseDecalee.PmtTpInf.SvcLvl.Cd = directDebit.PmtTpInf.SvcLvl.Cd
                                            remiseDecalee.PmtTpInf.SvcLvl.Prtry = directDebit.PmtTpInf.SvcLvl.Prtry


                                            ' ReqdColltnDt is set from the date returned by the
                                            ' mandate lookup, not from the remise date.
                                            remiseDecalee.ReqdColltnDt = dtmExec
                                            remiseDecalee.Cdtr.Nm = directDebit.Cdtr.Nm
                                            remiseDecalee.CdtrAcct.Id.IBAN = directDebit.CdtrAcct.Id.IBAN.ToUpper
                                            remiseDecalee.CdtrAcct.Ccy = directDebit.CdtrAcct.Ccy

                                            remiseDecalee.CdtrAgt.FinInstnId.BIC = directDebit.CdtrAgt.FinInstnId.BIC

                                            Dim genericPersonIdentification As New SDD.GenericPersonIdentification1()
                                            ' The shifted instruction carries the same remise ICS
                                            ' as the main one, not the ICS from the mandate.
                                            genericPersonIdentification.Id = strICS
                                            genericPersonIdentification.SchmeNm.Prtry = "SEPA"
                                            remiseDecalee.CdtrSchmeId.Id.PrvtId.OthrCollection.Add(genericPersonIdentification)
                                            ' Totals start at zero, as for the main instruction,
                                            ' and are increased at 488 and 489.
                                            remiseDecalee.CtrlSum = 0
                                            remiseDecalee.NbOfTxs = 0
                                            remiseDecalee.ChrgBr = directDebit.ChrgBr

                                            lstRemiseCouranteDecalee.Add(remiseDecalee)

                                            ' Points the current transaction at the instruction
                                            ' just appended, so 488 adds it there.
                                            indexOfRemiseDecalee = lstRemiseCouranteDecalee.Count - 1
                                        End If
                                    End If

                                    ' Without a mandate reference the transaction cannot be
                                    ' emitted, so it goes to the error file as a rejected
                                    ' transaction.
                                    If IsNothing(strMndtId) Then
                                        'La transaction est erronée
                                        If FichierErreur Is Nothing Then
                                            ' FichierErreur is created on the first error of the
                                            ' whole conversion, with a copy of the pivot header
                                            ' and the same origin type. 504 and 567 apply the same
                                            ' rule.
                                            FichierErreur = New Fichier
                                            FichierErreur.Entete = FichierPivot.Entete.Copy()
                                            FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                                        End If

                                        If _intNbTransactionErreur = 0 Then
                                            ' The mirror remise copies the dates, account,
                                            ' reference, emitter and national number of the
                                            ' current remise, but starts with no transactions.
                                            Dim remiseDErreur As New Remise
                                            remiseDErreur.DateExecution = remiseCourante.DateExecution
                                            remiseDErreur.DateRemise = remiseCourante.DateRemise
                                            remiseDErreur.DomiciliationBancaireEmetteur = remiseCourante.DomiciliationBancaireEmetteur
                                            remiseDErreur.Reference = remiseCourante.Reference
                                            remiseDErreur.Emetteur = remiseCourante.Emetteur
                                            remiseDErreur.NumeroNationalEmetteur = remiseCourante.NumeroNationalEmetteur
                                            FichierErreur.ListOfRemise.Add(remiseDErreur)
                                        End If

                                        _intNbTransactionErreur += 1

                                        ' The transaction is appended to the last remise in
                                        ' FichierErreur. That remise is this remise's mirror,
                                        ' because nothing else is added to FichierErreur while the
                                        ' remise's transactions are being processed.
                                        FichierErreur.ListOfRemise(FichierErreur.ListOfRemise.Count - 1).ListOfTransaction.Add(transactionCourante)
                                    Else

                                        ' The mandate id combines the reference and strICS_Mandat
                                        ' in parentheses: reference "M1" with "X" gives "M1(X)".
                                        directDebitTransaction6.MndtRltdInf.MndtId = strMndtId & "(" & strICS_Mandat & ")"
                                        directDebitTransaction6.MndtRltdInf.DtOfSgntr = dtDtOfSgntr
                                        ' An amendment naming the tranche as the original creditor
                                        ' scheme id is emitted only when a tranche is known, the
                                        ' transaction is flagged Migration, strICS_Mandat is
                                        ' "FRST" and the ICS does not end with the tranche.
                                        ' Otherwise AmdmntInd is False at this point.
                                        If Not strOIDTranche Is Nothing AndAlso
                                            transactionCourante.Migration AndAlso
                                            strICS_Mandat = "FRST" AndAlso
                                            Not strICS.EndsWith(strOIDTranche) Then
                                            directDebitTransaction6.MndtRltdInf.AmdmntInd = True
                                            Dim genericPersonIdentificationCreancierSchmeId As New SDD.GenericPersonIdentification1
                                            genericPersonIdentificationCreancierSchmeId.Id = Trim(strOIDTranche)

                                            directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlCdtrSchmeId.Id.PrvtId.OthrCollection.Add(genericPersonIdentificationCreancierSchmeId)
                                        Else
                                            directDebitTransaction6.MndtRltdInf.AmdmntInd = False
                                        End If
                                        ' The blocks below can only set AmdmntInd to True. They
                                        ' run after 332 to 342, so any change detected by the
                                        ' mandate lookup overrides a False set there.
                                        If Update_IBAN_DebiteurSchmeId Then

                                            directDebitTransaction6.MndtRltdInf.AmdmntInd = True
                                            ' For a changed debtor account, the original debtor
                                            ' account is given as SMNDA and the original debtor
                                            ' agent is removed from the amendment details.
                                            directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlDbtrAcct.Id.Othr.Id = "SMNDA"

                                            directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlDbtrAgt = Nothing

                                            ' The mandate's change flags are cleared once the
                                            ' amendment is emitted, so the next conversion does
                                            ' not repeat it. Quotes in the reference are doubled
                                            ' for the SQL literal.
                                            strUpdate = "UPDATE MANDAT SET " & _
                                                    " OLD_UPDATE_DEST_BIC=false, " & _
                                                    " OLD_UPDATE_DEST_IBAN=false " & _
                                                        " WHERE MANDAT_REF='" & strMndtId.Replace("'", "''") & "';"
                                            If GblnModeSansAcces Then

                                                ' Without direct access, the update is queued in the
                                                ' transaction opened at 33 and applied to the
                                                ' in-memory SDD_MANDAT table, keyed by MANDAT_REF.
                                                ' The else branch runs the query at once.
                                                BaseDeDonnees.AddRequeteTransaction(strUpdate, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)
                                                BaseDeDonnees.UpdateDonneesMemoire(New Object() {strMndtId}, New String() {"MANDAT_REF"}, New String() {"OLD_UPDATE_DEST_IBAN", "OLD_UPDATE_DEST_BIC"}, New Object() {False, False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
                                            Else
                                                BaseDeDonnees.ExecuterRequete( _
                                                    strUpdate, _
                                                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                    True, Nothing, True, -1, Nothing _
                                                )
                                            End If


                                        ElseIf Not IsNothing(IBAN_DebiteurSchmeId) Then
                                            ' Checked only when the previous block did not run: an
                                            ' old debtor IBAN alone resets just
                                            ' OLD_UPDATE_DEST_IBAN and leaves the BIC flag as it
                                            ' is.
                                            If Update_OLD_DBTBNK_IBAN Then
                                                directDebitTransaction6.MndtRltdInf.AmdmntInd = True
                                                directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlDbtrAcct.Id.Othr.Id = "SMNDA"
                                                directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlDbtrAgt = Nothing
                                                strUpdate = "UPDATE MANDAT SET " &
                                                        " OLD_UPDATE_DEST_IBAN=false " &
                                                            " WHERE MANDAT_REF='" & strMndtId.Replace("'", "''") & "';"
                                                If GblnModeSansAcces Then

                                                    BaseDeDonnees.AddRequeteTransaction(strUpdate, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)
                                                    BaseDeDonnees.UpdateDonneesMemoire(New Object() {strMndtId}, New String() {"MANDAT_REF"}, New String() {"OLD_UPDATE_DEST_IBAN"}, New Object() {False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
                                                Else
                                                    BaseDeDonnees.ExecuterRequete( _
                                                        strUpdate, _
                                                        AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                        True, Nothing, True, -1, Nothing _
                                                    )
                                                End If
                                            End If
                                        End If

                                        ' A changed creditor ICS puts the former ICS, trimmed and
                                        ' under scheme name SEPA, into the original creditor
                                        ' scheme id. It clears OLD_UPDATE_CREDITOR_ICS and records
                                        ' the change in HISTO_MANDAT.
                                        If bolUpdate_OLD_CREDITORICS AndAlso Not IsNothing(strICS_CreancierSchmeId) Then
                                            directDebitTransaction6.MndtRltdInf.AmdmntInd = True
                                            Dim genericPersonIdentificationCreancierSchmeId As New SDD.GenericPersonIdentification1
                                            genericPersonIdentificationCreancierSchmeId.Id = Trim(strICS_CreancierSchmeId)
                                            genericPersonIdentificationCreancierSchmeId.SchmeNm.Prtry = "SEPA"
                                            directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlCdtrSchmeId.Id.PrvtId.OthrCollection.Add(genericPersonIdentificationCreancierSchmeId)
                                            strUpdate = "UPDATE MANDAT SET " &
                                                    " OLD_UPDATE_CREDITOR_ICS=FALSE " &
                                                    " WHERE MANDAT_REF='" & strMndtId.Replace("'", "''") & "';"
                                            If GblnModeSansAcces Then
                                                Dim strRequete As String
                                                BaseDeDonnees.AddRequeteTransaction(strUpdate, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)
                                                BaseDeDonnees.UpdateDonneesMemoire(New Object() {strMndtId}, New String() {"MANDAT_REF"}, New String() {"OLD_UPDATE_CREDITOR_ICS"}, New Object() {False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
                                                ' The history row stores the mandate id, the current
                                                ' user profile with quotes doubled, a label
                                                ' containing the former ICS, and CONVERSION set to
                                                ' 1.
                                                strRequete = String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", IdMandatUpdate, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Changement d''ICS : ancien ICS = " & strICS_CreancierSchmeId.Replace("'", "''"))
                                                BaseDeDonnees.AddRequeteTransaction(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)
                                            Else
                                                BaseDeDonnees.ExecuterRequete( _
                                                    strUpdate, _
                                                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                    True, Nothing, True, -1, Nothing _
                                                )

                                                ' The direct-access branch runs the same update and
                                                ' history insert as the queued branch, but
                                                ' immediately and without the in-memory table
                                                ' update.
                                                BaseDeDonnees.ExecuterRequete( _
                                                    String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", IdMandatUpdate, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Changement d''ICS : ancien ICS = " & strICS_CreancierSchmeId.Replace("'", "''")), _
                                                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                    True, Nothing, True, -1, Nothing _
                                                )

                                            End If
                                        End If


                                        ' A changed creditor name is reported as the original
                                        ' creditor name and handled like the ICS change: flag
                                        ' cleared, then a history row naming the former company.
                                        If bolUpdate_OLD_CreditorName AndAlso Not IsNothing(strNmCreancierSchmeId) Then
                                            directDebitTransaction6.MndtRltdInf.AmdmntInd = True
                                            directDebitTransaction6.MndtRltdInf.AmdmntInfDtls.OrgnlCdtrSchmeId.Nm = strNmCreancierSchmeId
                                            strUpdate = "UPDATE MANDAT SET " &
                                                    " OLD_UPDATE_CREDITOR_NAME=FALSE " &
                                                    " WHERE MANDAT_REF='" & strMndtId.Replace("'", "''") & "';"
                                            If GblnModeSansAcces Then
                                                Dim strRequete As String
                                                BaseDeDonnees.AddRequeteTransaction(strUpdate, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)
                                                BaseDeDonnees.UpdateDonneesMemoire(New Object() {strMndtId}, New String() {"MANDAT_REF"}, New String() {"OLD_UPDATE_CREDITOR_NAME"}, New Object() {False}, BaseDeDonnees.ListeBDDMemoire.SDD_MANDAT)
                                                strRequete = String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", IdMandatUpdate, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Changement de société émettrice : ancienne société = " & strNmCreancierSchmeId.Replace("'", "''"))
                                                BaseDeDonnees.AddRequeteTransaction(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, "", Nothing, Nothing)

                                            Else
                                                BaseDeDonnees.ExecuterRequete( _
                                                    strUpdate, _
                                                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                    True, Nothing, True, -1, Nothing _
                                                )
                                                BaseDeDonnees.ExecuterRequete( _
                                                    String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',1)", IdMandatUpdate, Replace(gstrNomUtilisateurProfilEnCours, "'", "''"), "Changement de société émettrice : ancienne société = " & strNmCreancierSchmeId.Replace("'", "''")), _
                                                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, _
                                                    True, Nothing, True, -1, Nothing _
                                                )
                                            End If

                                        End If

                                    End If

                                    'Info debiteur|START
                                    directDebitTransaction6 = Nothing
                                    ' Amount, debtor and remittance data are filled only for a
                                    ' transaction that has a mandate. A failed one was already
                                    ' sent to the error file.
                                    If Not IsNothing(strMndtId) Then
                                        .InstdAmt.Value = transactionCourante.Montant
                                        .InstdAmt.Ccy = transactionCourante.DomiciliationBancaireDestinataire.Devise
                                        ' A debtor account with no currency gives EUR as the
                                        ' instructed currency.
                                        If IsEmpty(.InstdAmt.Ccy, True) Then .InstdAmt.Ccy = "EUR"
                                        'Dbtr
                                        .Dbtr.Nm = transactionCourante.Destinataire.Nom
                                        If IsNothing(.Dbtr.Nm) OrElse (.Dbtr.Nm.Trim = "") Then .Dbtr.Nm = "Non renseigne"

                                        'DbtrAcct
                                        .DbtrAcct.Id.IBAN = transactionCourante.DomiciliationBancaireDestinataire.IBAN.ToUpper

                                        'DbtrAgt
                                        .DbtrAgt.FinInstnId.BIC = transactionCourante.DomiciliationBancaireDestinataire.BIC

                                        ' A non-empty label becomes the single unstructured
                                        ' remittance line.
                                        If transactionCourante.Libelle <> "" Then
                                            Dim remitInf As New SDD.RemittanceInformation5

                                            remitInf.UstrdCollection.Add(transactionCourante.Libelle)

                                            .RmtInf = remitInf
                                        End If
                                    End If

                                    'Info debiteur|END

                                End With

                                If Not IsNothing(strMndtId) Then
                                    ' -1 means the collection date was not moved, so the
                                    ' transaction goes into the main instruction; otherwise it
                                    ' goes into the shifted instruction selected at 263 or 302.
                                    If indexOfRemiseDecalee = -1 Then
                                        'Sauvegarde de la transaction
                                        directDebit.CtrlSum += directDebitTransaction.InstdAmt.Value
                                        directDebit.NbOfTxs += 1
                                        directDebit.DrctDbtTxInfCollection.Add(directDebitTransaction)
                                    Else
                                        lstRemiseCouranteDecalee.Item(indexOfRemiseDecalee).CtrlSum += directDebitTransaction.InstdAmt.Value
                                        lstRemiseCouranteDecalee.Item(indexOfRemiseDecalee).NbOfTxs += 1
                                        lstRemiseCouranteDecalee.Item(indexOfRemiseDecalee).DrctDbtTxInfCollection.Add(directDebitTransaction)

                                    End If

                                    ' After it is stored, the transaction is disposed of, any
                                    ' MandatCree value of -1 becomes 0, and Convertit is set to
                                    ' True.
                                    transactionCourante.Dispose()

                                    If transactionCourante.MandatCree = -1 Then transactionCourante.MandatCree = 0

                                    transactionCourante.Convertit = True
                                End If
                            Else
                                'Sauvegarde du message de rejet dans l'objet approprié
                                transactionCourante.Messages.Add(strMessageErreur)
                                ' The message is cleared after being stored, so it does not carry
                                ' over to the next rejected transaction.
                                strMessageErreur = String.Empty
                                If FichierErreur Is Nothing Then
                                    FichierErreur = New Fichier
                                    FichierErreur.Entete = FichierPivot.Entete.Copy()
                                    FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                                End If

                                ' Same per-remise mirror logic as at 314, shared through
                                ' _intNbTransactionErreur, so account failures and mandate
                                ' failures of one remise end up in the same error remise.
                                If _intNbTransactionErreur = 0 Then
                                    Dim remiseDErreur As New Remise
                                    remiseDErreur.DateExecution = remiseCourante.DateExecution
                                    remiseDErreur.DateRemise = remiseCourante.DateRemise
                                    remiseDErreur.DomiciliationBancaireEmetteur = remiseCourante.DomiciliationBancaireEmetteur
                                    remiseDErreur.Reference = remiseCourante.Reference
                                    remiseDErreur.Emetteur = remiseCourante.Emetteur
                                    remiseDErreur.NumeroNationalEmetteur = remiseCourante.NumeroNationalEmetteur
                                    FichierErreur.ListOfRemise.Add(remiseDErreur)
                                End If

                                _intNbTransactionErreur += 1

                                FichierErreur.ListOfRemise(FichierErreur.ListOfRemise.Count - 1).ListOfTransaction.Add(transactionCourante)
                            End If

                            ' Counts each transaction, accepted or rejected, toward overall
                            ' progress.
                            _intIndiceOperation += 1

                            'Mise à jour de l'avancement
                            UpdateInformationAvancement(FichierPivot.ListOfRemise.Count, _
                                _intIndiceRemiseCourante + 1, remiseCourante.ListOfTransaction.Count, _
                                _intIndiceOperationCourante + 1, _intNbOperationTotal, _intIndiceOperation, _
                                False _
                            )

                        Next

                        ' An instruction with no accepted transaction is not written. The shifted
                        ' instructions are appended after the main one and the list is cleared, so
                        ' the next remise starts with none.
                        If directDebit.DrctDbtTxInfCollection.Count > 0 OrElse lstRemiseCouranteDecalee.Count > 0 Then

                            If directDebit.DrctDbtTxInfCollection.Count > 0 Then
                                .PmtInfCollection.Add(directDebit)
                            End If

                            If lstRemiseCouranteDecalee.Count > 0 Then
                                .PmtInfCollection.AddRange(lstRemiseCouranteDecalee)
                                lstRemiseCouranteDecalee.Clear()
                            End If

                        End If

                    Else
                        'Gestion de l'affichage dans la listview pour la regrouperment en cours (non traité)
                        _intIndiceOperation += remiseCourante.ListOfTransaction.Count
                        UpdateInformationAvancement(FichierPivot.ListOfRemise.Count, _
                            _intIndiceRemiseCourante + 1, remiseCourante.ListOfTransaction.Count, 1, _
                            _intNbOperationTotal, _intIndiceOperation, _
                            False _
                        )

                        'Sauvegarde du message de rejet dans l'objet approprié
                        For Each strMsgErr As String In lstsrtListeMsgErreur
                            remiseCourante.Messages.Add(strMsgErr)
                        Next
                        lstsrtListeMsgErreur.Clear()

                        strMessageErreur = String.Empty

                        If FichierErreur Is Nothing Then
                            FichierErreur = New Fichier
                            FichierErreur.Entete = FichierPivot.Entete.Copy()
                            FichierErreur.TypeOrigine = FichierPivot.TypeOrigine
                        End If

                        FichierErreur.ListOfRemise.Add(remiseCourante)

                    End If

                Next

            End With

            ' Every mandate id in _lstRefMandatUsed is given the current time as its last use
            ' date, in a single UPDATE with an IN list.
            If _lstRefMandatUsed.Count > 0 Then
                BaseDeDonnees.ExecuterRequeteManyIndices( _
                    "UPDATE MANDAT SET MANDAT_LAST_DATE_USE = NOW() WHERE ID_MANDAT IN ({0})", _
                    _lstRefMandatUsed, _
                    AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), _
                    True, Nothing, True, False, False _
                )
            End If

            If GblnModeSansAcces Then
                ' Commits the queued mandate updates and history inserts opened at 33.
                BaseDeDonnees.CommitTransaction(AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
            End If

            _intIndiceOperationCourante = -1
            _intIndiceRemiseCourante = -1

            UpdateInformationAvancement("Post-analyse", True)

            ' Regrouping runs before the file is written, so the renumbering and totals below
            ' apply to the regrouped instructions.
            Call GrouperSDDParEtat(DocSDD)

            UpdateInformationAvancement("Génération du résultat", True)

            ' When no instruction exists, no file is written and an existing file at strFilePath
            ' is left untouched.
            If DocSDD.CstmrDrctDbtInitn.PmtInfCollection.Count > 0 Then

                If File.Exists(strFilePath) Then
                    'Concaténation des informations entre les 2 docs
                    ConcatenationSDD(DocSDD, strFilePath)
                End If

                'Mise à joour de PMT_INF_ID
                For intIndice As Integer = 0 To DocSDD.CstmrDrctDbtInitn.PmtInfCollection.Count - 1
                    ' Each id is cut to 29 characters, padded with spaces to 29, and given the
                    ' 1-based position as five digits. For example, "REF" in third position
                    ' becomes "REF", then 26 spaces, then "00003".
                    Dim strIO As String = CutString(DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).PmtInfId, 29).PadRight(29, " "c)
                    Dim strREF As String = strIO & (intIndice + 1).ToString.PadLeft(5, "0"c)
                    DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).PmtInfId = strREF
                Next

                'Ajustement du groupHeader
                Dim intNbTrans As Integer = 0
                Dim dcCtrlSum As Decimal = 0
                For intIndice As Integer = 0 To DocSDD.CstmrDrctDbtInitn.PmtInfCollection.Count - 1
                    ' Group totals are recomputed from the instructions actually written: the
                    ' transaction count comes from each collection, while the amount sums each
                    ' instruction's CtrlSum.
                    DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).NbOfTxs = DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).DrctDbtTxInfCollection.Count
                    intNbTrans += DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).DrctDbtTxInfCollection.Count
                    dcCtrlSum += DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).CtrlSum
                    ' Setting these optional accounts to Nothing keeps XmlSerializer from writing
                    ' them, since it skips null reference members.
                    DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).CdtrAgtAcct = Nothing
                    DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).ChrgsAcct = Nothing
                    DocSDD.CstmrDrctDbtInitn.PmtInfCollection(intIndice).ChrgsAcctAgt = Nothing
                Next
                DocSDD.CstmrDrctDbtInitn.GrpHdr.NbOfTxs = intNbTrans
                DocSDD.CstmrDrctDbtInitn.GrpHdr.CtrlSum = dcCtrlSum

                'Copie vers fichier
                Using sw As New StreamWriter(strFilePath)
                    Dim x1 As New XmlSerializer(DocSDD.GetType())
                    x1.Serialize(sw, DocSDD)
                End Using

                FichierPivot.Entete.CheminFichierDerniereGeneration = strFilePath
            End If

            If File.Exists(FichierPivot.Entete.CheminFichierOrigine) Then
                Try
                    ' With no backup path configured, the backup is the origin path plus ".BAK".
                    ' An existing backup is deleted first because File.Move fails when the
                    ' destination exists.
                    If IsEmpty(gstrFileBak, True) Then
                        gstrFileBak = FichierPivot.Entete.CheminFichierOrigine & ".BAK"
                    End If
                    ' When the backup path equals the origin path, nothing is moved. Any failure
                    ' here is only logged and does not stop the error-file step below.
                    If gstrFileBak <> FichierPivot.Entete.CheminFichierOrigine Then
                        If File.Exists(gstrFileBak) Then
                            File.Delete(gstrFileBak)
                        End If
                        File.Move(FichierPivot.Entete.CheminFichierOrigine, gstrFileBak)

                        Call TestSuppressionFichierBak()
                    End If
                Catch ex As Exception
                    AddEntreeRapportPivot("Erreur lors de la sauvegarde du backup du fichier d'entrée : " & If(gblnDebug, ex.ToString, ex.Message))
                End Try
            End If


            If Not FichierErreur Is Nothing Then

                GblnErreurDetectee = True

                If IsEmpty(gstrFileErr, True) Then
                    ' Without a configured name, the error file is named after the origin path, or
                    ' strFilePath when the origin is blank, followed by "_", the short date with
                    ' "/" replaced by "_", and ".ERR".
                    gstrFileErr = IIf(FichierPivot.Entete.CheminFichierOrigine Is Nothing OrElse FichierPivot.Entete.CheminFichierOrigine.Trim = "",
                                      strFilePath, FichierPivot.Entete.CheminFichierOrigine).ToString & "_" & Now.ToShortDateString.Replace("/", "_") & ".ERR"

                End If

                ' File.SetAttributes throws if no file exists at gstrFileErr, so this call must
                ' leave a file at that path; the throw would land in the Catch at 682.
                ToCFONB_160_Prelevements(gstrFileErr, True)

                FichierErreur.Entete.CheminFichierDerniereGeneration = gstrFileErr
                File.SetAttributes(gstrFileErr, FileAttributes.ReparsePoint)
                AddEntreeRapportPivot("Erreur(s) lors de la conversion")
            Else
                AddEntreeRapportPivot("La conversion s'est bien déroulée")
            End If

            ' Reports how many mandates were created during this conversion, with Pluriel adding
            ' the plural ending.
            AddEntreeRapportPivot( _
                _intNbMandatCree & " mandat" & Pluriel(_intNbMandatCree, False) & " créé" & Pluriel(_intNbMandatCree, False) _
            )

        Catch ex As Exception
            ' With gblnDebug the full exception text, including the stack trace, goes into the
            ' report; otherwise only the message.
            AddEntreeRapportPivot("Erreur lors de la génération du SDD : " & If(gblnDebug, ex.ToString, ex.Message))
        End Try

        ' This runs outside the Try, so the conversion increment is stored in PARAM_DIVERS even
        ' when the conversion failed. A value of 0 or less leaves the row unchanged.
        If gintIncrementAuto > 0 Then
            BaseDeDonnees.ExecuterRequete( _
                "UPDATE PARAM_DIVERS SET VALEUR_PARAM = " & gintIncrementAuto & " WHERE NOM_PARAM = 'INCREMENT_CONVERSION'", _
                AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), _
                True, Nothing, True, -1, Nothing _
            )
        End If

    End Sub


End Class
