' Turns a parsed SEPAmail missive file into rows of the shared detail table
' TableDetailFichierInfoComplementaire: for each missive, one header row with record code 31 and
' then its detail rows with record code 34, all sharing the same ID_RELEVE.
' RelevesAnalyseSEPAmailMissiveFile fills a schema copy of that table and sets the file's type
' once, from the first missive. It then sends each missive to a Report, Acknowledgement or Enroll
' branch, which looks up payment requests, domiciliations and emitter numbers in the database or
' in in-memory tables. After each missive, the header row gets the counts and whether every detail
' stayed integrable. Rows are merged into the shared table only when the whole loop finishes; an
' exception outside the inner Try blocks is logged and nothing from the file is merged.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.smr

Partial Module Releves

    ''' <summary>
    ''' Takes the deserialized file and its FileInfo, which supplies only the file name and creation
    ''' time for the rows. The rows it builds are appended to the module-level
    ''' TableDetailFichierInfoComplementaire.
    ''' </summary>
    Public Sub RelevesAnalyseSEPAmailMissiveFile(ByVal doc As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier, ByVal fi As System.IO.FileInfo)

        Try
            ' Recupération du type de CREDIT (ou name) de l'extrait
            Dim SEPAmailTypExtraitCredit As String = String.Empty
            ' Stays Nothing until the first missive is read and is never reset, so every later
            ' missive of the file is handled with the type label of the first one.
            Dim SEPAmailMsgType As System.Nullable(Of TurboDLL.smr.MessageType) = Nothing
            ' Starts at -1 and is incremented at the top of each pass, so the first missive gets
            ' ID_RELEVE 0, the second 1, and so on. This value ties a 31 header to its 34 details.
            Dim nLigneAnalyseFichier As Integer = -1
            ' Cleared by any detail that cannot be integrated, and copied into the header's
            ' INTEGRABLE once the missive is done.
            Dim LigneFichierOk As Boolean
            Dim NewLigneFichier As System.Data.DataRow
            ' DataTable.Clone copies the columns but no rows, so the work happens apart from the
            ' shared table until the final Merge.
            Dim details As System.Data.DataTable = TableDetailFichierInfoComplementaire.Clone

            ' Recherche de l'émetteur SEPAmail
            Dim sql As String = "SELECT SOCIETE.SOC_NOM, NO_EMETTEUR.DOS_EMETTEUR FROM  " & _
                "(SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                " LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE WHERE NO_EMETTEUR.APPL_CODE = 'SMR'"
            ' Loaded once per file and read only by the Enroll branch to turn a creditor ICQX into
            ' a company name. Because the WHERE clause filters on NO_EMETTEUR, only companies with
            ' an SMR emitter number are returned, despite the LEFT JOINs.
            Dim TDemetteurs As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)

            For Each missive As TurboDLL.smr.Missive In doc.MsvCollection
                ' Reset for each missive so that a failure in one missive does not mark the next
                ' header as not integrable.
                LigneFichierOk = True
                nLigneAnalyseFichier += 1
                Dim nombre_total_ecritures As Integer = 0
                Dim nombre_extraits As Integer = 0
                Dim nombre_ecritures As Integer = 0

                ' S'il n'y a pas d'info de typage, on affecte le type DRE par défaut
                ' Typage du SEPAmail
                If Not SEPAmailMsgType.HasValue Then
                    ' The numeric message type from the message header is cast to the library
                    ' enum. It is only done while the type is still unknown.
                    SEPAmailMsgType = CType(missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp, TurboDLL.smr.MessageType)

                    ' Turns the message type into the label that drives every later Select Case. A
                    ' type matching none of the first three cases is labelled as an
                    ' acknowledgement when the missive itself is an acknowledgement or negative
                    ' acknowledgement. Otherwise it becomes "SEPAmail - " plus the enum name,
                    ' which matches no processing branch, so such a missive produces only its
                    ' header row.
                    Select Case SEPAmailMsgType
                        Case TurboDLL.smr.MessageType.payment_activation_report_001
                            SEPAmailTypExtraitCredit = "SEPAmail - Report"

                        Case TurboDLL.smr.MessageType.payment_activation_request_002
                            SEPAmailTypExtraitCredit = "SEPAmail - Request"

                        Case TurboDLL.smr.MessageType.payment_activation_enroll_001
                            SEPAmailTypExtraitCredit = "SEPAmail - Enroll"

                        Case Else
                            If missive.sepamail_missive_001.MsvTyp = TurboDLL.smr.MissiveType.Acknowledgment OrElse missive.sepamail_missive_001.MsvTyp = TurboDLL.smr.MissiveType.NegativeAcknowledgment Then
                                SEPAmailTypExtraitCredit = "SEPAmail - Acknowledgement"
                            Else
                                SEPAmailTypExtraitCredit = "SEPAmail - " & SEPAmailMsgType.Value.ToString
                            End If
                    End Select
                End If

                Dim TitulaireCompteDemandeurSMR As String = String.Empty
                Dim DatePremiereEcritureFichier As Date? = Nothing
                Dim NoCompteDemandeurSMR As TurboDLL.Compte_Emetteur = Nothing

                Dim Msgid As String = missive.sepamail_missive_001.MsvId

                ' Only reports resolve the account holder here; for the other labels
                ' TitulaireCompteDemandeurSMR stays empty, and so does the header's EMETEUR.
                Select Case SEPAmailTypExtraitCredit
                    Case "SEPAmail - Report"
                        ' Reads the first payment and first transaction with no count check. An
                        ' empty collection raises, which ends up in the outer Catch, so none of
                        ' the file's rows are merged.
                        With missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationReport.sepamail_message_payment_activation_report_001.RepCompl.Report
                            DatePremiereEcritureFichier = .OrgnlGrpInfAndSts.OrgnlCreDtTm

                            ' Récupération des informations du compte
                            With .OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.CdtrAcct.Id
                                ' Account details are looked up from the creditor IBAN of the
                                ' original transaction, in euros. The account label becomes the
                                ' holder name shown on the header and on the first draft of the
                                ' detail row.
                                NoCompteDemandeurSMR = TurboDLL.ContenuFichier.Recuperation_Info_Compte(.IBAN, "EUR")
                                TitulaireCompteDemandeurSMR = NoCompteDemandeurSMR.Libelle_Compte
                            End With
                        End With

                    Case "SEPAmail - Request"

                End Select

                ' Insertion de l'entête
                NewLigneFichier = details.NewRow
                ' Record code 31 marks the per-missive header. The counts and INTEGRABLE are
                ' placeholders here and are overwritten after the missive's details are built.
                NewLigneFichier("CODE_ENREGISTREMENT") = "31"
                NewLigneFichier("ID_RELEVE") = nLigneAnalyseFichier

                ' Holds the account holder for reports and an empty string for every other label.
                NewLigneFichier("EMETEUR") = TitulaireCompteDemandeurSMR
                NewLigneFichier("DOS_CB") = missive.sepamail_missive_001.MsvHdr.Snd.IBAN
                ' Only reports get a bank branch, taken by passing part of the sender IBAN (cut
                ' with CutString at 4 and 8) to GetAgenceFromCodeBic. Every other label shows "-".
                NewLigneFichier("DOS_BANQUE") = If(SEPAmailTypExtraitCredit = "SEPAmail - Report", GetAgenceFromCodeBic(TurboDLL.General.CutString(missive.sepamail_missive_001.MsvHdr.Snd.IBAN, 4, 8)), "-")
                NewLigneFichier("NOM_FICHIER") = fi.Name
                ' The reception date is the file's creation time on disk, stored as text in the
                ' current culture's format.
                NewLigneFichier("DATE_RECEPTION") = fi.CreationTime.ToString
                NewLigneFichier("DATE_RELEVE") = missive.sepamail_missive_001.MsvHdr.SndDtTm
                NewLigneFichier("ID_ECRITURE") = 0
                NewLigneFichier("MONTANT_TOTAL") = 0
                NewLigneFichier("TYPE_ID") = "SEPAmail"
                NewLigneFichier("TYPE_EXTRAIT") = SEPAmailTypExtraitCredit
                NewLigneFichier("CODE_OPERATION") = "00"
                NewLigneFichier("NB_EXTRAITS_FICHIER") = 0
                NewLigneFichier("NB_ECRITURES_FICHIER") = 0

                ' The header is added before any detail, so in the table it comes ahead of the 34
                ' rows with the same ID_RELEVE.
                details.Rows.Add(NewLigneFichier)

                ' Traitements spécifiques
                Select Case SEPAmailTypExtraitCredit
                    Case "SEPAmail - Report"
                        ' Short alias for the report body that the statements below keep walking.
                        Dim missivecontent As sepamail_message_payment_activation_report_001 = missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationReport.sepamail_message_payment_activation_report_001
                        Dim ecr_libelle As New List(Of String)
                        Dim nEcriture As Integer = 0


                        nombre_extraits += 1


                            ' A report yields exactly one detail row, built from the first
                            ' transaction of the first original payment.
                            NewLigneFichier = details.NewRow
                            NewLigneFichier("CODE_ENREGISTREMENT") = "34"
                            NewLigneFichier("CODE_OPERATION") = "00"
                            NewLigneFichier("NOM_FICHIER") = fi.Name
                            NewLigneFichier("EMETEUR") = TitulaireCompteDemandeurSMR
                            ' The detail date is the creation time of the report group header, not
                            ' the missive send time used on the header row.
                            NewLigneFichier("DATE_RELEVE") = missivecontent.RepCompl.Report.GrpHdr.CreDtTm
                            NewLigneFichier("ID_RELEVE") = nLigneAnalyseFichier
                            ' Always 0 here, because nEcriture is never incremented in this
                            ' branch.
                            NewLigneFichier("ID_ECRITURE") = nEcriture
                            NewLigneFichier("ECR_DESTINATAIRE") = String.Empty
                            NewLigneFichier("ECR_DATE1") = DBNull.Value
                            ' The double-underscore Specified flags tell whether the optional
                            ' element was present in the XML. When no decision date was sent, the
                            ' report creation time stands in for the acceptance date.
                            If missivecontent.RepCompl.Complements.__DecisionDateSpecified Then
                                NewLigneFichier("DATE_ACCEPTE") = missivecontent.RepCompl.Complements.DecisionDate
                            Else
                                NewLigneFichier("DATE_ACCEPTE") = missivecontent.RepCompl.Report.GrpHdr.CreDtTm
                            End If
                            ' Each level is checked before it is read, so a missing amount simply
                            ' leaves both amount columns unset. Amounts of zero or below are also
                            ' ignored.
                            If Not missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection Is Nothing AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection.Count > 0 AndAlso _
                                Not missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection Is Nothing AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection.Count > 0 AndAlso _
                                Not missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Amt Is Nothing AndAlso _
                                Not missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Amt.InstdAmt Is Nothing AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Amt.InstdAmt.Value > 0 Then

                                NewLigneFichier("ECR_MONTANT") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Amt.InstdAmt.Value
                                NewLigneFichier("MONTANT_ACCEPTE") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Amt.InstdAmt.Value
                            End If
                            ' Identifiant du message
                            Dim msg_id As String = missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgId
                            ' This is the message id from the message header, not the missive id.
                            ' It is what later matching on ORIGINAL_MESSAGE_ID sees.
                            NewLigneFichier("ORIGINAL_MESSAGE_ID") = msg_id

                            ' Links the report back to the payment request it answers. An empty
                            ' result means no request was found and the row is made
                            ' non-integrable.
                            Dim numDRE As String = SMRGetDRENumFromMissiveP14(missive)
                            If Not IsEmpty(numDRE) Then
                                ' CLng forces the request number to be numeric before it is put
                                ' into the WHERE text. Double.Parse uses the current culture, and
                                ' a value it cannot read raises into the outer Catch.
                                Dim nMontant As Double = Double.Parse(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, "DEMANDE_REGLEMENT", "DRE_MONTANT", "DRE_NUM = " & CLng(numDRE).ToString))
                                ' The request amount fills ECR_MONTANT only when IsEmpty judges
                                ' the cell still unset. When present, the instructed amount from
                                ' the report wins, while MONTANT_ACCEPTE is always replaced by the
                                ' request amount.
                                If IsEmpty(NewLigneFichier("ECR_MONTANT")) Then NewLigneFichier("ECR_MONTANT") = nMontant
                                NewLigneFichier("MONTANT_ACCEPTE") = nMontant
                                NewLigneFichier("INTEGRABLE") = True
                            Else
                                ' Sets the same conformity text as the acknowledgement branch, and
                                ' adds a short note to the INFOS_ADD lines.
                                NewLigneFichier("RAPPORT_CONFORMITE") = "Un ou plusieurs retour(s) SEPAmail non intégrable(s) car la demande de règlement associée n'a pas été trouvée"
                                ecr_libelle.Add("Demande de règlement non trouvée")
                                NewLigneFichier("INTEGRABLE") = False
                                LigneFichierOk = False
                                NewLigneFichier("MONTANT_ACCEPTE") = 0
                            End If

                            ' Montant accepté
                            If Not missivecontent.RepCompl.Complements.PmtModifCollection Is Nothing AndAlso _
                                missivecontent.RepCompl.Complements.PmtModifCollection.Count > 0 AndAlso _
                                Not missivecontent.RepCompl.Complements.PmtModifCollection(0).Amt Is Nothing Then

                                ' A payment modification sets the accepted amount last. For
                                ' example, instructed 150, request 150 and modified 120 gives
                                ' ECR_MONTANT 150 and MONTANT_ACCEPTE 120. With no request found
                                ' and a modification of 80, MONTANT_ACCEPTE ends at 80, not 0.
                                NewLigneFichier("MONTANT_ACCEPTE") = missivecontent.RepCompl.Complements.PmtModifCollection(0).Amt.Value
                            End If

                            ' Each optional complement adds a readable line to ecr_libelle, but
                            ' only when its Specified flag shows it was sent.
                            If missivecontent.RepCompl.Complements.__ImmPmtSpecified AndAlso missivecontent.RepCompl.Complements.ImmPmt Then ecr_libelle.Add("Paiement immédiat accepté")
                            If missivecontent.RepCompl.Complements.__PmtGuaranteeSpecified AndAlso missivecontent.RepCompl.Complements.PmtGuarantee = TurboDLL.smr.PmtGuarantee.Guarantee Then ecr_libelle.Add("La banque garantit le règlement")
                            If missivecontent.RepCompl.Complements.__TrfNatureSpecified Then
                                Select Case missivecontent.RepCompl.Complements.TrfNature
                                    Case TurboDLL.smr.TransferNature.Immediate : ecr_libelle.Add("Paiement immédiat")
                                    Case TurboDLL.smr.TransferNature.Scheduled : ecr_libelle.Add("Paiement à terme")
                                End Select
                            End If
                            ' A positive rebate is formatted with two decimals and reported in
                            ' euros.
                            If missivecontent.RepCompl.Complements.__ImmPmtRebateSpecified AndAlso missivecontent.RepCompl.Complements.ImmPmtRebate > 0 Then
                                ecr_libelle.Add("Remise sur paiement initial de " & TurboDLL.General.FormaterMontant(missivecontent.RepCompl.Complements.ImmPmtRebate.ToString, 2) & " EUR")
                            End If

                            NewLigneFichier("ECR_MONNAIE") = "EUR"
                            ' ECR_LIBELLE2 carries the end-to-end id of the original transaction,
                            ' and ECR_LIBELLE3 the first unstructured remittance line if there is
                            ' one.
                            NewLigneFichier("ECR_LIBELLE2") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlEndToEndId
                            If Not missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.RmtInf.UstrdCollection Is Nothing AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.RmtInf.UstrdCollection.Count > 0 Then
                                NewLigneFichier("ECR_LIBELLE3") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.RmtInf.UstrdCollection(0)
                            End If

                            ' One report is one entry and one statement, so these counts are fixed
                            ' at 1.
                            NewLigneFichier("NB_ECRITURES") = 1
                            NewLigneFichier("NB_ECRITURES_FICHIER") = 1
                            NewLigneFichier("NB_EXTRAITS_FICHIER") = 1

                            ' Si le statut n'est pas recevable
                            Dim strStatut As String = String.Empty

                            ' The status enum's name is mapped to a French label. Any code not
                            ' listed stays visible as "Etat inconnu : " followed by the code.
                            strStatut = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).TxSts.ToString
                            Select Case strStatut
                                Case "ACSC"
                                    NewLigneFichier("STATUT") = "Accepté avec règlement complet"
                                Case "ACSP"
                                    NewLigneFichier("STATUT") = "Accepté par le débiteur"
                                Case "ACWC"
                                    NewLigneFichier("STATUT") = "Accepté avec modifications"
                                Case "RJCT"
                                    NewLigneFichier("STATUT") = "Rejeté"
                                Case Else
                                    NewLigneFichier("STATUT") = "Etat inconnu : " & strStatut
                            End Select

                            NewLigneFichier("TYPE_EXTRAIT") = SEPAmailTypExtraitCredit
                            ' All collected notes go into INFOS_ADD, one per line. INFOS_ADD is
                            ' left unset when there are none.
                            If ecr_libelle.Count > 0 Then NewLigneFichier("INFOS_ADD") = String.Join(vbNewLine, ecr_libelle.ToArray)
                            NewLigneFichier("TYPE_ID") = "SEPAmail"

                            ' Defaults to an empty reason, so a row without reject details still
                            ' has a value.
                            NewLigneFichier("ECR_MOTIF_REJET") = ""

                            ' The Count checks here do not guard against Nothing collections. The
                            ' empty Catch treats any failure while reading the reason as meaning
                            ' there is no reject information.
                            Try
                                If missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection.Count > 0 AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection.Count > 0 AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).StsRsnInfCollection.Count > 0 AndAlso _
                                missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).StsRsnInfCollection(0).AddtlInfCollection.Count > 0 AndAlso _
                                Not String.IsNullOrEmpty(missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).StsRsnInfCollection(0).AddtlInfCollection(0)) Then

                                    ' Only the first additional-information text of the first
                                    ' status reason is kept.
                                    NewLigneFichier("ECR_MOTIF_REJET") = TurboDLL.General.TransformeCStr(missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).StsRsnInfCollection(0).AddtlInfCollection(0))
                                End If
                            Catch ex As Exception
                                ' Pas forcément d'info de rejet
                            End Try

                            ' Informations sur le compte destinataire
                            NewLigneFichier("NOM_CREANCIER") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Cdtr.Nm
                            ' The creditor name replaces the account label set earlier, so on
                            ' detail rows EMETEUR is the creditor and not the account holder.
                            NewLigneFichier("EMETEUR") = NewLigneFichier("NOM_CREANCIER")
                            ' DOS_CB and COMPTE_CREANCIER both take the creditor IBAN as the
                            ' report gives it, without formatting.
                            NewLigneFichier("DOS_CB") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.CdtrAcct.Id.IBAN
                            NewLigneFichier("COMPTE_CREANCIER") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.CdtrAcct.Id.IBAN

                            ' Informations sur le compte payeur
                            NewLigneFichier("NOM_DEBITEUR") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Dbtr.Nm

                            ' The debtor IBAN is stored raw as well, unlike the acknowledgement
                            ' branch, which formats accounts.
                            NewLigneFichier("COMPTE_DEBITEUR") = missivecontent.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.DbtrAcct.Id.IBAN

                            ' Références client
                            Dim sRef As New System.Text.StringBuilder

                            ' AppendLine puts each customer reference on its own line, so
                            ' ECR_LIBELLE1 ends with a line break. It is empty when no references
                            ' were sent.
                            If Not missivecontent.RepCompl.Complements.CustRefCollection Is Nothing Then
                                For i = 0 To missivecontent.RepCompl.Complements.CustRefCollection.Count - 1
                                    sRef.AppendLine(TurboDLL.General.TransformeCStr(missivecontent.RepCompl.Complements.CustRefCollection(i).Value))
                                Next
                            End If
                            NewLigneFichier("ECR_LIBELLE1") = sRef.ToString

                        ' Added only after all columns are filled, so the row never sits in the
                        ' table half built.
                        details.Rows.Add(NewLigneFichier)

                    ' An acknowledgement has no amount of its own. Amounts and accounts come from
                    ' the payment requests found through the missive id.
                    Case "SEPAmail - Acknowledgement"
                        ' SMR Acquittements
                        nombre_ecritures += 1
                        ' A failure anywhere in this block is logged and makes the missive
                        ' non-integrable. Any rows already added for it stay in details.
                        Try
                            Dim MissAck As TurboDLL.smr.MissiveAcquittement = missive.sepamail_missive_001.MsvAcq
                            Dim ICQX As String = String.Empty
                            ' The missive id is the key used to find the payment request this
                            ' acknowledgement answers.
                            Dim numMsgFromIdRemise As String = TransformeCStr(missive.sepamail_missive_001.MsvId)
                            ' EN attendant de trouver mieux : Récupération via la demande de règlement
                            Dim typeDemande As TurboDLL.SEPAmailRUBIS.enumTypeSMRACK = Nothing
                            ' The Select below depends on this call setting typeDemande as well as
                            ' returning the request row. drDR is read only in the multiple and
                            ' single cases.
                            Dim drDR As DataRowView = TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(numMsgFromIdRemise, typeDemande)

                            ' Three outcomes: no request, which gives one non-integrable row;
                            ' several requests, which give one row per request; or exactly one
                            ' request, which gives one row.
                            Select Case typeDemande
                                Case TurboDLL.SEPAmailRUBIS.enumTypeSMRACK.SMR_PAS_DE_DEMANDE_REGLEMENT_ASSOCIEE
                                    ' With no request there is no amount, creditor or debtor to
                                    ' show. The row keeps the acknowledgement status and
                                    ' description so it can still be seen.
                                    NewLigneFichier = details.NewRow
                                    NewLigneFichier("CODE_ENREGISTREMENT") = "34"
                                    NewLigneFichier("CODE_OPERATION") = "00"
                                    NewLigneFichier("NOM_FICHIER") = fi.Name
                                    NewLigneFichier("DATE_RELEVE") = TransformeCDateTime(missive.sepamail_missive_001.MsvHdr.SndDtTm)
                                    NewLigneFichier("NB_EXTRAITS_FICHIER") = 1
                                    NewLigneFichier("NB_ECRITURES") = 1
                                    NewLigneFichier("RAPPORT_CONFORMITE") = "Un ou plusieurs retour(s) SEPAmail non intégrable(s) car la demande de règlement associée n'a pas été trouvée"
                                    NewLigneFichier("INTEGRABLE") = False
                                    LigneFichierOk = False
                                    NewLigneFichier("ECR_MONTANT") = 0
                                    NewLigneFichier("ORIGINAL_MESSAGE_ID") = numMsgFromIdRemise
                                    NewLigneFichier("TYPE_EXTRAIT") = "SEPAmail - Acknowledgement"
                                    NewLigneFichier("TYPE_ID") = "SEPAmail"
                                    ' The acknowledgement status is shown as its enum name in
                                    ' upper case.
                                    NewLigneFichier("STATUT") = MissAck.AcqSta.ToString.ToUpper
                                    ' The missive's description comes first, followed by a line
                                    ' saying why the row cannot be integrated.
                                    NewLigneFichier("INFOS_ADD") = TransformeCStr(MissAck.AcqDes) & vbNewLine & "Demande de règlement non trouvée"
                                    ' "--" marks that no emitter number could be found for this
                                    ' row.
                                    NewLigneFichier("ICQX") = "--"
                                    details.Rows.Add(NewLigneFichier)

                                Case TurboDLL.SEPAmailRUBIS.enumTypeSMRACK.SMR_DEMANDES_REGLEMENT_MULTIPLES
                                    ' On recherche la ou les demandes de règlement
                                    Dim drsDemande As DataRowView()
                                    ' Fetches from memory every payment request that shares the
                                    ' REDRE_NUM of the row already found, which gives all requests
                                    ' of the same remittance.
                                    drsDemande = BaseDeDonnees.RecupererDonneesTabDataRowMemoire( _
                                        New String() {TransformeCStr(drDR("REDRE_NUM"))}, _
                                        New String() {"REDRE_NUM"}, _
                                        BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)

                                    ' Each request gets its own detail row under the same header,
                                    ' with its own amount and debtor.
                                    For Each row As DataRowView In drsDemande
                                        NewLigneFichier = details.NewRow
                                        NewLigneFichier("CODE_ENREGISTREMENT") = "34"
                                        NewLigneFichier("CODE_OPERATION") = "00"
                                        NewLigneFichier("NOM_FICHIER") = fi.Name
                                        NewLigneFichier("DATE_RELEVE") = TransformeCDateTime(missive.sepamail_missive_001.MsvHdr.SndDtTm)
                                        NewLigneFichier("NB_EXTRAITS_FICHIER") = 1
                                        NewLigneFichier("NB_ECRITURES") = 1
                                        ' The amount is the request's own DRE_MONTANT converted
                                        ' with TransformeCDbl.
                                        NewLigneFichier("ECR_MONTANT") = TransformeCDbl(row("DRE_MONTANT"))
                                        NewLigneFichier("INTEGRABLE") = True

                                        ' on recherche l'info du domiciliataire
                                        Dim NumDom As Integer = TransformeCInt(row("REDRE_NUM"), 0)
                                        ' The remittance number leads to the domiciliation code
                                        ' (DOS_CODE), which is then used both for the creditor's
                                        ' details and for the emitter number.
                                        Dim DosCode As Integer = CInt(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire( _
                                            BaseDeDonnees.ListeBDDMemoire.SMR_REMISE_DRE, _
                                            "DOS_CODE", _
                                            New String() {NumDom}, _
                                            New String() {"REDRE_NUM"} _
                                            ))

                                        ' A missing domiciliation leaves the creditor columns and
                                        ' ICQX unset for this row. The row is still integrable.
                                        Dim drDom As DataRowView = TurboDLL.BaseDeDonnees.RecupererDonneesDataRowMemoire( _
                                            New String() {DosCode}, _
                                            New String() {"DOS_CODE"}, _
                                            BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)

                                        If Not drDom Is Nothing Then
                                            NewLigneFichier("NOM_CREANCIER") = TransformeCStr(drDom("DOS_INTITULE"))
                                            NewLigneFichier("EMETEUR") = TransformeCStr(drDom("DOS_INTITULE"))
                                            ' A formatted QXBAN is preferred; when it is empty,
                                            ' the domiciliation's IBAN formatted by
                                            ' GeneralFormaterIbanBban is used instead.
                                            Dim qxban As String = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(drDom("DOS_QXBAN")))
                                            If IsEmpty(qxban) Then qxban = General.GeneralFormaterIbanBban(TransformeCStr(drDom("DOS_IBAN")), 1)
                                            NewLigneFichier("DOS_CB") = qxban
                                            NewLigneFichier("COMPTE_CREANCIER") = qxban
                                            ' ICQX is looked up once per missive, from the first
                                            ' domiciliation found. Later rows reuse that value
                                            ' even if their own domiciliation differs.
                                            If IsEmpty(ICQX) Then
                                                ICQX = TransformeCStr( _
                                                    BaseDeDonnees.RecupererDonneeChampMemoire( _
                                                        BaseDeDonnees.ListeBDDMemoire.SE_SOC_NO_EMETTEUR, _
                                                        "DOS_EMETTEUR", _
                                                        New String() {DosCode}, _
                                                        New String() {"DOS_CODE"} _
                                                        ))
                                            End If
                                        End If

                                        ' The debtor column shows the request's DEST_CODE, and its
                                        ' account follows the same QXBAN-then-IBAN fallback as the
                                        ' creditor.
                                        NewLigneFichier("NOM_DEBITEUR") = TransformeCStr(row("DEST_CODE"))
                                        Dim qxbanDebiteur As String = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(row("DRE_QXBAN")))
                                        If IsEmpty(qxbanDebiteur) Then qxbanDebiteur = General.GeneralFormaterIbanBban(TransformeCStr(row("DRE_IBAN")), 1)
                                        NewLigneFichier("COMPTE_DEBITEUR") = qxbanDebiteur

                                        NewLigneFichier("TYPE_EXTRAIT") = "SEPAmail - Acknowledgement"
                                        NewLigneFichier("TYPE_ID") = "SEPAmail"
                                        ' Every row of the missive shares the acknowledgement's
                                        ' status and description.
                                        NewLigneFichier("STATUT") = MissAck.AcqSta.ToString.ToUpper
                                        NewLigneFichier("ICQX") = ICQX
                                        NewLigneFichier("INFOS_ADD") = TransformeCStr(MissAck.AcqDes)
                                        details.Rows.Add(NewLigneFichier)
                                    Next

                                ' Same row layout as one pass of the multiple-request loop, but
                                ' built from drDR itself.
                                Case TurboDLL.SEPAmailRUBIS.enumTypeSMRACK.SMR_UNE_DEMANDE_REGLEMENT
                                    NewLigneFichier = details.NewRow
                                    NewLigneFichier("CODE_ENREGISTREMENT") = "34"
                                    NewLigneFichier("CODE_OPERATION") = "00"
                                    NewLigneFichier("NOM_FICHIER") = fi.Name
                                    NewLigneFichier("DATE_RELEVE") = TransformeCDateTime(missive.sepamail_missive_001.MsvHdr.SndDtTm)
                                    NewLigneFichier("NB_EXTRAITS_FICHIER") = 1
                                    NewLigneFichier("NB_ECRITURES") = 1
                                    ' The single request's DRE_MONTANT becomes the entry amount.
                                    NewLigneFichier("ECR_MONTANT") = TransformeCDbl(drDR("DRE_MONTANT"))
                                    NewLigneFichier("INTEGRABLE") = True

                                    ' on recherche l'info du domiciliataire
                                    Dim NumDom As Integer = TransformeCInt(drDR("REDRE_NUM"), 0)
                                    ' Same path as above: the remittance number gives DOS_CODE,
                                    ' and DOS_CODE gives the domiciliation and the emitter number.
                                    Dim DosCode As Integer = CInt(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire( _
                                        BaseDeDonnees.ListeBDDMemoire.SMR_REMISE_DRE, _
                                        "DOS_CODE", _
                                        New String() {NumDom}, _
                                        New String() {"REDRE_NUM"} _
                                        ))

                                    Dim drDom As DataRowView = TurboDLL.BaseDeDonnees.RecupererDonneesDataRowMemoire( _
                                        New String() {DosCode}, _
                                        New String() {"DOS_CODE"}, _
                                        BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)

                                    ' When the domiciliation is found, it supplies the creditor
                                    ' name, account and ICQX. Otherwise those columns stay unset.
                                    If Not drDom Is Nothing Then
                                        NewLigneFichier("NOM_CREANCIER") = TransformeCStr(drDom("DOS_INTITULE"))
                                        NewLigneFichier("EMETEUR") = TransformeCStr(drDom("DOS_INTITULE"))
                                        Dim qxban As String = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(drDom("DOS_QXBAN")))
                                        If IsEmpty(qxban) Then qxban = General.GeneralFormaterIbanBban(TransformeCStr(drDom("DOS_IBAN")), 1)
                                        NewLigneFichier("DOS_CB") = qxban
                                        NewLigneFichier("COMPTE_CREANCIER") = qxban
                                        ' ICQX is still empty here, because in this case it is
                                        ' looked up only once.
                                        If IsEmpty(ICQX) Then
                                            ICQX = TransformeCStr( _
                                                BaseDeDonnees.RecupererDonneeChampMemoire( _
                                                    BaseDeDonnees.ListeBDDMemoire.SE_SOC_NO_EMETTEUR, _
                                                    "DOS_EMETTEUR", _
                                                    New String() {DosCode}, _
                                                    New String() {"DOS_CODE"} _
                                                    ))
                                        End If
                                    End If

                                    ' The debtor account falls back from the formatted QXBAN to
                                    ' the formatted IBAN.
                                    NewLigneFichier("NOM_DEBITEUR") = TransformeCStr(drDR("DEST_CODE"))
                                    Dim qxbanDebiteur As String = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(drDR("DRE_QXBAN")))
                                    If IsEmpty(qxbanDebiteur) Then qxbanDebiteur = General.GeneralFormaterIbanBban(TransformeCStr(drDR("DRE_IBAN")), 1)
                                    NewLigneFichier("COMPTE_DEBITEUR") = qxbanDebiteur

                                    NewLigneFichier("TYPE_EXTRAIT") = "SEPAmail - Acknowledgement"
                                    NewLigneFichier("TYPE_ID") = "SEPAmail"
                                    NewLigneFichier("STATUT") = MissAck.AcqSta.ToString.ToUpper
                                    NewLigneFichier("ICQX") = ICQX
                                    NewLigneFichier("INFOS_ADD") = TransformeCStr(MissAck.AcqDes)
                                    ' After the Select, the header of this missive is updated
                                    ' using LigneFichierOk.
                                    details.Rows.Add(NewLigneFichier)
                            End Select
                        Catch ex As Exception
                            Dim AbortReportImport As String = ""
                            LigneFichierOk = False
                            ' The log line names the file and carries the message and stack trace.
                            ' LigneFichierOk, cleared just above, makes the header non-integrable.
                            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'analyse d'un acquittement SEPAmail (" & fi.Name & ") : " & ex.Message & " " & ex.StackTrace)
                        End Try

                    Case "SEPAmail - Requet"

                    Case "SEPAmail - Enroll"
                        ' An enrolment carries no payment. It builds a single row identifying the
                        ' creditor company by ICQX and the debtor by name and account.
                        Dim missivecontent As sepamail_message_payment_activation_enroll_001 = missive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationEnroll.sepamail_message_payment_activation_enroll_001
                        Dim ecr_libelle As New List(Of String)
                        Dim nEcriture As Integer = 0

                        nombre_extraits += 1

                        NewLigneFichier = details.NewRow
                        NewLigneFichier("CODE_ENREGISTREMENT") = "34"
                        NewLigneFichier("CODE_OPERATION") = "00"
                        NewLigneFichier("NOM_FICHIER") = fi.Name
                        NewLigneFichier("EMETEUR") = TitulaireCompteDemandeurSMR
                        ' Doubling single quotes escapes the ICQX inside the DataTable filter
                        ' expression, so a quote in the value cannot break the filter.
                        Dim drs_tier() As DataRow = TDemetteurs.Select("DOS_EMETTEUR = '" & Replace(missivecontent.CdtrICQX, "'", "''") & "'")

                        Try
                            ' Only a missing ICQX makes an enrolment non-integrable. An unknown or
                            ' ambiguous company is shown in EMETEUR but stays integrable.
                            Dim IsIntegrable As Boolean = True
                            NewLigneFichier("TYPE_EXTRAIT") = "Enrôlement SEPAmail"
                            NewLigneFichier("DATE_RELEVE") = CDate(missive.sepamail_missive_001.MsvHdr.SndDtTm)
                            ' Emitter label rules: an empty ICQX gives "ICQX non renseigné"; no
                            ' matching company gives "Société inconnue" with the ICQX; two or more
                            ' matches give "-- Multiple --"; exactly one match gives that
                            ' company's SOC_NOM.
                            If IsEmpty(missivecontent.CdtrICQX) Then
                                NewLigneFichier("EMETEUR") = "ICQX non renseigné"
                                IsIntegrable = False
                            ElseIf drs_tier Is Nothing OrElse (drs_tier.Length = 0) Then
                                NewLigneFichier("EMETEUR") = "Société inconnue (ICQX : " & missivecontent.CdtrICQX & ")"
                            Else
                                NewLigneFichier("EMETEUR") = If(drs_tier.Length <> 1, "-- Multiple --", _
                                                                TransformeCStr(drs_tier(0).Item("SOC_NOM")))
                            End If

                            ' Holds the debtor IBAN, which is formatted into COMPTE_DEBITEUR
                            ' below.
                            Dim idd As String = missivecontent.DbtrAcct.Id.IBAN

                            ' The bank account columns are set to fixed values, because an
                            ' enrolment names no creditor account.
                            NewLigneFichier("DOS_CB") = ""
                            NewLigneFichier("DOS_CG") = ""
                            NewLigneFichier("DOS_COMPTE") = "--"
                            NewLigneFichier("DOS_CLERIB") = ""
                            Dim sRef As New System.Text.StringBuilder
                            ' References are joined with spaces and the trailing space is trimmed,
                            ' so references "A" and "B" become "A B".
                            For Each referenceClient As CustRef In missivecontent.CustRefCollection
                                sRef.Append(referenceClient.Value).Append(" ")
                            Next

                            ' INFOS_ADD packs three fields separated by pipes: the ICQX, the
                            ' debtor name and the references, for example "X1|D|A B".
                            NewLigneFichier("INFOS_ADD") = missivecontent.CdtrICQX & "|" & missivecontent.DbtrName _
                            & "|" & sRef.ToString.Trim()

                            ' The debtor's display name, not DbtrName, is used for the
                            ' NOM_DEBITEUR column.
                            NewLigneFichier("NOM_DEBITEUR") = TransformeCStr(missivecontent.DbtrDsplName)

                            ' The debtor IBAN is formatted by GeneralFormaterQXBAN with an empty
                            ' second argument, then passed through TransformeCStr.
                            NewLigneFichier("COMPTE_DEBITEUR") = TransformeCStr(TurboDLL.General.GeneralFormaterQXBAN(idd, ""))

                            NewLigneFichier("INTEGRABLE") = IsIntegrable

                            ' The amount is a zero Decimal, since an enrolment moves no money.
                            NewLigneFichier("ECR_MONTANT") = 0D
                            NewLigneFichier("NB_ECRITURES") = 1

                        Catch ex_ema As Exception
                            Dim AbortWrittingErrorEmail As String = ""
                            ' On failure the partly filled row is kept but marked non-integrable,
                            ' and the header will be marked the same way.
                            NewLigneFichier("INTEGRABLE") = False
                            LigneFichierOk = False
                            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'analyse d'un enrôlement SEPAmail (" & fi.Name & ") : " & ex_ema.Message & " " & ex_ema.StackTrace)
                        End Try

                        ' Reached both after success and after a caught error, so an enrolment
                        ' always adds exactly one detail row.
                        details.Rows.Add(NewLigneFichier)

                End Select

                ' Finds this missive's header by record code and ID_RELEVE. The (0) index relies
                ' on the header added earlier in the same pass.
                Dim Index As Integer = details.Rows.IndexOf(details.Select("CODE_ENREGISTREMENT = '31' AND ID_RELEVE = " & nLigneAnalyseFichier)(0))
                ' Both counts take the number of missives in the whole document, not the rows
                ' built for this one. With three missives, every header shows 3 and 3.
                details.Rows(Index)("NB_EXTRAITS_FICHIER") = doc.MsvCollection.Count()
                details.Rows(Index)("NB_ECRITURES") = doc.MsvCollection.Count()
                ' The header stays integrable only if no detail row of this missive cleared
                ' LigneFichierOk. The Enroll branch clears it only when its row cannot be built.
                details.Rows(Index)("INTEGRABLE") = LigneFichierOk
            Next

            If Not details Is Nothing Then
                ' Reached only when every missive was processed without an unhandled error. The
                ' rows then join the shared table, whose schema details copied at the start.
                TableDetailFichierInfoComplementaire.Merge(details)
            End If
        Catch ex As Exception
            ' Any error not handled inside a branch ends here: it is logged with its stack trace,
            ' and the file contributes no rows at all.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'analyse du fichier SEPAmail de missive : " & ex.Message & " " & ex.StackTrace)
        End Try

    End Sub

End Module
