' Synchronises this suite with the TSS server. Signed Tss_Xml messages are posted with PostDonnee,
' and every reply is deserialised and must pass VerificationAutenticite; the results are stored in
' the SYNC_FILE_TSS, DESTINATAIRE_FILE_TSS, SYNC_REL_TSS and AUTH_SEV2 tables. A file round first
' runs RecuperationFluxEtValidation to fetch the order ids and validations the smartphones hold,
' then UpdateFluxAValider, which asks ListeFluxAndDeleteToSend for the orders and ACKs to post;
' the module list lstFluxToDelete carries hashes from the builder to the sender within that round.
' EnvoyerReleve sends bank statements on its own, using RecuperationDateDeSynchro,
' CleanListeReleveAEnvoyer and the two Check functions to decide whether to send and to whom. The
' integration routines lock the RELEVE module, process each AFB folder and then generate balances,
' and ConversionOperationsCFONB migrates EBICS operations, accounts and profiles to SCT and SDD.
Imports System.Net
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text
Imports System.Security.Cryptography
Imports System.Xml
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.Internet
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.TSS

''' <summary>
''' All members are module-level and read shared globals such as gstrServeurTSS, glstDateSynchro,
''' gstrId and gstrCheminAFB as they stand when called; lstFluxToDelete only means something between
''' a ListeFluxAndDeleteToSend call and the UpdateFluxAValider loop that consumes its result.
''' </summary>
Public Module General
    ''' <summary>
    ''' Hashes waiting for local deletion once their DELETED ack has been accepted. The list
    ''' is emptied each time a round's messages are built.
    ''' </summary>
    Private lstFluxToDelete As New List(Of String)

#Region "TSS"

    ''' <summary>
    ''' Fetches the current state from TSS with one USERS request. The single message of the signed
    ''' reply holds a TssResponse with the order ids the smartphones know and the validations they
    ''' sent. On success both ByRef lists are replaced by the response's lists; on any failure False
    ''' is returned and the lists keep the values passed in. A Nothing response from PostDonnee
    ''' skips everything and still returns True, again leaving the lists unchanged.
    ''' </summary>
    Public Function RecuperationFluxEtValidation(ByRef lstOrderId As List(Of Order_Id), ByRef lstValidations As List(Of Tss_Xml)) As Boolean
        Try
            ' The request carries only the message type, with every other constructor argument
            ' Nothing; Serialize gives the bytes posted as the body.
            Dim tsX As New Tss_Xml(Type_Message_TSS.USERS, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            AddEntreeRapport("Demande des flux et validations de TSS")
            ' PostDonnee gives Nothing when no response is obtained; the If below then skips the
            ' whole parse and falls through to the True result.
            Dim rqt As Net.WebResponse = PostDonnee(gstrServeurTSS, tsX.Serialize.ToArray)
            If rqt IsNot Nothing Then
                Dim responseFromServer As IO.Stream = rqt.GetResponseStream
                Dim reader As New StreamReader(responseFromServer)
                Dim response As String = reader.ReadToEnd()
                ' The body is read in full before parsing so that the raw text is still available
                ' to the inner Catch, which logs it when it is not a valid Tss_Xml, for example an
                ' error code sent by the server.
                reader.Close()
                Try
                    Dim SerialReponse As New Xml.Serialization.XmlSerializer(GetType(Tss_Xml))
                    Dim sW As New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(response))
                    ' Deserialize returns Object; assigning it to a Tss_Xml variable relies on
                    ' VB's implicit narrowing conversion, and a reply of another type throws into
                    ' the inner Catch.
                    tsX = SerialReponse.Deserialize(sW)

                    ' The reply must authenticate before any of its content is read; a failure is
                    ' logged as an error and returns False without touching the ByRef lists.
                    If Not tsX.VerificationAutenticite Then
                        AddEntreeRapport("Problème lors d'authentification de la réponse",,, True)
                        Return False
                    End If

                    ' Exactly one message is expected, because the TssResponse is read from
                    ' Messages(0); zero messages or several are treated as a format error.
                    If tsX.Messages.Count <> 1 Then
                        AddEntreeRapport("Problème de formattage de la réponse",,, True)
                        Return False
                    End If

                    Dim rep As TssResponse = tsX.Messages(0).GetTssResponse

                    ' These assignments replace the caller's references, so the later edits made
                    ' by ListeFluxAndDeleteToSend act on the response's own list objects.
                    lstOrderId = rep.Order_Ids
                    lstValidations = rep.tss_Xmls

                    ' Arithmetic binds tighter than &, so the flux count is the difference: with 7
                    ' order ids and 2 validations the entry reads "Réception de 5 flux et de 2
                    ' validations", and a single validation drops the plural "s".
                    AddEntreeRapport("Réception de " & lstOrderId.Count - lstValidations.Count & " flux et de " & lstValidations.Count & " validation" & If(lstValidations.Count > 1, "s", ""))
                Catch ex As Exception
                    ' Any exception while parsing or reading the response lists lands here;
                    ' TraductionCodeErreur is given the raw body so that a server error code is
                    ' logged together with its translation.
                    AddEntreeRapport("Problème lors de l'envoi et du traitement des fichiers : " & response & "(" & TraductionCodeErreur(response) & ")",,, True)
                    Return False
                End Try

            End If
            Return True
        Catch ex As Exception
            ' Covers failures of the request itself or of reading the response stream, before any
            ' parsing.
            AddEntreeRapport("Problème lors de la récupération des flux de TSS : " & ex.Message,,, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Posts the round's orders and ACKs one by one and records each one the server accepts. The
    ''' list comes from ListeFluxAndDeleteToSend, which also fills lstFluxToDelete. After an
    ''' authenticated reply, an order is recorded by SaveFichierEnvoye; an ACK instead updates
    ''' DATE_DERNIER_ENVOI, triggers a local flux deletion when its hash was queued, and removes
    ''' targeted recipients. An unauthenticated reply stops the loop with False, while an unreadable
    ''' reply only skips that message's bookkeeping.
    ''' </summary>
    Public Function UpdateFluxAValider(ByVal lstOrderId As List(Of Order_Id), ByVal lstValidations As List(Of Tss_Xml)) As Boolean
        Try
            AddEntreeRapport("Début de la mise à jour des flux")
            Try
                AddEntreeRapport("Préparation des flux et ACK")
                ' Tracks the Order_Ids already logged as ACKs in this loop; only the log entry is
                ' deduplicated, and each message is still posted below.
                Dim lstStringDeleteSentAck As New List(Of String)
                Dim lstFluxToSend As List(Of Tss_Xml) = ListeFluxAndDeleteToSend(lstOrderId, lstValidations)
                For Each newMessage As Tss_Xml In lstFluxToSend
                    ' A message with content is an order whose first message carries the Flux to
                    ' validate; a message without any is an ACK addressed by its Order_Id.
                    If newMessage.Messages IsNot Nothing AndAlso newMessage.Messages.Count > 0 Then
                        Dim fluxToSend As Flux = newMessage.Messages(0).orderDataClair
                        ' The description follows the Commentaire. None gives "sans pièce jointe
                        ' ni commentaire", an empty text gives "avec une pièce jointe", a text
                        ' with an empty file name gives "avec un commentaire", and both give both.
                        ' Recipients separated by ";" are joined with " et ", so "A;B" is logged
                        ' as "A et B".
                        AddEntreeRapport("Envoi du flux '" & IO.Path.GetFileName(fluxToSend.Chemin_Fichier) & "' " & If(fluxToSend.ZIP, "zipé", "non zipé") & " " & If(fluxToSend.Commentaire Is Nothing, "sans pièce jointe ni commentaire", If(TransformeCStr(fluxToSend.Commentaire.Texte_Commentaire, , True).Trim.Length = 0, "avec une pièce jointe", If(TransformeCStr(fluxToSend.Commentaire.Nom_Fichier_Commentaire, , True).Trim.Length = 0, "avec un commentaire", "avec un commentaire et une pièce jointe"))) & " pour " & newMessage.Messages(0).Destinataire_Ids.Replace(";", " et "),, True)
                    Else
                        If Not lstStringDeleteSentAck.Contains(newMessage.Order_Id) Then
                            'Ajout de la suppression de ce flux
                            lstStringDeleteSentAck.Add(newMessage.Order_Id)
                            ' The file name is read from the in-memory SYNC_FILE_TSS by HASH_B64;
                            ' it is Nothing when the hash has no row, and the log then omits the
                            ' file part.
                            Dim strCheminFichier As String = RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_SYNC_FILE_TSS, "NOM_FICHIER", {newMessage.Order_Id}, {"HASH_B64"})
                            ' For a SIGNED ACK the log lists each Profil_Signature joined by " et
                            ' ", or "Signatures supprimées" when the ACK carries no signature.
                            If newMessage.Action = "SIGNED" Then
                                ' IdSems holds the targeted smartphones separated by "|", so "A|B"
                                ' is logged as "pour A et B"; Nothing means the ACK goes to every
                                ' recipient and no target is logged.
                                Dim strActionLog As String = "Envoi d'ACK SIGNED " & If(newMessage.IdSems Is Nothing, "", "pour " & newMessage.IdSems.Replace("|", " et ")) & " (" & If(strCheminFichier Is Nothing, "", " sur '" & strCheminFichier & "' : ")
                                If newMessage.Signatures Is Nothing OrElse newMessage.Signatures.Count = 0 Then
                                    strActionLog &= "Signatures supprimées"
                                Else
                                    strActionLog &= "Signé par "
                                    Dim isFirstSignature As Boolean = True
                                    For Each newSignature As SignatureTss In newMessage.Signatures
                                        If Not isFirstSignature Then
                                            strActionLog &= " et "
                                        End If
                                        strActionLog &= newSignature.Profil_Signature
                                        isFirstSignature = False
                                    Next
                                End If
                                AddEntreeRapport(strActionLog & ")",, True)
                            Else
                                ' Every other ACK action is logged with its Action, the file when
                                ' one was found, and Profil_Action.
                                AddEntreeRapport("Envoi d'ACK " & If(newMessage.IdSems Is Nothing, "", "pour " & newMessage.IdSems.Replace("|", " et ")) & " (" & newMessage.Action & If(strCheminFichier Is Nothing, "", " sur '" & strCheminFichier & "'") & " par " & newMessage.Profil_Action & ")",, True)
                            End If
                        End If
                    End If
                    ' Every message is posted, whichever branch logged it; the reply decides what
                    ' is recorded locally.
                    Dim rqt As Net.WebResponse = PostDonnee(gstrServeurTSS, newMessage.Serialize.ToArray)
                    If rqt IsNot Nothing Then
                        Dim responseFromServer As IO.Stream = rqt.GetResponseStream
                        Dim reader As New StreamReader(responseFromServer)
                        Dim response As String = reader.ReadToEnd()
                        reader.Close()
                        ' isOK turns False only when the reply cannot be deserialised; an
                        ' authentication failure leaves the function instead.
                        Dim isOK As Boolean = True

                        Try
                            Dim SerialReponse As New Xml.Serialization.XmlSerializer(GetType(Tss_Xml))
                            Dim sW As New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(response))
                            Dim reponseTSS As Tss_Xml = SerialReponse.Deserialize(sW)

                            ' Returning here abandons the rest of lstFluxToSend for this round;
                            ' the outer Finally still writes the closing log entry.
                            If Not reponseTSS.VerificationAutenticite Then
                                AddEntreeRapport("Problème lors de l'authentification de la réponse",,, True)
                                Return False
                            End If
                        Catch ex As Exception
                            ' For an order, orderDataClair holds a Flux, so the cast reaches
                            ' Nom_Fichier; ACKs log an empty file name.
                            AddEntreeRapport("Problème lors de l'envoi et du traitement du fichier '" & If(newMessage.Messages Is Nothing OrElse newMessage.Messages.Count = 0, "", CType(newMessage.Messages(0).orderDataClair, Flux).Nom_Fichier) & "' : " & response & "(" & TraductionCodeErreur(response) & ")",,, True)
                            isOK = False
                        End Try
                        If isOK Then
                            'Le flux a eté correctement envoyé, mise à jour de la table SYNC_FILE_TSS
                            If newMessage.Messages IsNot Nothing AndAlso newMessage.Messages.Count > 0 Then
                                ' Orders are recorded by SaveFichierEnvoye; the bookkeeping for
                                ' ACKs follows in the Else.
                                SaveFichierEnvoye(newMessage)
                            Else
                                ' Only USERS_ACK messages refresh DATE_DERNIER_ENVOI.
                                ' ListeFluxAndDeleteToSend waits 15 minutes after this date before
                                ' it treats an unlisted flux as gone.
                                If newMessage.Type_Order_Data = Type_Message_TSS.USERS_ACK Then
                                    'Mise à jour de la date du dernier envoi pour l'ack
                                    If SQLHelper.IsBaseSQL(ModuleTSS.BDD) Then
                                        ' SQL bases take CURRENT_TIMESTAMP from the server, and
                                        ' other bases get a literal from FormaterDate(Now); in
                                        ' both cases the hash is quoted with its single quotes
                                        ' doubled.
                                        ExecuterRequete("UPDATE SYNC_FILE_TSS SET DATE_DERNIER_ENVOI = CURRENT_TIMESTAMP WHERE HASH_B64 = '" & Replace(newMessage.Order_Id, "'", "''") & "'", ModuleTSS.BDD)
                                    Else
                                        ExecuterRequete("UPDATE SYNC_FILE_TSS SET DATE_DERNIER_ENVOI = " & FormaterDate(Now) & " WHERE HASH_B64 = '" & Replace(newMessage.Order_Id, "'", "''") & "'", ModuleTSS.BDD)
                                    End If
                                End If
                                ' Local deletion happens only after the server accepted the
                                ' DELETED ACK. The hash was queued by ListeFluxAndDeleteToSend in
                                ' this same round, since that function clears the list when it
                                ' starts.
                                If lstFluxToDelete.Contains(newMessage.Order_Id) Then
                                    SupprimerFlux(newMessage.Order_Id)
                                End If
                                ' A targeted ACK removes the named smartphones from
                                ' DESTINATAIRE_FILE_TSS and drops the SYNC_FILE_TSS row once no
                                ' recipient is left. With recipients A, B and C and IdSems "A|B",
                                ' the count is 1 and the row stays; with only A and B it is 0 and
                                ' the row is deleted.
                                If newMessage.IdSems IsNot Nothing Then
                                    'On a envoyé l'ack à des smartphones spécifiques. Il faut donc supprimer l'ACK des destinataires en BDD si existant
                                    Dim lstDeleteSend As New List(Of String)
                                    ' No ID means the flux row is already gone, so neither the
                                    ' recipient deletes nor the count check run.
                                    Dim strCurrentIdFileTss As String = RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_SYNC_FILE_TSS, "ID", {newMessage.Order_Id}, {"HASH_B64"})
                                    If strCurrentIdFileTss IsNot Nothing Then
                                        For Each idValnotra As String In newMessage.IdSems.Split("|")
                                            lstDeleteSend.Add("DELETE FROM DESTINATAIRE_FILE_TSS WHERE ID_SMARTPHONE = '" & Replace(idValnotra, "'", "''") & "' AND ID_DONNEE = " & strCurrentIdFileTss)
                                        Next
                                        ' The per-smartphone deletes run as one transaction before
                                        ' the remaining recipients are counted.
                                        ExecuterTransaction(lstDeleteSend, ModuleTSS.BDD)
                                        Dim drTest As DataRow = RecupererDonneesDataRow("SELECT COUNT(ID) FROM DESTINATAIRE_FILE_TSS WHERE ID_DONNEE = " & strCurrentIdFileTss, ModuleTSS.BDD)
                                        If drTest IsNot Nothing AndAlso TransformeCInt(drTest(0)) = 0 Then
                                            ExecuterRequete("DELETE FROM SYNC_FILE_TSS WHERE ID = " & strCurrentIdFileTss, ModuleTSS.BDD)
                                        End If
                                    End If

                                End If

                            End If
                        End If
                    End If
                Next
                ' The count is of messages built for the round, including any whose post failed or
                ' whose reply was unreadable.
                If lstFluxToSend.Count = 0 Then
                    AddEntreeRapport("Aucun flux ou ACK à envoyer")
                Else
                    AddEntreeRapport("Envoi de " & lstFluxToSend.Count & " flux ou ACK" & If(lstFluxToSend.Count > 1, "s", ""),, True)
                End If
                Return True
            Catch ex As Exception
                ' ToString keeps the stack trace in the report, unlike the message-only entries
                ' used elsewhere in this method.
                AddEntreeRapport("Problème lors de l'envoi des flux ou ACKs : " & ex.ToString(),,, True)
                Return False
            End Try
        Finally
            ' Runs on every exit, including the early False after an authentication failure.
            AddEntreeRapport("Fin des updates de flux")
        End Try
    End Function

    ''' <summary>
    ''' Builds the round's outgoing messages from the order ids and validations TSS returned, the
    ''' files currently awaiting validation and the SYNC_FILE_TSS state; returns them, or Nothing on
    ''' any exception. Both lists are passed ByVal but are reference types, so any order id or
    ''' validation removed here also disappears from the caller's lists. It also writes to the
    ''' database (recipient deletes, state resets, orphan cleanup, validation saves) and fills
    ''' lstFluxToDelete for UpdateFluxAValider.
    ''' </summary>
    Public Function ListeFluxAndDeleteToSend(ByVal lstOrderId As List(Of Order_Id), ByVal lstValidations As List(Of Tss_Xml)) As List(Of Tss_Xml)
        Try
            ' Reused as the current SYNC_FILE_TSS row across every pass below; each pass reassigns
            ' it before reading it.
            Dim drSyncTss As DataRowView = Nothing
            Dim lstFichier_Mini As New List(Of Fichier_Mini)
            ' Cleared at the start of each build, so UpdateFluxAValider only ever deletes hashes
            ' queued in the current round.
            lstFluxToDelete.Clear()
            ' The profiles returned here are turned into the smartphone list that drives the
            ' per-smartphone pass further down.
            Dim lstProfils As String() = RecupererProfilSeAvecSmartphone()
            ' Collects one entry per listed file and hash over all smartphones; later it shows
            ' which SYNC_FILE_TSS rows are still listed and which acknowledgements need checking.
            Dim lstAckToSend As New List(Of Fichier_Mini)
            Dim strCheminFichier As String = Nothing
            Dim lstValidationsToDelete As New List(Of Tss_Xml)
            Dim lstTssXmlRet As New List(Of Tss_Xml)
            ' Keeps AjoutDelete from being called twice for the same Order_Id within the resend
            ' loop.
            Dim lstSentOrderID As New List(Of String)
            Dim lstSqlRequest As New List(Of String)
            Dim lstOrderIdTreated As New List(Of Order_Id)
            Dim lstHashAckTraites As List(Of String)
            Dim lstValidationsToSend As List(Of Tss_Xml)

            'Modifié pour gérer la suppression d'un ou plusieurs profils de smartphone(s)
            For Each idValnotraToDelete As String In lstIdValnotraToResendData
                ' Matches are collected in lstOrderIdTreated and removed after the loop, because
                ' removing items from lstOrderId while enumerating it would throw.
                For Each newOrderId As Order_Id In lstOrderId
                    If newOrderId.Id_Valnotra = idValnotraToDelete Then
                        lstOrderIdTreated.Add(newOrderId)
                        If Not lstSentOrderID.Contains(newOrderId.Order_Id) Then
                            AjoutDelete(lstTssXmlRet, newOrderId.Order_Id, newOrderId.Id_Valnotra)
                            lstSentOrderID.Add(newOrderId.Order_Id)
                        End If
                    End If
                Next
                ' The smartphone's recipient rows are dropped whether or not it had any order id
                ' in this response.
                lstSqlRequest.Add("DELETE FROM DESTINATAIRE_FILE_TSS WHERE ID_SMARTPHONE = '" & Replace(idValnotraToDelete, "'", "''") & "'")
            Next
            'Suppression des orderId traités pour qu'il n'y ai pas de vérification dessus après
            For Each oi As Order_Id In lstOrderIdTreated
                ' Once its order ids are gone, a smartphone being resent that still lists a file
                ' later in this call finds no matching order id, so the file is queued to it
                ' again.
                lstOrderId.Remove(oi)
            Next
            ExecuterTransaction(lstSqlRequest, ModuleTSS.BDD)
            'Traitement des validations refusées ou validées
            For Each tssValid As Tss_Xml In lstValidations
                ' The authenticity check and the validation-right check are independent, so a
                ' validation failing both is queued twice; the second Remove finds nothing and is
                ' harmless.
                If Not tssValid.VerificationAutenticite Then
                    AddEntreeRapport("Autenticité non vérifiée pour " & If(tssValid.Action = "ACCEPTED", "la validation", "le refus") & " de '" & tssValid.Id_Emetteur & "' sur '" & tssValid.Order_Id & "'",,, True)
                    lstValidationsToDelete.Add(tssValid)
                End If
                ' Rejected validations are only logged and dropped from lstValidations, so
                ' SaveActionFlux at the end never sees them.
                If Not IsSmartphoneDroitValidation(tssValid.Id_Emetteur) Then
                    'Le Smartphone n'a plus le droit de valider. On le supprime de la table, simple entrée dans les logs
                    AddEntreeRapport("Le smartphone '" & tssValid.Id_Emetteur & "' n'a plus le droit à la validation. Suppression de la validation sur '" & tssValid.Order_Id & "'",, True)
                    lstValidationsToDelete.Add(tssValid)
                End If
            Next
            For Each valToDelete As Tss_Xml In lstValidationsToDelete
                lstValidations.Remove(valToDelete)
            Next
            lstSqlRequest = New List(Of String)
            Dim messageProfilsPasValideur As String = ""
            ' The profile list is split on commas and each name is stripped of single quotes, so
            ' "'P1','P2'" is checked as P1 and P2.
            For Each strProfil In gstrProfilsXMLForRequete.Split(",")
                If Not IsProfilDroitValidation(strProfil.Replace("'", "")) Then
                    If messageProfilsPasValideur.Length > 0 Then messageProfilsPasValideur &= " et "
                    messageProfilsPasValideur &= strProfil.Replace("'", "")
                    ' The smartphones come back separated by ";"; a Nothing result means there is
                    ' nothing to reset for that profile.
                    Dim strSmartphones As String = ListeSmartphonesProfil(strProfil.Replace("'", ""))
                    If strSmartphones IsNot Nothing Then
                        For Each idValnotra In strSmartphones.Split(";")
                            ' A decision made by a smartphone that lost the right is undone only
                            ' while the flux is unsent (ENVOYEUR IS NULL): the four columns return
                            ' to NULL, so the flux counts as undecided again.
                            lstSqlRequest.Add("UPDATE SYNC_FILE_TSS SET ACTEUR = NULL, DATE_ACTION = NULL, ETAT = NULL, DERNIER_ESSAI_ENVOI = NULL WHERE ACTEUR = '" & Replace(idValnotra, "'", "''") & "' AND ENVOYEUR IS NULL")
                        Next
                    End If
                End If
            Next
            ' The entry is written only when the transaction reports changed rows; the presence of
            ' " et " in the names selects the plural forms.
            If ExecuterTransaction(lstSqlRequest, ModuleTSS.BDD) > 0 Then
                AddEntreeRapport("Le" & If(messageProfilsPasValideur.Contains(" et "), "s", "") & " profil" & If(messageProfilsPasValideur.Contains(" et "), "s", "") & " " & messageProfilsPasValideur & " n'" & If(messageProfilsPasValideur.Contains(" et "), "ont", "a") & " plus le droit à la validation. Renvoi des flux validés ou refusés par " & If(messageProfilsPasValideur.Contains(" et "), "leurs", "ses") & " smartphones",, True)
            End If

            ' Maps each file path to its raw hash bytes, so each file is hashed once per call
            ' however many smartphones list it.
            Dim dicHashB64FileToSendToZip As New Dictionary(Of String, Byte())
            ' All transmission operations are read once here, and each smartphone works on a copy.
            Dim dtDocTSS As DataTable = RecupererDonneesBase("SELECT * FROM (((OPERATION LEFT JOIN OPE_ETEBAC ON OPE_ETEBAC.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_EBICS ON OPE_EBICS.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN OPE_FTP ON OPE_FTP.ID_OPERATION=OPERATION.ID_OPERATION) LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR=SERVEUR.ID_SERVEUR ORDER BY NOM_OPERATION;", ModuleTransmission.BDD)
            '19/10/2021 - cette fonction charge à chaque fois la liste de toutes les opérations TSS puisqu'elle n'a pas de champs d'identifiants uniques, pour éviter on charge une fois par lstProfils
            Dim strIdSmartphone As String = Nothing
            ' One pass per smartphone of the profiles found above, split on ";".
            For Each strIdSmartphone In ListeProfilsToListeSmartphones(lstProfils).Split(";"c)
                Dim isCapableOfZip As Boolean = IsSmartphoneCapableZip(strIdSmartphone)
                Dim strProfilSE As String = RecupererProfilSeAssocierAvecSmartphoneTSS(strIdSmartphone)

                ' The copy keeps the extra row added below out of dtDocTSS, so one smartphone's
                ' folder is not listed for the next smartphone.
                Dim dtDocTssCopie = dtDocTSS.Copy
                Dim drDocTss = dtDocTssCopie.NewRow
                ' An extra receiving operation ("A") is appended to the copy given to
                ' RecupererListeFichierAValider; its file pattern covers every file in the
                ' profile's CHEMINREMISES folder.
                drDocTss("SENS_TRANSFERT") = "A"
                Dim indexProfil As Integer = ConfigXMLSe.RecupIndexProfils(strProfilSE)
                ' A smartphone whose profile is missing from ConfigXMLSe is skipped entirely this
                ' round: nothing is checked, sent or deleted for it.
                If indexProfil >= 0 Then
                    drDocTss("NOM_FICHIER") = ConfigXMLSe.PROFILSCollection(indexProfil).CHEMINREMISES & "\*.*"
                    dtDocTssCopie.Rows.Add(drDocTss)
                    Dim lstFichiersAValider As List(Of String) = RecupererListeFichierAValider(strProfilSE, dtDocTssCopie, lstAckToSend, True)

                    'Vérification que les Orderids connu sont toujours d'actualité
                    For Each smartPhoneExistant As Order_Id In lstOrderId.FindAll(Function(oiT) oiT.Id_Valnotra = strIdSmartphone AndAlso (oiT.Action = TSS.Action.PENDING OrElse oiT.Action = TSS.Action.ACCEPTED))
                        Dim blnFichierTrouve As Boolean = False
                        For Each strCheminFichierValide In lstFichiersAValider
                            'Vérification que le chemin de fichier est toujours le même (Fin opération ou suppression opé ou modif passage du TSS avant TSS)
                            If Not dicHashB64FileToSendToZip.ContainsKey(strCheminFichierValide) Then
                                Try
                                    ' A file that cannot be hashed is logged and left out of the
                                    ' dictionary, so it never matches an order id.
                                    dicHashB64FileToSendToZip.Add(strCheminFichierValide, CalculHashFichierAValider(strCheminFichierValide))
                                Catch ex As Exception
                                    AddEntreeRapport("Problème lors du check des droit du fichier '" & strCheminFichierValide & "' pour " & strIdSmartphone & " : " & ex.ToString,,, True)
                                End Try
                            End If
                            ' Order ids are compared with the base64 form of the file hash, so a
                            ' file whose content changed gets a new hash and no longer matches.
                            If dicHashB64FileToSendToZip.ContainsKey(strCheminFichierValide) AndAlso Convert.ToBase64String(dicHashB64FileToSendToZip(strCheminFichierValide)) = smartPhoneExistant.Order_Id Then
                                'OK, c'est toujours d'actualité
                                blnFichierTrouve = True
                                Exit For
                            End If
                        Next
                        drSyncTss = RecupererDonneesDataRowMemoire({smartPhoneExistant.Order_Id}, {"HASH_B64"}, ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                        If blnFichierTrouve = False Then
                            ' Only a flux without a recorded decision (no row, or ETAT NULL) is
                            ' withdrawn; once it is accepted or refused locally, the ACK passes
                            ' handle it.
                            If drSyncTss Is Nothing OrElse drSyncTss("ETAT") Is DBNull.Value Then
                                ' OrElse short-circuits, so drSyncTss("ID") is read only when the
                                ' row exists; the withdrawal then also needs this suite, machine
                                ' and user to list the flux in LISTEUR_FILE_TSS.
                                If drSyncTss Is Nothing OrElse RecupererDonneesBaseMemoire({drSyncTss("ID"), gstrId, Environment.MachineName, Environment.UserName}, {"ID_DONNEE", "ID_SUITE", "NOM_MACHINE", "NOM_USER"}, ListeBDDMemoire.TSS_LISTEUR_FILE_TSS).Length > 0 Then
                                    AddEntreeRapport("Suppression du flux " & smartPhoneExistant.Order_Id & " pour " & strIdSmartphone & " car non en attente de validation",,,, True)
                                    AjoutDelete(lstTssXmlRet, smartPhoneExistant.Order_Id, strIdSmartphone)
                                End If
                            End If
                        End If
                    Next

                    ' Second pass over the listed files: it queues new sends, resends inconsistent
                    ' ones and records each file in lstAckToSend.
                    For Each strCheminFichier In lstFichiersAValider
                        'Obtention du hash pour le fichier à valider
                        Dim strB64Hash As String = Nothing
                        If Not dicHashB64FileToSendToZip.ContainsKey(strCheminFichier) Then
                            Try
                                ' If hashing throws, strB64Hash stays Nothing, the file is not
                                ' added to the dictionary, and the Find below looks for a Nothing
                                ' Order_Id.
                                strB64Hash = Convert.ToBase64String(CalculHashFichierAValider(strCheminFichier))
                                dicHashB64FileToSendToZip.Add(strCheminFichier, Convert.FromBase64String(strB64Hash))
                            Catch ex As Exception
                                AddEntreeRapport("Problème d'import dans la liste de fichier à valider du fichier '" & strCheminFichier & "' pour " & strIdSmartphone & " : " & ex.ToString,,, True)
                            End Try
                        Else
                            strB64Hash = Convert.ToBase64String(dicHashB64FileToSendToZip(strCheminFichier))
                        End If
                        ' A listed file is new for this smartphone when no order id has both its
                        ' hash and the smartphone's id.
                        Dim orderIdCurrentFlux As Order_Id = lstOrderId.Find(Function(oi) oi.Order_Id = strB64Hash AndAlso oi.Id_Valnotra = strIdSmartphone)
                        If orderIdCurrentFlux Is Nothing Then
                            'Il faut envoyer le flux
                            Dim mini As Fichier_Mini = lstFichier_Mini.Find(Function(fmT) fmT.Fichier = strCheminFichier AndAlso fmT.Zip = isCapableOfZip)
                            If mini IsNot Nothing Then
                                mini.Destinataires &= ";" & strIdSmartphone
                            Else
                                lstFichier_Mini.Add(New Fichier_Mini(strCheminFichier, strIdSmartphone, isCapableOfZip))
                            End If
                        Else
                            drSyncTss = RecupererDonneesDataRowMemoire({strB64Hash}, {"HASH_B64"}, ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                            If drSyncTss IsNot Nothing Then
                                ' Contains is used because a validation's Order_Id can hold
                                ' several hashes joined by "|", as the save loop at the end splits
                                ' them.
                                Dim validationRecu As Tss_Xml = lstValidations.Find(Function(tsXT) tsXT.Order_Id.Contains(orderIdCurrentFlux.Order_Id))
                                Dim isBlockDeleteDueToValidation As Boolean = False

                                'Vérification que l'état du flux ne change pas les droits
                                If (orderIdCurrentFlux.Action = TSS.Action.REFUSED OrElse orderIdCurrentFlux.Action = TSS.Action.ACCEPTED) Then
                                    If drSyncTss("ETAT") Is DBNull.Value AndAlso validationRecu Is Nothing Then
                                        AddEntreeRapport("Renvoi du flux '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' pour " & orderIdCurrentFlux.Id_Valnotra & " car l'état est incohérent ('" & [Enum].GetName(GetType(TSS.Action), orderIdCurrentFlux.Action) & "' reçus et en attente attendu)",,,, True)
                                        isBlockDeleteDueToValidation = True
                                    End If
                                End If

                                If isBlockDeleteDueToValidation Then
                                    'Il faut renvoyer le flux
                                    Dim blnAddSmartphoneDestinataire As Boolean = False
                                    ' Same grouping by file and zip capability as for new files.
                                    For Each item As Fichier_Mini In lstFichier_Mini
                                        If item.Fichier = strCheminFichier AndAlso item.Zip = isCapableOfZip Then
                                            item.Destinataires &= ";" & strIdSmartphone
                                            blnAddSmartphoneDestinataire = True
                                            Exit For
                                        End If
                                    Next
                                    If Not blnAddSmartphoneDestinataire Then
                                        lstFichier_Mini.Add(New Fichier_Mini(strCheminFichier, strIdSmartphone, isCapableOfZip))
                                    End If
                                End If
                            End If
                        End If
                        ' Ajout du flux dans la liste de flux à valider après traitement
                        If lstAckToSend.Find(Function(fm) fm.Fichier = strCheminFichier AndAlso fm.HashB64 = strB64Hash) Is Nothing Then
                            Dim n As New Fichier_Mini(strCheminFichier, "", False) With {
                                .HashB64 = strB64Hash
                            }
                            lstAckToSend.Add(n)
                        End If
                    Next

                    '3.12.30 et 3.13.35 - 12/04/2024 - Test sur le droit de validation moins opti mais sans erreur
                    For Each drSyncTss In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                        If drSyncTss("ETAT") Is DBNull.Value Then
                            For Each current As String In dicHashB64FileToSendToZip.Keys
                                If Convert.ToBase64String(dicHashB64FileToSendToZip(current)) = TransformeCStr(drSyncTss("HASH_B64"),, True) Then
                                    ' Nothing is queued when this smartphone still lists the file
                                    ' or has no recipient row for it; either way, Exit For stops
                                    ' at the first matching hash.
                                    If lstFichiersAValider.Contains(current) OrElse RecupererDonneesDataRow("SELECT ID FROM DESTINATAIRE_FILE_TSS WHERE ID_SMARTPHONE = '" & Replace(strIdSmartphone, "'", "''") & "' AND ID_DONNEE = " & TransformeCStr(drSyncTss("ID"),, True), ModuleTSS.BDD) Is Nothing Then
                                        Exit For
                                    End If
                                    AddEntreeRapport("Fichier '" & TransformeCStr(drSyncTss("ETAT"),, True) & "' non en attente de validation de '" & strIdSmartphone & "'.",,,, True)
                                    AjoutDelete(lstTssXmlRet, TransformeCStr(drSyncTss("HASH_B64"),, True), strIdSmartphone)
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                End If
            Next

            ' Builds one USERS_ORDER message per group, carrying the recipients, the file path,
            ' its base64 hash and the zip flag.
            For Each newFichier_Mini As Fichier_Mini In lstFichier_Mini
                Try
                    ' A file missing from the dictionary because hashing failed throws here; the
                    ' Catch logs it and only that message is skipped.
                    lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ORDER, Nothing, newFichier_Mini.Destinataires, Nothing, Nothing, Nothing, newFichier_Mini.Fichier, Nothing, Nothing, Nothing, Nothing, Convert.ToBase64String(dicHashB64FileToSendToZip(newFichier_Mini.Fichier)), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, newFichier_Mini.Zip))
                Catch ex As Exception
                    AddEntreeRapport("Problème de constitution du message lié au fichier '" & newFichier_Mini.Fichier & "' pour " & newFichier_Mini.Destinataires.Replace(",", " et ") & " : " & ex.ToString,,, True)
                End Try
            Next

            'lstAckToSend contient les acks à checker auprès des smartphones
            lstHashAckTraites = New List(Of String)
            ' Checks the listed files that are not queued as a Fichier_Mini with the same file and
            ' hash.
            For Each drNewAck As Fichier_Mini In lstAckToSend
                If lstFichier_Mini.Find(Function(fmT) drNewAck.Fichier = fmT.Fichier AndAlso drNewAck.HashB64 = fmT.HashB64) Is Nothing Then
                    drSyncTss = RecupererDonneesDataRowMemoire({drNewAck.HashB64}, {"HASH_B64"}, ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                    Dim lstOrderIdFlux As New List(Of Order_Id)(lstOrderId.FindAll(Function(oiT) oiT.Order_Id = drNewAck.HashB64))
                    ' A row with a recorded state, whose hash no smartphone reports at all, needs
                    ' both the file and its decision pushed again.
                    If drSyncTss IsNot Nothing AndAlso drSyncTss("ETAT") IsNot DBNull.Value AndAlso lstOrderIdFlux.Count = 0 Then
                        'Ordered_Id Not, send the file again
                        Dim tssProfilesUnknownState As New ParapheurValideur.ClassParapheurValideur(drNewAck.Fichier, Nothing) 'Utilisé pour récupérer le droit de validation
                        Dim lstProfilsToSend As List(Of String) = tssProfilesUnknownState.RecupInfosValideurs("PROFIL_SE", True)
                        If Not IsEmpty(tssProfilesUnknownState.Valideur) AndAlso Not lstProfilsToSend.Contains(tssProfilesUnknownState.Valideur.Trim) Then lstProfilsToSend.Add(tssProfilesUnknownState.Valideur)
                        'Passage de IdProfil à IdValnotra
                        Dim lstSmartphonesToSend As New List(Of String)
                        ' Profiles become smartphone ids, split on ";" and trimmed, with empty ids
                        ' and duplicates skipped.
                        For Each idProfil In lstProfilsToSend
                            Dim strSmartphones As String = ListeSmartphonesProfil(idProfil)
                            If Not IsEmpty(strSmartphones) Then
                                For Each IdValnotra As String In strSmartphones.Split(";"c)
                                    If Not IsEmpty(IdValnotra) Then
                                        If Not lstSmartphonesToSend.Contains(IdValnotra.Trim) Then lstSmartphonesToSend.Add(IdValnotra.Trim)
                                    End If
                                Next
                            End If
                        Next

                        ' Smartphones that are already recipients of a queued order for the same
                        ' hash are removed, so the resend reaches only the others.
                        For Each newMessage As Tss_Xml In lstTssXmlRet
                            If newMessage.Type_Order_Data = Type_Message_TSS.USERS_ORDER AndAlso newMessage.Messages(0).Order_Id = drNewAck.HashB64 Then
                                Dim lstIdValnotraToRemove As New List(Of String)
                                For Each strIdValnotraTest As String In lstSmartphonesToSend
                                    If newMessage.Messages(0).Destinataire_Ids.Contains(strIdValnotraTest) Then lstIdValnotraToRemove.Add(strIdValnotraTest)
                                Next
                                For Each strIdValnotraToRemove As String In lstIdValnotraToRemove
                                    lstSmartphonesToSend.Remove(strIdValnotraToRemove)
                                Next
                            End If
                        Next
                        'Signification qu'on a un ack tout a été envoyé pour un flux et validé, mais le fichier n'est (1) plus disponible et (2) n'a pas été envoyé alors que l'ACK est présent
                        If lstSmartphonesToSend.Count > 0 Then
                            Dim lstFichierMiniTemp As New List(Of Fichier_Mini)
                            For Each idValnotra As String In lstSmartphonesToSend
                                Dim blnCapableZip As Boolean = IsSmartphoneCapableZip(idValnotra)
                                Dim blnFichierDejaTrouve As Boolean = False
                                For Each FichierTemp As Fichier_Mini In lstFichierMiniTemp
                                    If FichierTemp.Fichier = drNewAck.Fichier AndAlso FichierTemp.Zip = blnCapableZip Then
                                        FichierTemp.Destinataires &= ";" & idValnotra
                                        blnFichierDejaTrouve = True
                                        Exit For
                                    End If
                                Next
                                If Not blnFichierDejaTrouve Then
                                    lstFichierMiniTemp.Add(New Fichier_Mini(drNewAck.Fichier, idValnotra, blnCapableZip, drNewAck.HashB64))
                                End If
                            Next
                            AddEntreeRapport("Renvoi du flux '" & drNewAck.Fichier & "' car l'état est Validé/Refusé et non connu des smarphones " & ListOfStringToListWithComma(lstSmartphonesToSend, " et ", "", False), , , , True)
                            For Each fichier As Fichier_Mini In lstFichierMiniTemp
                                lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ORDER, Nothing, fichier.Destinataires, Nothing, Nothing, Nothing, fichier.Fichier, Nothing, Nothing, Nothing, Nothing, fichier.HashB64, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, fichier.Zip))
                            Next
                        End If

                        If drSyncTss("ETAT") IsNot DBNull.Value Then
                            AddEntreeRapport("Renvoi d'un ACK Validation/Refus pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car il était '" & TransformeCStr(drSyncTss("ETAT"),, True) & "'",,,, True)
                            ' The state ACK repeats ETAT together with the row's DATE_ACTION and
                            ' ACTEUR.
                            lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("HASH_B64"),, True), TransformeCStr(drSyncTss("ETAT"),, True), CType(drSyncTss("DATE_ACTION"), Date), CType(drSyncTss("ACTEUR"), String), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
                        End If
                        'Suppression du hash dans la liste pour ne pas renvoyer un ack deux fois
                        lstHashAckTraites.Add(drNewAck.HashB64)
                    End If
                End If
            Next

            ' Despite its name, this list gathers the messages to remove from the result before it
            ' is returned.
            lstValidationsToSend = New List(Of Tss_Xml)
            For Each oit As Tss_Xml In lstTssXmlRet
                ' Non-ACK messages without exactly one message carrying content cannot go out as
                ' orders, so they are removed.
                If oit.Type_Order_Data <> Type_Message_TSS.USERS_ACK AndAlso (oit.Messages Is Nothing OrElse oit.Messages.Count <> 1 OrElse oit.Messages(0).orderDataClair Is Nothing) Then
                    lstValidationsToSend.Add(oit)
                End If
            Next
            If lstTssXmlRet.Count <> 0 Then
                For Each drSyncTss In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                    ' For a decided row not handled above, any queued order for its hash is
                    ' removed, so a decided file is not sent again as an order.
                    If drSyncTss("ETAT") IsNot DBNull.Value AndAlso Not lstHashAckTraites.Contains(TransformeCStr(drSyncTss("HASH_B64"),, True)) Then
                        For Each tssNotCheck As Tss_Xml In lstTssXmlRet.FindAll(Function(tsXT) tsXT.Messages IsNot Nothing AndAlso tsXT.Messages.Count = 1 AndAlso tsXT.Messages(0).orderDataClair IsNot Nothing AndAlso CType(tsXT.Messages(0).orderDataClair, Flux).Hash_Fichier = TransformeCStr(drSyncTss("HASH_B64"),, True) AndAlso Not tsXT.Type_Order_Data = Type_Message_TSS.USERS_ACK)
                            lstValidationsToSend.Add(tssNotCheck)
                        Next
                    End If

                    If drSyncTss("ENVOYEUR") IsNot DBNull.Value Then
                        ' When a sent row's hash has an order id carrying Sent_By, the DELETED
                        ' ACKs found in the list are added to the removal set.
                        For Each tsx As Tss_Xml In lstTssXmlRet.FindAll(Function(tSXT) tSXT.Type_Order_Data = Type_Message_TSS.USERS_ACK AndAlso tSXT.Action = "DELETED")
                            'On recup le order id pour le flux dans la lst d'order id
                            Dim oid As Order_Id = lstOrderId.Find(Function(oi) oi.Order_Id = TransformeCStr(drSyncTss("HASH_B64"),, True))
                            If oid IsNot Nothing Then
                                If oid.Sent_By IsNot Nothing Then lstValidationsToSend.Add(tsx)
                            End If
                        Next

                    End If

                Next
            End If

            ' Removal happens only after collection, because the loops above enumerate
            ' lstTssXmlRet.
            For Each tx As Tss_Xml In lstValidationsToSend
                lstTssXmlRet.Remove(tx)
            Next

            ' Consistency pass over every row: lstOrderIdFlux holds what the smartphones report
            ' for its hash, and lstTssXmlFlux holds the orders queued for it.
            For Each drSyncTss In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                Dim lstOrderIdFlux As New List(Of Order_Id)(lstOrderId.FindAll(Function(oi) oi.Order_Id = TransformeCStr(drSyncTss("HASH_B64"),, True)))
                Dim lstTssXmlFlux As New List(Of Tss_Xml)(lstTssXmlRet.FindAll(Function(tsX As Tss_Xml)
                                                                                    ' Only USERS_ORDER messages are cast to Flux;
                                                                                    ' AndAlso stops the Nothing fluxTest of any other
                                                                                    ' type from being read.
                                                                                    Dim fluxTest As Flux = If(tsX.Type_Order_Data = Type_Message_TSS.USERS_ORDER, CType(tsX.Messages(0).orderDataClair, Flux), Nothing)
                                                                                    Return tsX.Type_Order_Data = Type_Message_TSS.USERS_ORDER AndAlso fluxTest.Hash_Fichier = TransformeCStr(drSyncTss("HASH_B64"),, True)
                                                                                End Function))
                ' A decided row whose hash some smartphone reports gets one state ACK as soon as
                ' any smartphone's action differs. With ETAT "ACCEPTED" and one phone at PENDING,
                ' ACCEPTED is resent with DATE_ACTION and ACTEUR; only the first mismatch is
                ' logged.
                If drSyncTss("ETAT") IsNot DBNull.Value AndAlso lstOrderIdFlux.Count > 0 Then
                    Dim difValidationReceiveState As Boolean = False
                    Dim strActionState As String = Nothing, strSmartphoneState As String = Nothing, strIdValnotra As String = Nothing
                    For Each oi As Order_Id In lstOrderIdFlux
                        ' The enum name is compared with the text stored in ETAT, so both must use
                        ' the same spelling.
                        If [Enum].GetName(GetType(TSS.Action), oi.Action) <> TransformeCStr(drSyncTss("ETAT"),, True) Then
                            strActionState = [Enum].GetName(GetType(TSS.Action), oi.Action)
                            strSmartphoneState = TransformeCStr(drSyncTss("ETAT"),, True)
                            strIdValnotra = oi.Id_Valnotra
                            difValidationReceiveState = True
                            Exit For
                        End If
                    Next
                    If difValidationReceiveState Then
                        AddEntreeRapport("Renvoi d'un ACK Validation/Refus pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car état d'un des smartphones non cohérent (Premier constaté '" & strIdValnotra & "' : Reçu '" & strActionState & "' vs Connu '" & strSmartphoneState & "')",,,, True)
                        lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("HASH_B64"),, True), TransformeCStr(drSyncTss("ETAT"),, True), CType(drSyncTss("DATE_ACTION"), Date), CType(drSyncTss("ACTEUR"), String), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
                    End If
                End If
                ' A sent row gets a SENT ACK when any reporting smartphone shows a sender or send
                ' date other than ENVOYEUR and DATE_ENVOI.
                If drSyncTss("ENVOYEUR") IsNot DBNull.Value AndAlso lstOrderIdFlux.Count > 0 Then
                    Dim dateSentBySmartphone As Boolean = False
                    Dim strDateSentBySmartphone As String = Nothing
                    Dim strDateSentStoredTss As String = Nothing
                    Dim strIdValnotra As String = Nothing
                    For Each oi As Order_Id In lstOrderIdFlux
                        If TransformeCStr(drSyncTss("ENVOYEUR"),, True) <> TransformeCStr(oi.Sent_By, , True) OrElse TransformeCDateTime(drSyncTss("DATE_ENVOI")) <> TransformeCDateTime(oi.Sent_At) Then
                            strIdValnotra = oi.Id_Valnotra
                            strDateSentBySmartphone = oi.Sent_By & " : " & oi.Sent_At
                            strDateSentStoredTss = TransformeCStr(drSyncTss("ENVOYEUR"),, True) & " : " & TransformeCDateTime(drSyncTss("DATE_ENVOI")).ToString
                            dateSentBySmartphone = True
                            Exit For
                        End If
                    Next
                    If dateSentBySmartphone Then
                        ' When the phone's Sent_By and Sent_At both render empty, the text is " :
                        ' " and trims to ":", which marks a phone unaware of the send. The log
                        ' then reports a first send rather than a resend.
                        If strDateSentBySmartphone.Trim = ":" Then
                            AddEntreeRapport("Envoi d'un ACK Envoi pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car un des smartphones n'est pas au courant de l'envoi (Premier constaté '" & strIdValnotra & "' : Connu '" & strDateSentStoredTss & "')",,,, True)
                        Else
                            AddEntreeRapport("Renvoi d'un ACK Envoi pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car envoyeur ou date d'envoi d'un des smartphones non cohérent (Premier constaté '" & strIdValnotra & "' : Reçu '" & strDateSentBySmartphone & "' vs Connu '" & strDateSentStoredTss & "')",,,, True)
                        End If
                        ' The SENT ACK carries the row's DATE_ENVOI, ENVOYEUR and SIGNATURES.
                        lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("HASH_B64"),, True), "SENT", CType(drSyncTss("DATE_ENVOI"), Date), CType(drSyncTss("ENVOYEUR"), String), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("SIGNATURES"),, True)))
                    End If
                End If
                ' A signed row gets a SIGNED ACK in two cases. Either an order is queued for its
                ' hash, or a reporting phone has no Signed_By or one that IsSignatureIncoherente
                ' rejects against SIGNATURES.
                If drSyncTss("SIGNATURES") IsNot DBNull.Value Then
                    If lstOrderIdFlux.Count > 0 OrElse lstTssXmlFlux.Count > 0 Then
                        Dim signaturesDiff As Boolean = False
                        Dim strSignatureAttendu As String = Nothing, strSignatureTrouve As String = Nothing, strIdValnotra As String = Nothing
                        For Each current As Order_Id In lstOrderIdFlux
                            If IsEmpty(current.Signed_By) OrElse IsSignatureIncoherente(current.Signed_By, current.Signed_At, TransformeCStr(drSyncTss("SIGNATURES"), True, True)) Then
                                strIdValnotra = current.Id_Valnotra
                                strSignatureAttendu = current.Signed_By & " : " & current.Signed_At
                                strSignatureTrouve = TransformeCStr(drSyncTss("SIGNATURES"),, True)
                                signaturesDiff = True
                                Exit For
                            End If
                        Next
                        If signaturesDiff OrElse lstTssXmlFlux.Count > 0 Then
                            If lstTssXmlFlux.Count > 0 Then
                                AddEntreeRapport("Envoi d'un ACK Signature pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car le fichier a été signé",,,, True)
                            Else
                                AddEntreeRapport("Renvoi d'un ACK Signature pour '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' car signature d'un des smartphones non cohérent (Premier constaté '" & strIdValnotra & "' : Reçu '" & strSignatureAttendu & "' vs Connu '" & strSignatureTrouve & "')",,,, True)
                            End If
                            ' The ACK carries only the SIGNATURES text; its date and actor are
                            ' Nothing.
                            lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("HASH_B64"),, True), "SIGNED", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, TransformeCStr(drSyncTss("SIGNATURES"),, True)))
                        End If
                    End If
                End If
            Next

            'Vérification que tous les smartphones connus sont bien dans la liste Sync_File_TSS
            For Each drSyncTss In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SYNC_FILE_TSS)
                'Vérification que le droit à la validation existe toujours
                If RecupererDonneesBaseMemoire({drSyncTss("ID"), gstrId, Environment.MachineName, Environment.UserName}, {"ID_DONNEE", "ID_SUITE", "NOM_MACHINE", "NOM_USER"}, ListeBDDMemoire.TSS_LISTEUR_FILE_TSS).Length > 0 Then

                    ' Applies only to rows listed by this suite, machine and user, whose hash is
                    ' not among this round's listed files and that were never sent.
                    If lstAckToSend.Find(Function(fm) fm.HashB64 = drSyncTss("HASH_B64")) Is Nothing AndAlso IsDBNull(drSyncTss("ENVOYEUR")) Then
                        ' Both DATE_ACTION and DATE_DERNIER_ENVOI must be more than 15 minutes
                        ' old. With the action at 10:00 and the last ACK at 10:05, the row
                        ' survives at 10:18 and is withdrawn from 10:21 on.
                        If Now > TransformeCDateTime(drSyncTss("DATE_ACTION")).AddMinutes(15) Then
                            If Now > TransformeCDateTime(drSyncTss("DATE_DERNIER_ENVOI")).AddMinutes(15) Then
                                AddEntreeRapport("Le flux '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' ('" & TransformeCStr(drSyncTss("HASH_B64"),, True) & "') n'est plus listé. Suppression.",,,, True)
                                ' A Nothing smartphone makes AjoutDelete address every recipient.
                                AjoutDelete(lstTssXmlRet, CStr(drSyncTss("HASH_B64")), Nothing)
                                ' The hash is deleted locally only after UpdateFluxAValider gets
                                ' the DELETED ACK accepted.
                                lstFluxToDelete.Add(TransformeCStr(drSyncTss("HASH_B64"),, True))
                            End If
                        End If
                    End If
                End If

                If Not IsDBNull(drSyncTss("ENVOYEUR")) Then
                    ' Sent flux are withdrawn 30 days after DATE_ENVOI, whatever LISTEUR_FILE_TSS
                    ' holds: a flux sent at 09:00 goes on the first run at or after 09:00 thirty
                    ' days later.
                    If TransformeCDateTime(drSyncTss("DATE_ENVOI")).AddDays(30) <= Now Then
                        AddEntreeRapport("Flux '" & TransformeCStr(drSyncTss("NOM_FICHIER"),, True) & "' (" & TransformeCStr(drSyncTss("HASH_B64"),, True) & ") envoyé depuis plus de 30 jours donc suppression définitive.",,,, True)
                        AjoutDelete(lstTssXmlRet, CStr(drSyncTss("HASH_B64")), Nothing)
                        lstFluxToDelete.Add(TransformeCStr(drSyncTss("HASH_B64"),, True))
                    End If
                End If
            Next
            ' SYNC_FILE_TSS rows that nobody lists are removed first, then LISTEUR_FILE_TSS rows
            ' left without a SYNC_FILE_TSS row.
            ExecuterRequete("DELETE FROM SYNC_FILE_TSS WHERE ID NOT IN (SELECT ID_DONNEE FROM LISTEUR_FILE_TSS)", ModuleTSS.BDD)
            ExecuterRequete("DELETE FROM LISTEUR_FILE_TSS WHERE ID_DONNEE NOT IN (SELECT ID FROM SYNC_FILE_TSS)", ModuleTSS.BDD)

            Dim blnSmartphoneHasValidate As Boolean = False
            Dim lstOrderIdTssValidChecked As New List(Of String)
            ' Each received validation is saved and answered with an ACK carrying its action and
            ' timestamp, plus the emitter's SE profile followed by its commentary.
            For Each tssXml As Tss_Xml In lstValidations 'Update car au moment de la validation / refus des flux
                ' One validation can cover several flux: Order_Id "h1|h2" is saved and
                ' acknowledged as h1 and as h2.
                For Each newCurrentOrderId As String In tssXml.Order_Id.Split("|")
                    ' The first validation seen for a hash wins; later ones for the same hash in
                    ' this batch are neither saved nor acknowledged.
                    If Not lstOrderIdTssValidChecked.Contains(newCurrentOrderId) Then
                        If SaveActionFlux(tssXml, newCurrentOrderId) Then blnSmartphoneHasValidate = True
                        lstTssXmlRet.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, newCurrentOrderId, tssXml.Action, tssXml.Timestamp, RecupererProfilSeAssocierAvecSmartphoneTSS(tssXml.Id_Emetteur) & RecupererCommentaireSmartphone(tssXml.Id_Emetteur, True),,,,,,))
                        lstOrderIdTssValidChecked.Add(newCurrentOrderId)
                    End If

                Next
            Next
            ' NOUVELLE_VALIDATION is set when any SaveActionFlux call returned True; SQL bases
            ' take 1 and other bases the literal True.
            If blnSmartphoneHasValidate Then
                If SQLHelper.IsBaseSQL(ModuleTSS.BDD) Then
                    ExecuterRequete("UPDATE AUTH_SEV2 SET NOUVELLE_VALIDATION = 1", ModuleTSS.BDD)
                Else
                    ExecuterRequete("UPDATE AUTH_SEV2 SET NOUVELLE_VALIDATION = True", ModuleTSS.BDD)
                End If
            End If
            Return lstTssXmlRet
        Catch ex As Exception
            ' The same text goes to the report and to the error log; the Nothing result makes the
            ' caller's loop throw, and the caller then returns False.
            AddEntreeRapport("Erreur lors de génération des list flux and delete : " & ex.Message & ex.StackTrace,,, True)
            AddErreurSev2ToLog("Erreur lors de génération des list flux and delete : " & ex.Message & ex.StackTrace)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends bank statements to the smartphones whose SE profile has statements enabled.
    ''' Smartphones sharing the same account list and zip capability are grouped into one
    ''' USERS_RELEVE message per group. Logging goes to a daily file and is restored in the Finally.
    ''' A send needs one of three conditions: a smartphone has no SYNC_REL_TSS row, a row is newer
    ''' than its phone's reception date, or AUTH_SEV2 asks for it. Forcage first resets every
    ''' reception date and empties SYNC_REL_TSS.
    ''' </summary>
    Public Function EnvoyerReleve(Optional Forcage As Boolean = False) As Boolean

        ' Sauvegarder l'ancien chemin du Log
        Dim AncienCheminLogSav As String = Log.GetCheminLog()

        ' Passer sur un Log dédié  
        Log.SetCheminLog("log\LogTSS_EnvoiReleves_" & Date.Today.ToString("yyyy_MM_dd") & ".txt")

        ' The blank lines that follow separate successive runs in the shared daily log.
        Try

            ' **************************************
            ' Début du traitement
            ' **************************************

            ' Ecriture du début du traitement dans le Log
            Log.i("")
            Log.i("")
            Log.i("")
            Log.i("")
            Log.i("")
            Log.i("")
            Log.i("")
            Log.i("")

            Log.i("====================================================================")
            Log.i("             Nouvelle tentative d'envoi des relevés" & If(Forcage, " (Forcage)", ""))
            Log.i("====================================================================")
            Log.i("")

            Log.i("--------------- 0] Initialisations")
            Log.i("")

            ' The suite's settings (AUTH_SEV2: entries a statement carries...), for /releve as for the sync.
            RecupererParametrageSuite()

            ' Se remmettre à jour les dates de récupération des relevés
            glstDateSynchro = RecuperationDateDeSynchro()

            ' The purge runs after RecuperationDateDeSynchro, so the reset dates are the ones that
            ' CleanListeReleveAEnvoyer and CheckSynchroSmartphoneReleve compare against.
            If Forcage Then

                ' Si forcage, purges des dates de synchro et de la liste de relevés à synchronisé
                Log.i("")
                Log.i("-------- Forçage activé, purges")
                Log.i("")

                Log.i("Purge des dates de synchro")
                ' Se purger de toutes les dates de synchro
                If Not glstDateSynchro Is Nothing Then
                    For Each dateSynchro As DateSynchroReleve In glstDateSynchro
                        ' A 1970 date is earlier than any send date, so every statement counts as
                        ' newer than what the phone received.
                        dateSynchro.DateReception = #1/1/1970#
                    Next
                End If

                Log.i("Purge de la table SYNC_REL_TSS")
                ' Se purger de toutes les relevés en attende de synchro
                PurgerTableSyncRelTSS()
                Log.i("")
            End If

            Log.i("Purge des relevés dont les smartphones ne sont plus identifiés dans la table 'SMARTPHONES'")
            ' The SELECT's result through ExecuterRequete is used as the purge count for the
            ' DELETE below; a negative value logs nothing.
            Dim intNbRecordPurge As Integer = ExecuterRequete("SELECT * FROM SYNC_REL_TSS WHERE ID_SMARTPHONE NOT IN (SELECT ID_TSS FROM SMARTPHONES)", ModuleTSS.BDD)
            ExecuterRequete("DELETE FROM SYNC_REL_TSS WHERE ID_SMARTPHONE NOT IN (SELECT ID_TSS FROM SMARTPHONES)", ModuleTSS.BDD)
            If intNbRecordPurge = 0 Then
                Log.i("Aucune purge nécessaire")
            ElseIf intNbRecordPurge > 0 Then
                Log.i(intNbRecordPurge & " relevé" & Pluriel(intNbRecordPurge, False) & " purgé" & Pluriel(intNbRecordPurge, False))
            End If

            Log.i("")
            Log.i("--------------- 1] Récupération de la liste des comptes émetteurs ayant des relevés")
            Log.i("")

            ' Holds one MiniProfil per eligible smartphone, built in step 2.
            Dim lstMPfs As New List(Of MiniProfil)

            Dim strAllDosCode As String = ""
            Dim drMemoire As DataRowView
            Dim i As Integer

            Log.i("Récupération de tous les codes de comptes émetteur depuis la base 'SE_SOC', table 'DOMICILIATION'")

            ' #3.12.02 - 01/02/2023 - Ajustements proposés lors du Dev de l'intégration des relevés dans TSS Facile
            ' Si le DOS_CODE est présent, c'est un compte fonctionnel, il est donc traité
            ' La colonne DOS_NUM_DERN_RLV contient le numéro du dernier relevé du compte intégré avec
            ' succès en date du jour (ie. Réinitialisé à chaque lancement du SEV2).

            Dim drsDomiciliationsSociete() As DataRowView = RecupererDonneesBaseMemoire(, , ListeBDDMemoire.SE_SOC_DOMICILIATION)
            ' Each account is logged for both possible exclusion reasons, but only accounts
            ' passing both checks are kept.
            Log.i(drsDomiciliationsSociete.Length & " compte" & Pluriel(drsDomiciliationsSociete.Length, False) & " trouvé" & Pluriel(drsDomiciliationsSociete.Length, False))

            Log.i("Balayage par compte")

            For Each drTempModuleSE In drsDomiciliationsSociete

                Dim strDosCodeCurrent As String = drTempModuleSE("DOS_CODE").ToString

                Log.i("   - Test avec le compte d'Id " & strDosCodeCurrent)

                ' Vérifier que le DOS_NUM_DERN_RLV soit différent de DbNull
                If drTempModuleSE("DOS_NUM_DERN_RLV") Is DBNull.Value Then
                    Log.i("     DOS_NUM_DERN_RLV est à DbNull => Pas d'ajout à la liste des comptes")
                End If

                ' The account must have a NO_EMETTEUR row with APPL_CODE "TRVW".
                If RecupererDonneesDataRowMemoire({"TRVW", drTempModuleSE("DOS_CODE")}, {"APPL_CODE", "DOS_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR) Is Nothing Then
                    Log.i("     Le compte n'a pas la prestation 'Relevés' => Pas d'ajout à la liste des comptes")
                End If

                ' Ajout du Dos_Code de ce compte pour qu'il soit compris comme un compte ayant
                ' des relevés à synchroniser
                If drTempModuleSE("DOS_NUM_DERN_RLV") IsNot DBNull.Value AndAlso RecupererDonneesDataRowMemoire({"TRVW", drTempModuleSE("DOS_CODE")}, {"APPL_CODE", "DOS_CODE"}, ListeBDDMemoire.SE_SOC_NO_EMETTEUR) IsNot Nothing Then
                    Log.i("     Ajout du compte d'Id " & drTempModuleSE("DOS_CODE").ToString & " dans la liste pour l'envoi des relevés")
                    ' Length is used as a Boolean, so a comma is added only after the first code:
                    ' codes 12 and 15 give "12,15".
                    If strAllDosCode.Length Then strAllDosCode &= ","
                    strAllDosCode &= drTempModuleSE("DOS_CODE").ToString
                End If

            Next

            ' When no account is eligible, the run ends successfully without sending.
            If IsEmpty(strAllDosCode) Then
                Log.i("Aucun relevé à envoyer (Cas 1 : strAllDosCode est vide)")
                Return True
            Else
                Log.i("Envoi des relevés possible car au moins un compte émetteur a la prestation 'Relevés' et possède des relevés intégrés")
            End If

            Log.i("")
            Log.i("--------------- 2] Mise à jour de la liste des comptes avec les smartphones autorisés")
            Log.i("")

            Dim dtSmartphones As DataTable = RecupererDonneesBase("SELECT * FROM SMARTPHONES WHERE STATE = 'OK'", ModuleTSS.BDD)
            ' Only smartphones in state OK are considered.
            Log.i(dtSmartphones.Rows.Count & " smartphone" & Pluriel(dtSmartphones.Rows.Count, False) & " trouvé" & Pluriel(dtSmartphones.Rows.Count, False) & " à  l'état 'OK'")
            i = 0
            For Each drTempSmartPhone As DataRow In dtSmartphones.Rows
                i += 1
                Log.i("Passage au smartphone " & i & "/" & dtSmartphones.Rows.Count)
                ' Smartphones with and without ZIP support end up in separate groups below.
                Dim blnIsCapableZip As Boolean = IsSmartphoneCapableZip(drTempSmartPhone("ID_TSS"))
                ' Vérifier si le SE du Smartphone a des relevés
                drMemoire = RecupererDonneesDataRowMemoire({drTempSmartPhone("PROFIL_SE")}, {"PROFIL_SE"}, ListeBDDMemoire.TSS_VALID_PROFIL)
                ' Only smartphones whose SE profile has RELEVE set in VALID_PROFIL receive
                ' statements.
                If drMemoire IsNot Nothing AndAlso CBool(drMemoire("RELEVE")) Then

                    Dim gProfil As GestionFichierXML.PROFILS = Nothing
                    Dim strProfilSE As String = TransformeCStr(drTempSmartPhone("PROFIL_SE"),, True)
                    ' A profile missing from ConfigXMLSe is loaded from the base; when it exists
                    ' in neither, the exception below aborts the whole send and the Catch returns
                    ' False.
                    Dim indexProfil As Integer = ConfigXMLSe.RecupIndexProfils(strProfilSE)

                    If indexProfil < 0 Then
                        gProfil = LoadProfilXmlFromBase(strProfilSE)
                    Else
                        gProfil = ConfigXMLSe.PROFILSCollection(indexProfil)
                    End If

                    If gProfil Is Nothing Then
                        Log.e($"gProfil est null pour le profil {strProfilSE}")
                        Throw New Exception($"Aucun paramétrage de droit trouvé pour le profil '{strProfilSE}'")
                    End If

                    'Ajout de liste de comptes dans le SE2 #420
                    Log.i($"Récupération des paramètres SQL Server {If(IsNothing(gProfil), "", "pour le profil '" & strProfilSE)}'")
                    SQLHelper.GetParametresSQLServer(gProfil)

                    ' With the restriction on, the profile sends only its own account list; with
                    ' it off, or with no list at all, the profile gets every eligible account.
                    Dim resrictionActivated As Boolean = gProfil.RESTREINDRE_SOCIETES_COMPTES
                    Log.i($"Restriction de comptes trouvée pour le profil {strProfilSE} ")

                    Dim strIdTss As String = CStr(drTempSmartPhone("ID_TSS"))

                    ' #3.12.02 - 01/02/2023 - Ajustements proposés lors du Dev de l'intégration des relevés dans TSS Facile
                    ' Ajout des liste de compte autorisés propre au profil
                    If Not IsNothing(gProfil.LISTE_SOCIETES_COMPTES) AndAlso gProfil.LISTE_SOCIETES_COMPTES.Count > 0 Then
                        If resrictionActivated Then
                            ' Computed for the log; the same call is repeated when the MiniProfil
                            ' is built.
                            Dim strComptes As String = gProfil.LISTE_SOCIETES_COMPTES.RecupListeComptesAvecVirgules(indexProfil)
                            Log.i($" - Cas 1 / Ajout du profil d'IdTss {strIdTss} et de liste de comptes avec restriction ({strComptes})")
                            lstMPfs.Add(New MiniProfil(drTempSmartPhone("ID_TSS"), gProfil.LISTE_SOCIETES_COMPTES.RecupListeComptesAvecVirgules(indexProfil), blnIsCapableZip))
                        Else
                            Log.i($" - Cas 2 / Ajout du profil d'IdTss {strIdTss} et de liste de comptes sans restriction ({strAllDosCode})")
                            lstMPfs.Add(New MiniProfil(drTempSmartPhone("ID_TSS"), strAllDosCode, blnIsCapableZip))
                        End If
                    Else
                        Log.i($" - Cas 3 / Ajout du profil d'IdTss {strIdTss} et de liste de comptes sans restriction ({strAllDosCode})")
                        lstMPfs.Add(New MiniProfil(drTempSmartPhone("ID_TSS"), strAllDosCode, blnIsCapableZip))
                    End If
                End If

            Next

            Log.i(lstMPfs.Count & " profil" & Pluriel(lstMPfs.Count, False) & " ajouté" & Pluriel(lstMPfs.Count, False))

            Log.i("")
            Log.i("------- Regroupement des profils par liste de comptes autorisés")
            Log.i("")

            ' Groups MiniProfils that share the same DosCodes text and ZIP flag, compared with
            ' each group's first member. A and B with "12,15" and ZIP share a group, C with
            ' "12,15" and no ZIP gets its own, and "15,12" would not match "12,15".
            Dim lstProfMPfs As New List(Of List(Of MiniProfil))
            ' On balaie l'intégralité des profils SE2 pour vérifier
            ' s'ils ont des relevés à synchroniser
            For Each mPSourceTemp In lstMPfs

                ' Becomes True once the smartphone has joined an existing group.
                Dim blnTrouveMiniProfilAvecMemeIdCompte As Boolean = False
                ' Vérifications si le SE2 a déjà un profile ayant
                For Each GroupeTmp As List(Of MiniProfil) In lstProfMPfs

                    Dim miniProfilTemp As MiniProfil = GroupeTmp(0)

                    ' Cas 1
                    ' Je récupère si au moins un groupe de mini profil de ce profil a déjà le même précédent de code société
                    ' vérifier si ces profils ont bien le même précédent de code société
                    If miniProfilTemp.DosCodes = mPSourceTemp.DosCodes Then
                        ' J'ai trouvé un compte dans un profil SE2 ayant des relevés à transmettre
                        miniProfilTemp = GroupeTmp(0)
                        ' Lorsque les types de compression sont identiques, ajouter le mini
                        'profil dans le groupe courant (utile pour les modules Tiers Serveur et
                        'simple client)
                        If miniProfilTemp.ZIP = mPSourceTemp.ZIP Then
                            ' S'il ne contient pas les mêmes numéro de compte, alors je le rajoute au groupe existant
                            GroupeTmp.Add(mPSourceTemp)
                            blnTrouveMiniProfilAvecMemeIdCompte = True
                            Exit For
                        End If

                    End If
                Next

                ' Cas 2
                ' Ce profil contient un compte qui n'a pas été envoyé jusqu'ici
                ' Donc je créer un nouveau points

                If Not blnTrouveMiniProfilAvecMemeIdCompte Then
                    ' Je ne connais pas ce profil , je vais donc le rajouter dans la liste à synchroniser
                    lstProfMPfs.Add(New List(Of MiniProfil)({mPSourceTemp}))
                End If

            Next

            ' This is the maximum number of messages step 4 builds.
            Log.i(lstProfMPfs.Count & " regroupement" & Pluriel(lstProfMPfs.Count, False) & " effectué" & Pluriel(lstProfMPfs.Count, False))

            Log.i("")
            Log.i("--------------- 3] Filtrage de la liste des smartphones à synchroniser")
            Log.i("")

            Dim blnEnvoiReleve As Boolean = False
            ' Builds an IN list holding the last statement number of each authorised account:
            ' accounts 12 (last 340) and 15 (last 341) give "Select * FROM RELEVE WHERE REL_NUM In
            ' (340, 341)".
            Dim strRequete As String = "Select * FROM RELEVE WHERE REL_NUM In ("
            ' The authorised codes are the ones found in step 1.
            Dim lstComptesAuto As New List(Of String)(strAllDosCode.Split(","c))

            ' Vérifier s'il y a une dernière numérotation de relevé
            For Each drTempModuleSE In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.SE_SOC_DOMICILIATION)

                ' Vérifier que le DOS_NUM_DERN_RLV soit différent de DbNull
                If drTempModuleSE("DOS_NUM_DERN_RLV") Is DBNull.Value Then
                    Continue For
                End If

                If lstComptesAuto.Contains(TransformeCStr(drTempModuleSE("DOS_CODE"),, True)) Then
                    ' The separator is skipped right after the opening parenthesis or an existing
                    ' separator.
                    If Not (strRequete.EndsWith("(") OrElse strRequete.EndsWith(", ")) Then strRequete &= ", "
                    strRequete &= TransformeCStr(drTempModuleSE("DOS_NUM_DERN_RLV"),, True)
                End If

            Next

            strRequete &= ")"
            Log.i($"Requete Init = '{strRequete}'")

            ' The statements returned by that query are loaded into the in-memory SE_REL_RELEVE
            ' table.
            InitialisationBase(ListeBDDMemoire.SE_REL_RELEVE,, strRequete, True)

            ' Both checks are evaluated up front so the report can show all three conditions.
            Dim blnCheckExistenceReleve As Boolean = CheckExistenceReleveToutSmartphone()
            Dim blnCheckSynchro As Boolean = CheckSynchroSmartphoneReleve()
            Dim blnMiseAJour As Boolean = TransformeCBool(RecupererDonneeChamp(ModuleTSS.BDD, "AUTH_SEV2", "ENVOI_RELEVE_NECESSAIRE"))
            ' #3.12.32 - 05/06/2024 - Vérification des conditions d'envoi des relevés et log de chaque condition
            Log.i("")
            Log.i("---------------------- Bilan Etape 3 ----------------------")
            Log.i("")
            ' Vérification si une des 3 conditions est vérifiée
            Dim blnConditionEnvoi As Boolean = False
            ' Condition 1 : Tous les smartphones ont-ils un relevé ?
            If blnCheckExistenceReleve Then
                ' Condition 3 is only logged here; the decision below reads the in-memory
                ' ENVOI_RELEVE_NECESSAIRE rather than blnMiseAJour, which was read from the base.
                Log.i(" => Condition 1 KO : Tous les smartphones ont des relevés")
            Else
                Log.i(" => Condition 1 OK : ENVOI DES RELEVES (Tous les smartphones n'ont pas des relevés)")
                blnConditionEnvoi = True
            End If ' Condition 2 : Est-ce que tous les smartphones sont au courant des relevés ?
            If Not blnConditionEnvoi Then
                If blnCheckSynchro Then
                    Log.i(" => Condition 2 KO : Tous les smartphones sont synchro")
                Else
                    blnConditionEnvoi = True
                    Log.i(" => Condition 2 OK : ENVOI DES RELEVES (Tous les smartphones ne sont pas synchro)")
                End If
            End If ' Condition 3 : Est-ce que le SEV2 a demandé de forcer l'envoi des relevés ?
            If Not blnConditionEnvoi Then
                If Not blnMiseAJour Then
                    Log.i(" => Condition 3 KO : Pas de forçage de l'envoi des relevés")
                Else
                    Log.i(" => Condition 3 OK : ENVOI DES RELEVES (Forçage de l'envoi des relevés)")
                End If
            End If
            Log.i("")
            Log.i("-----------------------------------------------------------")
            Log.i("")

            ' The run stops only when all three conditions are KO: every smartphone has a row, the
            ' AUTH_SEV2 flag is off, and every row is in step.
            If blnCheckExistenceReleve AndAlso Not TransformeCBool(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "ENVOI_RELEVE_NECESSAIRE",, )) AndAlso blnCheckSynchro Then
                Log.i("=> Aucun relevé à envoyer (cas 2, toutes les trois conditions d'envoi sont KO)")
                Return True
            End If

            Log.i("")
            Log.i("--------------- 4] Envoi des relevés")
            Log.i("")
            Log.i("Balayage par groupe de profil")

            Dim intNbGroupeProf As Integer = 0

            ' Builds one message per group, addressed to the group's smartphones, using the first
            ' member's account list and ZIP flag.
            For Each grpMPf As List(Of MiniProfil) In lstProfMPfs
                intNbGroupeProf += 1
                Log.i("GroupeProfil " & intNbGroupeProf & "/" & lstProfMPfs.Count & ", construction de la TssXml")
                ' Faire la TSS_XML de tous les relevés de tous les groupesProfils
                Dim tsX As New Tss_Xml(Type_Message_TSS.USERS_RELEVE, Nothing, ListeMiniProfilsToListeSmartphones(grpMPf), Nothing, grpMPf(0).DosCodes, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, grpMPf(0).ZIP)

                ' Vérifier s'il y a bien au moins un relevé à envoyer
                Dim NeedToSend As Boolean = True

                Log.i("Nettoyage de la liste des relevés à envoyer")
                ' Purger les relvés déjà reçu de toutes les smartphones
                CleanListeReleveAEnvoyer(tsX)

                If tsX Is Nothing Then
                    Log.w("tsX vaut nothing")
                ElseIf tsX.Messages.Count = 0 Then
                    Log.w("tsX ne contient aucun message après filtrage")
                ElseIf tsX.Messages(0).Destinataire_Ids Is Nothing Then
                    Log.w("Le message ne contient aucun destinataire après filtrage (chaine à null)")
                ElseIf tsX.Messages(0).Destinataire_Ids.Trim.Length = 0 Then
                    Log.w("Le message ne contient aucun destinataire après filtrage (chaine vide)")
                End If

                ' The group is skipped when no message or no recipient remains.
                If tsX Is Nothing OrElse tsX.Messages.Count = 0 OrElse tsX.Messages(0).Destinataire_Ids Is Nothing OrElse tsX.Messages(0).Destinataire_Ids.Trim.Length = 0 Then
                    Log.i("NeedToSend = False")
                    NeedToSend = False
                Else
                    Log.i("NeedToSend = True")
                End If


                ' Si la TSS_XML contient au moins un message, l'envoyer
                If NeedToSend Then
                    ' The signature is computed only after the recipients are final.
                    tsX.Signer()
                    ' Set as soon as a post is attempted, whatever the reply turns out to be.
                    blnEnvoiReleve = True
                    Log.i("Envoi de " & tsX.Messages.Count & " compte" & Pluriel(tsX.Messages.Count, False) & " " & If(grpMPf(0).ZIP, "zipé" & Pluriel(tsX.Messages.Count, False), "non zipé" & Pluriel(tsX.Messages.Count, False)) & " pour " & tsX.Messages(0).Destinataire_Ids.Replace(";", " et "))

                    Log.i("Post de la requête à TSS")
                    ' Post de la requête à TSS
                    Dim reponse As System.Net.WebResponse

                    ' #3.12.12 - 20/04/2023 - Amélioration et détection d'erreurs dans TSS

                    Dim strError As String = String.Empty
                    ' strError receives the text of any post error.
                    reponse = PostDonnee(gstrServeurTSS, tsX.Serialize.ToArray, strError)
                    If Not String.IsNullOrEmpty(strError) Then
                        Log.e($"Erreur lors du Post à TSS : {strError}")
                    End If

                    If IsNothing(reponse) Then
                        Log.w("Réponse de TSS = nothing")
                        ' A missing response skips this group without recording anything.
                        Continue For
                    End If

                    Dim reader As New StreamReader(reponse.GetResponseStream)
                    Dim response As String = reader.ReadToEnd()
                    reader.Close()

                    Try
                        Dim SerialReponse As New Xml.Serialization.XmlSerializer(GetType(Tss_Xml))
                        Dim sW As New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(response))
                        Dim tsXRep As Tss_Xml = SerialReponse.Deserialize(sW)

                        ' An unauthenticated reply, or a Return_Code other than "OK", skips the
                        ' recording, so the statements stay unrecorded for the next run's checks.
                        If Not tsXRep.VerificationAutenticite Then
                            Log.w("Problème lors d'authentification de la réponse")
                            Continue For
                        End If
                        If tsXRep.Return_Code <> "OK" Then
                            Log.w($"Problème traitement fichier (tsXRep.Return_Code = {tsXRep.Return_Code})")
                            Continue For
                        End If
                        ' Only an accepted reply records the statements as sent.
                        SaveFichierEnvoye(tsX)
                    Catch ex As Exception
                        ' The raw body and its translated error code are logged after the
                        ' exception.
                        Log.e($"ERR_01 : {ex.Message} {ex.StackTrace}")
                        Log.e("Problème lors de l'envoi et du traitement des fichiers : " & response & " (" & TraductionCodeErreur(response) & ")")
                        Continue For
                    End Try

                End If

            Next

            If Not blnEnvoiReleve Then
                Log.i("Aucun relevé envoyé")
            Else
                Log.i("Relevés envoyés")
            End If


            ' On désactive la flag d'envoie d'un nouveau relevé car cette méthode est 
            ' lancée chaque intervalle de temps 
            ActiverUpdateReleveTSS(False)

            ' By this point the ENVOI_RELEVE_NECESSAIRE flag has been cleared, even when some
            ' groups were skipped.
            Return True

        Catch ex As Exception
            Log.e($"Problème lors de l'envoi de relevé : {ex.Message} & {ex.StackTrace}")
            Return False
        Finally
            ' Runs on every exit and drops the in-memory data of ModuleReleve.BDD.
            BaseDeDonnees.PurgeBddMemoire(ModuleReleve.BDD)
            Log.i("")
            Log.i("====================================================================")
            Log.i("             Fin envoi des relevés" & If(Forcage, "(Forcage)", ""))
            Log.i("====================================================================")
            Log.i("")
            ' The log path saved at the start is restored last.
            Log.SetCheminLog(AncienCheminLogSav)
        End Try

    End Function

    ''' <summary>
    ''' Counts and then deletes every SYNC_REL_TSS row, logging how many went; an error is only
    ''' logged, so a forced send continues.
    ''' </summary>
    Private Sub PurgerTableSyncRelTSS()

        Try
            Dim dt As DataTable = RecupererDonneesBase("SELECT COUNT(ID) FROM SYNC_REL_TSS", ModuleTSS.BDD)
            ' COUNT(ID) returns a single row with a single column.
            Dim NbRelevesPurges As Integer = TransformeCInt(dt.Rows(0).Item(0))
            ExecuterRequete("DELETE FROM SYNC_REL_TSS", ModuleTSS.BDD)

            If NbRelevesPurges = 0 Then
                Log.i("Aucun relevé purgé")
            Else
                Log.i($"{NbRelevesPurges} relevé{Pluriel(NbRelevesPurges, False)} correctement purgé{Pluriel(NbRelevesPurges, False)}")
            End If

        Catch ex As Exception
            Log.e($"PurgerTableSyncRelTSS > Erreur > {ex.Message} {ex.StackTrace}")
        End Try

    End Sub

    ''' <summary>
    ''' Reduces a statement message's recipients to the smartphones that still need this exact set
    ''' of statements. The set is identified by a SHA1 over the serialised list of Releve payloads.
    ''' A smartphone is kept when SYNC_REL_TSS has no row for this hash and phone, or when the row's
    ''' send day is after the phone's last reception date.
    ''' </summary>
    Public Sub CleanListeReleveAEnvoyer(ByRef tsX As Tss_Xml)
        Log.i("------- CleanListeReleveAEnvoyer D")

        Try

            ' With no messages, the recipients are left as they were built.
            If tsX.Messages.Count = 0 Then
                Log.i("tsX.Messages.Count vaut 0, rien à purger")
                Exit Sub
            End If

            ' Recipients are read from the first message; every message receives the same final
            ' list.
            Dim strDestinataires As String = tsX.Messages(0).Destinataire_Ids

            Log.i($"strDestinataires = {strDestinataires}")

            ' Créer la liste des relevés à synchroniser
            Dim lstReleves As New List(Of TSS.Releve)

            ' Récupération des messages déjà intégrés dans TSS
            For Each msg As TSS.Message In tsX.Messages
                ' Clearing first means that when nobody is kept, the messages stay without
                ' recipients, and EnvoyerReleve takes that as nothing to send.
                msg.Destinataire_Ids = Nothing
                lstReleves.Add(msg.orderDataClair)
            Next

            'Création de la sérialisation pour avoir le hash b64
            Dim xmls As New Xml.Serialization.XmlSerializer(GetType(List(Of TSS.Releve)))
            Dim ms As New System.IO.MemoryStream
            xmls.Serialize(ms, lstReleves)
            ' The same statements in the same order give the same hash, which is the HASH_B64 key
            ' looked up in SYNC_REL_TSS; a different order or content gives a different key.
            Dim strB64Hash As String = Convert.ToBase64String(New SHA1Managed().ComputeHash(ms.ToArray))
            Dim strDestinataireFinaux As String = Nothing

            If strDestinataires Is Nothing Then
                Log.w($"strDestinataires vaut Nothing, pas d'ajout")
            Else

                Log.i("Balayage par destinataire")

                Dim smartphone As String = Nothing
                For Each smartphone In strDestinataires.Split(";"c)

                    Log.i($" - Destinataire {smartphone}")

                    Dim dtSync As DateSynchroReleve
                    Dim drSyncRelTss As DataRowView

                    Log.i(" - Récupération des dates de synchro (via l'objet glstDateSynchro)")
                    ' The list is reloaded from TSS when it is still unset, and it may remain
                    ' Nothing.
                    If glstDateSynchro Is Nothing Then
                        glstDateSynchro = RecuperationDateDeSynchro()
                    End If
                    If glstDateSynchro Is Nothing Then
                        Log.w(" - glstDateSynchro vaut nothing")
                    End If

                    ' Récupération de la date de synchronisation du destinataire.
                    Log.i("Création nouvel objet DateSynchroReleve")
                    ' Default used when no reception date is known for the smartphone.
                    dtSync = New DateSynchroReleve With {.DateReception = #1/2/1970#, .IdValnotra = smartphone}

                    Try
                        If Not glstDateSynchro Is Nothing Then
                            Log.i("Récupération de la bonne date de synchro (glstDateSynchro n'est pas à nothing)")
                            ' Find returns Nothing when the smartphone has no entry; the default
                            ' is then restored below.
                            dtSync = glstDateSynchro.Find(Function(dt) dt.IdValnotra = smartphone)
                        End If
                    Catch ex As Exception
                        Log.e($"glstDateSynchro ne contient pas de date pour le destinataire {smartphone}")
                    End Try

                    If dtSync IsNot Nothing Then
                        Log.i($"   Date Synchro = {dtSync.ToString}")
                    Else
                        dtSync = New DateSynchroReleve With {.DateReception = #1/2/1970#, .IdValnotra = smartphone}
                    End If

                    Log.i($"   Vérification que ce destinataire possède ou non le relevé de hash {strB64Hash}")
                    ' Looks up the row for this hash and smartphone.
                    drSyncRelTss = RecupererDonneesDataRowMemoire({strB64Hash, smartphone}, {"HASH_B64", "ID_SMARTPHONE"}, ListeBDDMemoire.TSS_SYNC_REL_TSS)

                    If drSyncRelTss Is Nothing Then
                        Log.i("   Le relevé n'est pas présent pour ce destinataire")
                    Else
                        Log.i($"   DateEnvoi en base : {TransformeCDateTime(drSyncRelTss("DATE_ENVOI")).Date.ToString("dd/MM/yyyy) HH:mm:ss")}")
                        Log.i($"   DateReception sur TSS : {dtSync.DateReception.ToString("dd/MM/yyyy) HH:mm:ss")}")
                        ' Only the date part of DATE_ENVOI is compared, against the full reception
                        ' timestamp.
                        If TransformeCDateTime(drSyncRelTss("DATE_ENVOI")).Date > dtSync.DateReception Then
                            Log.i($"   La date d'envoi est supérieure à la date de réception sur TSS")
                        Else
                            Log.i($"   La date d'envoi est inférieure à la date de réception sur TSS")
                        End If
                    End If

                    ' Si ce destinataire ne connait pas ce relevé, alors le rajouter à la liste.
                    ' SINON, il est possible que le destinataire ait déjà recuperé ce relevé, donc inutile
                    ' de le renvoyer.
                    If drSyncRelTss Is Nothing OrElse dtSync Is Nothing OrElse TransformeCDateTime(drSyncRelTss("DATE_ENVOI")).Date > dtSync.DateReception Then
                        ' Log
                        Log.i($"   Ajout du destinataire {smartphone} à la liste")
                        ' Example: a row sent on day D at 14:00 counts as day D at 00:00. A
                        ' reception on D-1 at 18:00 keeps the phone, while a reception on D at
                        ' 08:00 drops it.
                        If strDestinataireFinaux IsNot Nothing Then strDestinataireFinaux &= ";"
                        strDestinataireFinaux &= smartphone
                    Else
                        Log.i($"   Pas d'ajout du destinataire {smartphone} à la liste")
                    End If

                Next

            End If

            ' On remet les bons destinaires
            If strDestinataireFinaux Is Nothing Then
                ' Leaving here keeps the recipients cleared.
                Log.i($"strDestinataireFinaux vaut Nothing, fin de la méthode")
                Exit Sub
            Else
                For Each msg As TSS.Message In tsX.Messages
                    msg.Destinataire_Ids = strDestinataireFinaux
                Next
            End If

        Catch ex As Exception
            ' The recipients may already be cleared when an error occurs.
            Log.e($"CleanListeReleveAEnvoyer > Erreur > {ex.Message} {ex.StackTrace}")
        Finally
            Log.i("------- CleanListeReleveAEnvoyer F")
        End Try

    End Sub

    ''' <summary>
    ''' Asks TSS for each smartphone's last statement reception date with a GET_SYNC_DATES message.
    ''' Returns the list from the single TssResponse, or Nothing when there is no response, the
    ''' reply fails authentication, it has not exactly one message, or anything throws. gstrId must
    ''' be set; that check stands before the Try, so its exception reaches the caller.
    ''' </summary>
    Public Function RecuperationDateDeSynchro() As List(Of DateSynchroReleve)

        Log.i("------- RecuperationDateDeSynchro D")

        Log.i("Demande des dates de synchro à TSS")
        If gstrId Is Nothing Then Throw New Exception("gstrId vaut nothing")

        Try
            ' Créer une demande de dernier dossier de relevé
            Dim tsX As New Tss_Xml(Type_Message_TSS.GET_SYNC_DATES, True, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False)
            Dim strError As String = String.Empty
            Dim rqt As Net.WebResponse = PostDonnee(gstrServeurTSS, tsX.Serialize.ToArray, strError)
            If Not String.IsNullOrEmpty(strError) Then
                Log.e($"Erreur lors du Post : {strError}")
            End If
            ' No response gives Nothing.
            If IsNothing(rqt) Then Return Nothing
            Dim responseFromServer As IO.Stream = rqt.GetResponseStream
            Dim reader As New StreamReader(responseFromServer)
            Dim response As String = reader.ReadToEnd()
            reader.Close()
            Dim SerialReponse As New Xml.Serialization.XmlSerializer(GetType(Tss_Xml))
            Dim sW As New IO.MemoryStream(New System.Text.UTF8Encoding().GetBytes(response))
            tsX = SerialReponse.Deserialize(sW)

            If Not tsX.VerificationAutenticite Then
                Log.e("Problème d'autentification")
                Return Nothing
            Else
                ' Exactly one message is required, since the TssResponse is read from Messages(0).
                If tsX.Messages.Count <> 1 Then
                    Log.e($"Problème de formatage de fichier (newMessage.Messages.Count = {tsX.Messages.Count}, valeur attendue = '1')")
                    Return Nothing
                Else
                    Dim rep As TssResponse = tsX.Messages(0).GetTssResponse
                    If rep Is Nothing Then
                        Log.w("rep vaut Nothing")
                    Else
                        If rep.Dates_Synchros Is Nothing Then
                            Log.w("rep.Dates_Synchros vaut Nothing")
                        ElseIf rep.Dates_Synchros.Count = 0 Then
                            Log.w("rep.Dates_Synchros est vide")
                        Else
                            Log.i("Dates Synchros trouvées :")
                            For Each ds In rep.Dates_Synchros
                                Log.i($" - {ds.ToString}")
                            Next
                        End If
                    End If
                    ' The logged dates are what EnvoyerReleve stores in glstDateSynchro.
                    Return rep.Dates_Synchros
                End If
            End If
        Catch ex As Exception
            Log.e($"Erreur lors de la demande des date de synchro à TSS : {ex.Message} {ex.StackTrace}")
        Finally
            Log.i("------- RecuperationDateDeSynchro F")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets ENVOI_RELEVE_NECESSAIRE, but only when the serial number enables TSS. SQL bases get 1
    ''' or 0; other bases get the Boolean concatenated as text, True or False.
    ''' </summary>
    Public Sub ActiverUpdateReleveTSS(Optional blnActiver As Boolean = True)

        Log.i($"Mise à jour du champ 'ENVOI_RELEVE_NECESSAIRE' de la table AUTH_SEV2 à '{blnActiver.ToString}'")
        If AccesModule.NumeroSerie.TSS Then

            If SQLHelper.IsBaseSQL(ModuleTSS.BDD) Then
                ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = " & If(blnActiver, "1", "0"), ModuleTSS.BDD)
            Else
                ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_RELEVE_NECESSAIRE = " & blnActiver, ModuleTSS.BDD)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns False as soon as a SYNC_REL_TSS row has no send date, has no reception date for its
    ''' smartphone, or was sent on a day later than that reception day. An empty table, or rows all
    ''' in step, gives True: a send on day D received on D is in step, one received on D-1 is not.
    ''' An exception is logged and ends in True.
    ''' </summary>
    Public Function CheckSynchroSmartphoneReleve() As Boolean

        Dim blnResultat As Boolean = True
        Log.i("")
        Log.i("--------------- CheckSynchroSmartphoneReleve D")

        Try

            Log.i("Vérification que tous les smartphones sont bien synchronisés")

            Dim dt As DataTable = RecupererDonneesBase("SELECT * FROM SYNC_REL_TSS", ModuleTSS.BDD)
            Dim dr As DataRow = Nothing

            If dt Is Nothing Then Log.w("La requête a retourné null")

            If dt.Rows.Count = 0 Then
                Log.i("Aucun relevé trouvé dans la table SYNC_REL_TSS")
            End If

            Log.i($"{dt.Rows.Count} relevé{Pluriel(dt.Rows.Count, False)} trouvé{Pluriel(dt.Rows.Count, False)} dans la table SYNC_REL_TSS, balayage")
            Dim i As Integer = 0
            For Each dr In dt.Rows

                i = i + 1

                Log.i($"Traitement du relevé {i}/{dt.Rows.Count}, récupération de la date de synchro")

                ' glstDateSynchro is read as EnvoyerReleve loaded it, which may be after a Forcage
                ' reset.
                Dim dtSyncInit As DateSynchroReleve = glstDateSynchro.Find(Function(dtS) dtS.IdValnotra = TransformeCStr(dr("ID_SMARTPHONE"),, True))

                ' Vérifier qu'il y a bien une date d'envoi
                If dr("DATE_ENVOI") Is DBNull.Value Then
                    Log.i("La date d'envoi est nulle")
                End If

                ' Vérifier s'il y a connaissance d'une date de synchro
                If dtSyncInit Is Nothing Then
                    Log.i("dtSync (DateSynchroReleve) vaut nothing")
                End If

                ' Vérifier que c'est la dernière synchro
                Log.i($"Date d'envoi du relevé : {TransformeCDateTime(dr("DATE_ENVOI")).Date.ToString("dd/MM/yyyy HH:mm:ss")}")
                If dtSyncInit IsNot Nothing Then
                    Log.i($"Date dans l'objet DateSynchroRelevé : {dtSyncInit.DateReception.Date.ToString("dd/MM/yyyy HH:mm:ss")}")
                    If TransformeCDateTime(dr("DATE_ENVOI")).Date > dtSyncInit.DateReception.Date Then
                        Log.i("La date d'envoi est supérieure à la date de synchro des relevés, synchro requisef")
                    Else
                        Log.i("La date d'envoi est inférieure ou égale à la date de synchro des relevés, pas de synchro requise")
                    End If
                End If

                ' Both sides compare date parts only, so a send and a reception on the same day
                ' count as in step.
                If dr("DATE_ENVOI") IsNot DBNull.Value AndAlso dtSyncInit IsNot Nothing AndAlso TransformeCDateTime(dr("DATE_ENVOI")).Date <= dtSyncInit.DateReception.Date Then
                    ' OK, synchro soit à jour soit avec un différé
                Else
                    Log.i($"CheckSynchroSmartphoneReleve => 'False'")
                    blnResultat = False
                    ' The first row out of step decides the result, and the remaining rows are not
                    ' read.
                    Return False
                End If

            Next
            Log.i($"CheckSynchroSmartphoneReleve => 'True'")
            Return True

        Catch ex As Exception
            Log.e($"CheckSynchroSmartphoneReleve > Erreur > {ex.Message} {ex.StackTrace}")
        Finally
            Log.i($"--------------- CheckSynchroSmartphoneReleve F (Résultat = {blnResultat.ToString})")
            Log.i("")

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns False as soon as a smartphone with an ID_TSS and state OK has no SYNC_REL_TSS row,
    ''' meaning it has never received statements. Returns True otherwise, and also after a logged
    ''' exception.
    ''' </summary>
    Public Function CheckExistenceReleveToutSmartphone() As Boolean

        Log.i("")
        Log.i("--------------- CheckExistenceReleveToutSmartphone D")
        Dim blnResultat As Boolean = True

        Try
            Log.i("Vérification que les smartphones enregistrés en base ont tous des relevés dans la table SYNC_REL_TSS")

            ' Read once for the count shown in the log; the loop reads the table again.
            Dim drs() As DataRowView = RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SMARTPHONES)
            Log.i($"{drs.Length} smartphone{Pluriel(drs.Length, False)} trouvé{Pluriel(drs.Length, False)}")
            Log.i($"Balayage par smartphone")
            Dim i As Integer = 0

            For Each drTempSmartPhone In RecupererDonneesBaseMemoire(, , ListeBDDMemoire.TSS_SMARTPHONES)

                i = i + 1

                Log.i($"Traitement du smartphone {i}/{drs.Length}")

                ' Vérifier qu'il y a bien un IdTSS de connu pour ce smartphone
                If drTempSmartPhone("ID_TSS") Is DBNull.Value Then
                    Log.i($"IdTss non trouvé pour ce smartphone")
                End If

                ' Vérifier que smartphone a l'état 'OK'
                If TransformeCStr(drTempSmartPhone("STATE"),, True) <> "OK" Then
                    Log.i($"Etat du smartphone incorrect (Etat = {TransformeCStr(drTempSmartPhone("STATE"),, True)}) => pas d'ajout")
                End If

                ' Vérifier que ce smartphone ne soit pas déjà dans la liste des mini profiles
                If RecupererDonneesDataRowMemoire({drTempSmartPhone("ID_TSS")}, {"ID_SMARTPHONE"}, ListeBDDMemoire.TSS_SYNC_REL_TSS) IsNot Nothing Then
                    Log.i($"L'IdTss du smartphone est déjà présent dans la table SYNC_REL_TSS => pas d'ajout")
                End If

                ' STATE = "OK" yields a Boolean, which TransformeCStr and CBool turn back into
                ' one; the smartphone must also have an ID_TSS.
                If Not IsDBNull(drTempSmartPhone("ID_TSS")) AndAlso CBool(TransformeCStr(drTempSmartPhone("STATE") = "OK",, True)) Then

                    If RecupererDonneesDataRowMemoire({drTempSmartPhone("ID_TSS")}, {"ID_SMARTPHONE"}, ListeBDDMemoire.TSS_SYNC_REL_TSS) Is Nothing Then
                        Log.i("Au moins un smartphone n'a pas les relevés dans la table 'SYNC_REL_TSS'")
                        Log.i($"CheckExistenceReleveToutSmartphone => 'False'")
                        blnResultat = False
                        Return False
                    End If

                End If
            Next

            Log.i($"Tous les smartphones ont des relevés dans la base TSS, table 'SYNC_REL_TSS'")

            ' Réyssite, tous les smartphones ont bien un relevé
            Log.i($"CheckExistenceReleveToutSmartphone => 'True'")
            Return True

        Catch ex As Exception
            Log.e($"CheckExistenceReleveToutSmartphone > Erreur > {ex.Message} {ex.StackTrace}")
        Finally
            Log.i($"--------------- CheckExistenceReleveToutSmartphone F (Résultat = {blnResultat.ToString})")
            Log.i("")
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Loads the statement and file limits and the last-entry flag from the in-memory AUTH_SEV2; a
    ''' limit of 0 becomes 1, so NB_ECR_REL_MAX 0 gives 1 and 50 stays 50.
    ''' </summary>
    Public Sub RecupererParametrageSuite()
        gintNbEcrituresReleveMax = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "NB_ECR_REL_MAX",, ))
        If gintNbEcrituresReleveMax = 0 Then gintNbEcrituresReleveMax = 1

        gintNbEcrituresFichierMax = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "NB_OPE_REM_MAX",, ))

        If gintNbEcrituresFichierMax = 0 Then gintNbEcrituresFichierMax = 1

        ' SYNC_LAST_ECR_RELEVE_COMPTE is converted with CBool.
        gblnEcritureDernierReleveUniquement = CBool(RecupererDonneeChampMemoire(ListeBDDMemoire.TSS_AUTH_SEV2, "SYNC_LAST_ECR_RELEVE_COMPTE",, ))
    End Sub

    ''' <summary>
    ''' Queues a DELETED ACK for a hash, merging it with any USERS_ACK already queued under that
    ''' Order_Id. A new ACK is built with Now and "SUITE" and targets strIdSmartphone, or everyone
    ''' when that is Nothing. An existing ACK is widened: Nothing clears IdSems so it reaches every
    ''' recipient, and a new id is appended after "|". Calls for A then B give "A|B", and a later
    ''' call with Nothing widens it to everyone.
    ''' </summary>
    Public Sub AjoutDelete(ByRef lstTSS_XML As List(Of Tss_Xml), ByVal strB64Hash As String, ByVal strIdSmartphone As String)
        Dim tsXT As Tss_Xml = lstTSS_XML.Find(Function(tsX As Tss_Xml) tsX.Type_Order_Data = Type_Message_TSS.USERS_ACK AndAlso tsX.Order_Id = strB64Hash)
        If tsXT Is Nothing Then
            lstTSS_XML.Add(New Tss_Xml(Type_Message_TSS.USERS_ACK, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, strB64Hash, "DELETED", Now, "SUITE", Nothing, Nothing, Nothing, Nothing, Nothing, strIdSmartphone, Nothing, False))
        Else
            ' In VB an empty string also compares equal to Nothing here, so "" addresses every
            ' recipient too.
            If strIdSmartphone = Nothing Then
                tsXT.IdSems = Nothing
                ' The ACK is re-signed after each change, so the signature covers the new IdSems.
                tsXT.Signer()
            Else
                If tsXT.IdSems Is Nothing OrElse Not tsXT.IdSems.Contains(strIdSmartphone) Then
                    tsXT.IdSems &= If(tsXT.IdSems Is Nothing, "", "|") & strIdSmartphone
                    tsXT.Signer()
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Integrates statement files from each AFB folder of the profiles that share the current data
    ''' path, then generates balances when the new entries call for it. The run is marked in
    ''' progress before the RELEVE module is locked; the Finally marks it ended or in error and
    ''' releases the lock. Balance generation follows in its own Try.
    ''' </summary>
    Public Sub IntegrationAuto()
        ' 23/01/2021 - Suite migration TSS Facile V3 - 3.12.01

        ' Vérification si une intégration est en cours (Eviter des doublons en cas de traitement trop long)
        If TurboDLL.Releve.IsIntegrationEnCours Then Exit Sub

        ' Récupération des répertoires AFB / Données à partir du Config XML
        Dim listeDossiers As New List(Of String)

        ' Folders come from profiles whose CHEMINDONNEES matches gstrCheminDonnees
        ' case-insensitively; duplicates are ignored case-insensitively and unreadable folders are
        ' skipped, so "X\AFB" and "x\afb" yield one entry.
        For Each profil As GestionFichierXML.PROFILS In ConfigXMLSe.PROFILSCollection
            If profil.CHEMINDONNEES.ToUpper = BaseDeDonnees.gstrCheminDonnees.ToUpper AndAlso
               Not listeDossiers.Exists(Function(d) d.ToUpper = profil.CHEMINAFB.ToUpper) AndAlso
               TurboDLL.General.isLectureRepertoireAuthorisee(profil.CHEMINAFB) Then listeDossiers.Add(profil.CHEMINAFB)
        Next

        ' On marque d'un point de vue logique le début d'une intégration
        ' (Modifie l'intégration aussi dans la base du Core "TSSLINKER")
        TurboDLL.Releve.IntegrationEnCours()

        Dim relevesTraites As Boolean = False
        Dim erreurDeTraitement As Boolean = False

        ' If the lock fails, Exit Sub still runs the Finally, which marks the run ended, logs that
        ' no file was present and releases the lock; balance generation is then skipped.
        Try

            ' Verrouiller le module RELEVE dans la base de données "TSSLINKER" --> 21/01/2021 - TSS Facile V3.12.01
            If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then Exit Sub

            ' The integration report list is restarted for this run.
            TurboDLL.Releve.glstEntreeRapportIntegration = New List(Of String)
            ' Pour chaque répertoire AFB du répertoire de données, on va intégrer les relevés
            For Each repertoire In listeDossiers
                ' The global is set per folder; the Catch message reports it, so it names the
                ' folder being processed when the error arose.
                gstrCheminAFB = repertoire
                ' Intégration des fichiers relevés
                If Not TurboDLL.Releve.RelevesGestionFichiersExtraits(relevesTraites, Nothing) Then erreurDeTraitement = True
            Next

        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème d'intégration auto (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ")" & If(TurboDLL.General.gstrCheminAFB IsNot Nothing, "(Repertoire AFB : " & TurboDLL.General.gstrCheminAFB & ")", "") & " : " & ex.Message,,, True)

        Finally
            ' Une fois l'intégration terminée, suppression du verrou d'int
            If erreurDeTraitement Then
                TurboDLL.Releve.IntegrationEnErreur()
            Else
                TurboDLL.Releve.FinIntegration()
            End If

            ' relevesTraites is passed to the integration calls, which may set it; if it is still
            ' False after all folders, the log says no file was found.
            If Not relevesTraites Then TurboDLL.General.AddEntreeRapport("Intégration demandée mais aucun fichier n'était présent",, True)

            ' Déverrouiller le module RELEVE dans la base de données du Core --> 21/01/2021 - TSS Facile V3.12.01
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur)

        End Try

        ' Balance generation has its own Try, so it still runs after integration errors.
        ' FinGeneration runs only when this run started the generation.
        Dim blnGenerationLancee As Boolean = False
        Try
            ' S'il y a de nouvelles écritures à l'issue de l'intégration
            If TurboDLL.Releve.ReleveGenerationNecessaire AndAlso Not TurboDLL.Releve.IsGenerationEnCours() Then
                ' Démarrage de la génération des soldes
                TurboDLL.Releve.GenerationEnCours()
                ' Set before GenerationDesSoldes so that a generation which throws still reaches
                ' FinGeneration.
                blnGenerationLancee = True
                TurboDLL.Releve.GenerationDesSoldes()
            End If
        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème de génération des soldes (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ") : " & ex.Message,,, True)
        Finally
            If blnGenerationLancee Then TurboDLL.Releve.FinGeneration()
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same flow as IntegrationAuto, using RelevesIntegrationImpayes and writing a
    ''' report entry for each step. Here a failed lock marks the run as in error before leaving.
    ''' </summary>
    Public Sub IntegrationImpayesAuto()
        ' 10/08/2022 - 3.12.02 - #640 : TSS Facile : Bug intégration des relevés

        TurboDLL.General.AddEntreeRapport("Lancement de l'intégration des impayés")

        ' Vérification si une intégration est en cours (Eviter des doublons en cas de traitement trop long)
        If TurboDLL.Releve.IsIntegrationEnCours Then
            TurboDLL.General.AddEntreeRapport("Une intégration est en cours, le process s'est donc arrêté")
            Exit Sub
        End If

        ' Récupération des répertoires AFB / Données à partir du Config XML
        Dim listeDossiers As New List(Of String)

        For Each profil As GestionFichierXML.PROFILS In ConfigXMLSe.PROFILSCollection
            If profil.CHEMINDONNEES.ToUpper = BaseDeDonnees.gstrCheminDonnees.ToUpper AndAlso
               Not listeDossiers.Exists(Function(d) d.ToUpper = profil.CHEMINAFB.ToUpper) AndAlso
               TurboDLL.General.isLectureRepertoireAuthorisee(profil.CHEMINAFB) Then listeDossiers.Add(profil.CHEMINAFB)
        Next

        TurboDLL.General.AddEntreeRapport($"{listeDossiers.Count} dossier{TurboDLL.General.Pluriel(listeDossiers.Count, False)} AFB trouvé{TurboDLL.General.Pluriel(listeDossiers.Count, False)}")

        ' On marque d'un point de vue logique le début d'une intégration
        ' (Modifie l'intégration aussi dans la base du Core "TSSLINKER")
        TurboDLL.Releve.IntegrationEnCours()

        Dim relevesTraites As Boolean = False
        Dim erreurDeTraitement As Boolean = False

        Try

            ' Verrouiller le module RELEVE dans la base de données "TSSLINKER" --> 21/01/2021 - TSS Facile V3.12.01
            If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then
                TurboDLL.General.AddEntreeRapport("La base de relevés est verrouillée, impossible d'effectuer le traitement")
                erreurDeTraitement = True
                ' The Finally still runs, marking the run in error and releasing the lock; balance
                ' generation is skipped.
                Exit Sub
            End If

            TurboDLL.Releve.glstEntreeRapportIntegration = New List(Of String)
            ' Pour chaque répertoire AFB du répertoire de données, on va intégrer les relevés
            For Each repertoire In listeDossiers
                TurboDLL.General.AddEntreeRapport($"Intégration des impayés du dossier {repertoire}")
                gstrCheminAFB = repertoire
                ' Intégration des fichiers relevés
                If Not TurboDLL.Releve.RelevesIntegrationImpayes(relevesTraites) Then
                    TurboDLL.General.AddEntreeRapport("Une erreur s'est produite lors de l'intégration d'impayés de ce dossier")
                    erreurDeTraitement = True
                End If
            Next

        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème d'intégration auto (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ")" & If(TurboDLL.General.gstrCheminAFB IsNot Nothing, "(Repertoire AFB : " & TurboDLL.General.gstrCheminAFB & ")", "") & " : " & ex.Message,,, True)

        Finally
            ' Une fois l'intégration terminée, suppression du verrou d'int
            If erreurDeTraitement Then
                TurboDLL.Releve.IntegrationEnErreur()
            Else
                TurboDLL.Releve.FinIntegration()
            End If

            If Not relevesTraites Then TurboDLL.General.AddEntreeRapport("Intégration demandée mais aucun fichier n'était présent",, True)

            ' Déverrouiller le module RELEVE dans la base de données du Core --> 21/01/2021 - TSS Facile V3.12.01
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur)

        End Try

        Dim blnGenerationLancee As Boolean = False
        Try
            ' S'il y a de nouvelles écritures à l'issue de l'intégration
            If TurboDLL.Releve.ReleveGenerationNecessaire AndAlso Not TurboDLL.Releve.IsGenerationEnCours() Then
                ' Démarrage de la génération des soldes
                TurboDLL.Releve.GenerationEnCours()
                blnGenerationLancee = True
                TurboDLL.Releve.GenerationDesSoldes()
            End If
        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème de génération des soldes (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ") : " & ex.Message,,, True)
        Finally
            If blnGenerationLancee Then TurboDLL.Releve.FinGeneration()
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same flow as IntegrationAuto, with RelevesGestionFichiersSEPAmail run for each
    ''' folder.
    ''' </summary>
    Public Sub IntegrationSEPAmailAuto()
        ' 23/01/2021 - Suite migration TSS Facile V3 - 3.12.01

        ' Vérification si une intégration est en cours (Eviter des doublons en cas de traitement trop long)
        If TurboDLL.Releve.IsIntegrationEnCours Then Exit Sub

        ' Récupération des répertoires AFB / Données à partir du Config XML
        Dim listeDossiers As New List(Of String)

        For Each profil As GestionFichierXML.PROFILS In ConfigXMLSe.PROFILSCollection
            If profil.CHEMINDONNEES.ToUpper = BaseDeDonnees.gstrCheminDonnees.ToUpper AndAlso
               Not listeDossiers.Exists(Function(d) d.ToUpper = profil.CHEMINAFB.ToUpper) AndAlso
               TurboDLL.General.isLectureRepertoireAuthorisee(profil.CHEMINAFB) Then listeDossiers.Add(profil.CHEMINAFB)
        Next

        ' On marque d'un point de vue logique le début d'une intégration
        ' (Modifie l'intégration aussi dans la base du Core "TSSLINKER")
        TurboDLL.Releve.IntegrationEnCours()

        Dim relevesTraites As Boolean = False
        Dim erreurDeTraitement As Boolean = False

        Try

            ' Verrouiller le module RELEVE dans la base de données "TSSLINKER" --> 21/01/2021 - TSS Facile V3.12.01
            If Not BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then Exit Sub

            TurboDLL.Releve.glstEntreeRapportIntegration = New List(Of String)
            ' Pour chaque répertoire AFB du répertoire de données, on va intégrer les relevés
            For Each repertoire In listeDossiers
                ' As in IntegrationAuto, the folder is set in the global before the call so the
                ' Catch message can name it.
                gstrCheminAFB = repertoire
                ' Intégration des fichiers relevés SEPAmail
                If Not TurboDLL.Releve.RelevesGestionFichiersSEPAmail(relevesTraites) Then erreurDeTraitement = True
            Next

        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème d'intégration auto (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ")" & If(TurboDLL.General.gstrCheminAFB IsNot Nothing, "(Repertoire AFB : " & TurboDLL.General.gstrCheminAFB & ")", "") & " : " & ex.Message,,, True)

        Finally
            ' Une fois l'intégration terminée, suppression du verrou d'int
            If erreurDeTraitement Then
                TurboDLL.Releve.IntegrationEnErreur()
            Else
                TurboDLL.Releve.FinIntegration()
            End If

            If Not relevesTraites Then TurboDLL.General.AddEntreeRapport("Intégration demandée mais aucun fichier n'était présent",, True)

            ' Déverrouiller le module RELEVE dans la base de données du Core --> 21/01/2021 - TSS Facile V3.12.01
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur)

        End Try

        Dim blnGenerationLancee As Boolean = False
        Try
            ' S'il y a de nouvelles écritures à l'issue de l'intégration
            If TurboDLL.Releve.ReleveGenerationNecessaire AndAlso Not TurboDLL.Releve.IsGenerationEnCours() Then
                ' Démarrage de la génération des soldes
                TurboDLL.Releve.GenerationEnCours()
                blnGenerationLancee = True
                TurboDLL.Releve.GenerationDesSoldes()
            End If
        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Problème de génération des soldes (Repertoire de données : " & BaseDeDonnees.gstrCheminDonnees & ") : " & ex.Message,,, True)
        Finally
            If blnGenerationLancee Then TurboDLL.Releve.FinGeneration()
        End Try

    End Sub

    ''' <summary>
    ''' Migrates CFONB data to SEPA in three steps, each in its own Try so that one failure does not
    ''' stop the others. Outgoing EBICS operations in a CFONB format get new SCT, SDD or ERR
    ''' operations. Accounts subscribed to GTVW or GTAW get SCT or SDD subscriptions, with IBAN and
    ''' BIC filled in when missing. Profiles with VIR or PREL access get SCT or SDD access, in the
    ''' config XML and in PROFILS_SE.
    ''' </summary>
    Public Sub ConversionOperationsCFONB()

        TurboDLL.General.AddEntreeRapport("Lancement conversion des opérations")

        'Conversions
        Dim extensions As New List(Of String)
        ' Seeded with every existing NOM_FICHIER in lower case, so an operation whose converted
        ' name already exists is not created again.
        Dim fileExtensionFound As New List(Of String)
        ' Report rows have four columns: data path, operation name, old file and new file.
        Dim entreeRapport As New TurboDLL.General.EntreeRapport
        'Sortie de rapport
        Dim infos As String() = {"Chemin de bases de données", "Nom de l'opération", "Ancien chemin", "Nouveau chemin"}
        entreeRapport.addEnTetes(infos)
        Dim row As DataRow

        Try
            'the operations we will handle
            TurboDLL.General.AddEntreeRapport("Balayage des opérations")
            Dim dtOpes As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM (OPERATION LEFT JOIN OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION) LEFT JOIN SERVEUR ON OPERATION.ID_SERVEUR = SERVEUR.ID_SERVEUR " &
                                        "WHERE OPERATION.TYPE_SERVEUR = 'EBICS' AND SENS_TRANSFERT = 'A'", ModuleTransmission.BDD, False)
            '- Si on n'a aucune opération à convertir
            If dtOpes IsNot Nothing AndAlso dtOpes.Rows.Count = 0 Then
                TurboDLL.General.AddEntreeRapport("Aucune opération à convertir")
                entreeRapport = New TurboDLL.General.EntreeRapport
                Dim infos2 As New List(Of String)
                infos2.Add(gstrCheminDonnees.Replace(";", ""))
                infos2.Add("--")
                infos2.Add("--")
                infos2.Add("--")

                entreeRapport.setInfos(infos2)
                entreeRapport.isCorrect = True
                entreeRapport.ajouterCommentaire("Aucune opération à convertir")
                entreeRapport.write()
            End If
            '- Si on a au moins une opération à convertir 
            If dtOpes IsNot Nothing AndAlso dtOpes.Rows.Count > 0 Then
                TurboDLL.General.AddEntreeRapport(dtOpes.Rows.Count & " opération(s) trouvée(s)")
                'Récupération des fichiers existants
                For Each row In dtOpes.Rows
                    If Not IsEmpty(row("NOM_FICHIER")) Then
                        fileExtensionFound.Add(row("NOM_FICHIER").ToString.ToLower)
                    End If
                Next

                For Each row In dtOpes.Rows
                    TurboDLL.General.AddEntreeRapport("Traitement de l'opération " & row("NOM_OPERATION") & " ...")
                    ' Only the three CFONB formats tested below are converted; other formats are
                    ' logged and skipped.
                    If Not IsEmpty(row("FILE_FORMAT")) Then
                        'On convertit les opé EBICS de type SCT (Projet N°637)
                        If row("FILE_FORMAT").ToString.ToLower = "pain.xxx.cfonb160.dct" OrElse row("FILE_FORMAT").ToString.ToLower = "pain.xxx.cfonb160.ddd" OrElse
                            row("FILE_FORMAT").ToString.ToLower = "pain.xxx.cfonb320.xct" Then

                            ' Operations whose file ends in ".ERR" are skipped.
                            If IsEmpty(row("NOM_FICHIER")) OrElse Not row("NOM_FICHIER").ToString.ToUpper.EndsWith(".ERR") Then
                                'Conversion 
                                TurboDLL.General.AddEntreeRapport("Opération '" & row("NOM_OPERATION") & "' trouvée, tentative de conversion")
                                Dim strFileFormat As String = row("FILE_FORMAT").ToString
                                Dim tabExtensions As String() = Nothing
                                ' dct gives SCT and ERR, ddd gives SDD and ERR, and xct gives SCT
                                ' and ERR.
                                Select Case strFileFormat.ToLower
                                    Case "pain.xxx.cfonb160.dct"
                                        tabExtensions = {"SCT", "ERR"}
                                    Case "pain.xxx.cfonb160.ddd"
                                        tabExtensions = {"SDD", "ERR"}
                                    Case "pain.xxx.cfonb320.xct"
                                        tabExtensions = {"SCT", "ERR"}
                                End Select
                                For Each ext As String In tabExtensions
                                    ' A one-element loop over the operation's file.
                                    For Each fich As String In {row("NOM_FICHIER").ToString}
                                        'la lecture de l'original
                                        'le nomage du copy
                                        'si l'original a déjà été lu et copié, on ne le fait pas à nouveau
                                        Dim nom As String = fich.ToLower & If(ext.ToUpper = "ERR", "*.", ".") & ext.ToLower

                                        ' The new name is the file plus the extension, with a
                                        ' wildcard for ERR: "paie" gives "paie.sct" and
                                        ' "paie*.err". A name already seen, whether it existed
                                        ' before or was created earlier in this run, is only
                                        ' logged.
                                        If Not fileExtensionFound.Contains(nom) Then
                                            fileExtensionFound.Add(nom.ToLower)
                                            If Not fich.ToLower.EndsWith(".err") Then
                                                TurboDLL.General.AddEntreeRapport("Conversion de l'opération en " & ext,,,)
                                                extensions.Clear()
                                                'Sortie de rapport
                                                entreeRapport.setInfos(New List(Of String) From {gstrCheminDonnees.Replace(";", ""), row("NOM_OPERATION").ToString, fich.ToUpper, nom.ToUpper})
                                                entreeRapport.isCorrect = True
                                                entreeRapport.ajouterCommentaire("Traitement correct")
                                                ' Names longer than 200 characters are reported as
                                                ' failures and not created.
                                                If nom.Length > 200 Then
                                                    TurboDLL.General.AddEntreeRapport("Chemin de fichier d'opération trop long",,,)
                                                    entreeRapport.ajouterCommentaire("L'opération " & row("NOM_OPERATION").ToString & " n'a pas pu être convertie car le chemin de fichier est trop long." & vbCrLf & row("NOM_FICHIER").ToString)
                                                    entreeRapport.isCorrect = False
                                                    entreeRapport.write()
                                                Else
                                                    Dim strLogVir As String = String.Empty
                                                    'Insertion d'une nouvelle opération dans la base des modèles pour le cas des opérations PREL
                                                    Dim requeteI As New CLSRequeteInsert("OPERATION")
                                                    ' The new operation reuses the server and keeps at
                                                    ' most 44 characters of the name, plus "_" and the
                                                    ' extension ("PAIE" gives "PAIE_SCT"); its file is
                                                    ' the new name in upper case.
                                                    requeteI.addInteger("ID_SERVEUR", row("OPERATION.ID_SERVEUR").ToString)
                                                    requeteI.add("TYPE_SERVEUR", "EBICS",, True)
                                                    requeteI.add("NOM_OPERATION", TurboDLL.General.CutString(row("NOM_OPERATION"), 44) & "_" & ext,, True)
                                                    requeteI.add("NOM_FICHIER", nom.ToUpper,, True)
                                                    requeteI.add("SENS_TRANSFERT", "A",, True)
                                                    requeteI.add("PLAGE_HORAIRE", "Non",, True)
                                                    Dim strRqt As String = requeteI.ToRequeteString
                                                    ' The insert joins the transaction that is committed
                                                    ' after the loop; on failure the report row is
                                                    ' written as incorrect and OPE_EBICS is skipped.
                                                    If Not BaseDeDonnees.AddRequeteTransaction(strRqt, ModuleTransmission.BDD, False, strLogVir) Then
                                                        TurboDLL.General.AddEntreeRapport("Erreur lors de l'ajout de l'opération dans la table OPERATION : " & strLogVir,,,)
                                                        entreeRapport.ajouterCommentaire("Erreur lors de l'ajout de l'opération " & TurboDLL.General.CutString(row("NOM_OPERATION"), 46) & "_" & ext & " : " & strLogVir)
                                                        entreeRapport.isCorrect = False
                                                        entreeRapport.write()
                                                    Else
                                                        Dim strFileFormatTmp As String = String.Empty
                                                        ' SCT maps to pain.001.001.02.sct and SDD to
                                                        ' pain.008.001.02.sdd, while ERR keeps the original
                                                        ' format.
                                                        Select Case ext
                                                            Case "SCT"
                                                                strFileFormatTmp = "pain.001.001.02.sct"
                                                            Case "SDD"
                                                                strFileFormatTmp = "pain.008.001.02.sdd"
                                                            Case "ERR"
                                                                strFileFormatTmp = strFileFormat
                                                        End Select

                                                        Dim requeteIOperationEBICS As New CLSRequeteInsert("OPE_EBICS")
                                                        ' The ID comes from the OPERATION row inserted just
                                                        ' before, so the two inserts must stay in this
                                                        ' order.
                                                        requeteIOperationEBICS.addInteger("ID_OPERATION", TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleTransmission.BDD))
                                                        requeteIOperationEBICS.add("ORDER_TYPE", "FUL",, True)
                                                        requeteIOperationEBICS.add("FILE_FORMAT", strFileFormatTmp,, True)
                                                        ' _Parameters is written raw as an empty string
                                                        ' literal.
                                                        requeteIOperationEBICS.addBrut("_Parameters", "''")
                                                        Dim strRqt3 As String = requeteIOperationEBICS.ToRequeteString
                                                        If Not BaseDeDonnees.AddRequeteTransaction(strRqt3, ModuleTransmission.BDD, False, strLogVir) Then
                                                            TurboDLL.General.AddEntreeRapport("Erreur lors de l'ajout de l'opération dans la table OPE_EBICS : " & strLogVir,,,)
                                                            entreeRapport.ajouterCommentaire("Erreur lors de l'ajout de l'opération dans la table OPE_EBICS : " & strLogVir)
                                                            entreeRapport.isCorrect = False
                                                            entreeRapport.write()
                                                        Else
                                                            TurboDLL.General.AddEntreeRapport("Ajout d'une ligne dans le rapport formate",,,)
                                                            entreeRapport.write()
                                                        End If
                                                    End If
                                                End If
                                            End If
                                            'traité par une autre opé de la table (identique fichier+types)
                                        Else
                                            TurboDLL.General.AddEntreeRapport("L'opération a déjà été convertie en " & ext,,,)
                                        End If
                                    Next
                                Next
                            End If
                        Else
                            extensions.Clear()
                            TurboDLL.General.AddEntreeRapport("L'opération n'est pas de type domestique ou de type xct => pas de conversion",,,)
                        End If
                    Else
                        TurboDLL.General.AddEntreeRapport("Aucun fileFormat trouvé pour cette opération")
                    End If
                Next
                ' The operations added through AddRequeteTransaction are written here.
                BaseDeDonnees.CommitTransaction(ModuleTransmission.BDD)
            End If
        Catch e As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur bloquante dans la conversion des opérations CFONB vers SEPA : " & e.Message & e.StackTrace)
            TurboDLL.General.AddEntreeRapport("Erreur bloquante : " & e.Message & e.StackTrace,,,)
        End Try
        'Récupération de la liste des comptes domestiques (actuellement domestiiques)
        Dim dtDomiciliations As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE", ModuleSociete.BDD, False)
        '-Récupération de la liste des comptes domestiques actuels (abonnements GTVW et SCT)
        'The lstDos_code list contain the list of cos_code without virement
        Dim lstDos_code As New List(Of Object)

        '- Récupération de la base des comptes domestiques
        Dim lstRqt As New List(Of String)
        ' Keyed by DOS_CODE; for accounts without an IBAN it holds DOS_CB, DOS_CG, DOS_COMPTE and
        ' DOS_CLERIB joined together.
        Dim ht As New Hashtable
        Dim lstDosSct As New List(Of Integer)

        Try
            If dtDomiciliations IsNot Nothing AndAlso dtDomiciliations.Rows.Count > 0 Then
                For Each dr As DataRow In dtDomiciliations.Rows
                    ' The join yields one row per subscription, so an account appears once for
                    ' each APPL_CODE it has.
                    Dim dos As Integer = Integer.Parse(dr("DOMICILIATION_SOCIETE.DOS_CODE").ToString)
                    ' A GTVW account is kept unless an SCT row was seen, and a later SCT row
                    ' removes it, so the result does not depend on row order.
                    If Not IsEmpty(dr("APPL_CODE")) AndAlso dr("APPL_CODE").ToString.ToUpper = "GTVW" Then
                        If Not lstDos_code.Contains(dos) AndAlso Not lstDosSct.Contains(dos) Then
                            lstDos_code.Add(dos)
                        End If
                    ElseIf Not IsEmpty(dr("APPL_CODE")) AndAlso dr("APPL_CODE").ToString.ToUpper = "SCT" Then
                        lstDosSct.Add(dos)
                        If lstDos_code.Contains(dos) Then
                            lstDos_code.Remove(dos)
                        End If
                    End If
                    'IBAN Calculation
                    If IsEmpty(dr("DOS_IBAN")) Then
                        Try
                            If Not ht.ContainsKey(dos) Then
                                ht.Add(dos, dr("DOS_CB").ToString & dr("DOS_CG").ToString & dr("DOS_COMPTE").ToString & dr("DOS_CLERIB").ToString)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            End If
            'Insertion des comptes domestiques migrés
            For Each dos As Integer In lstDos_code
                ' Each kept account gets an SCT subscription with an empty emitter.
                lstRqt.Add("INSERT INTO NO_EMETTEUR(DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (" & dos & ", 'SCT', '')")
                'Calcul de l'IBAN/BIC
                If ht IsNot Nothing AndAlso ht.ContainsKey((dos)) Then
                    ' The check key is computed over "FR00" followed by the account digits and
                    ' then placed after "FR", as IBAN check digits are.
                    Dim iban As String = "FR" & TurboDLL.General.CalculerClefIban("FR00" & ht(dos)) & ht(dos)
                    Dim bic As String = TurboDLL.General.GetBicFromIban(iban)
                    lstRqt.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_IBAN = '" & Replace(iban, "'", "''") & "', DOS_BIC = '" & Replace(bic, "'", "''") & "' WHERE DOS_CODE = " & dos)
                End If
            Next
            ' The rows of the IBAN updates are taken off, leaving one INSERT per account.
            Dim nb As Integer = Math.Max(0, BaseDeDonnees.ExecuterTransaction(lstRqt.ToArray, ModuleSociete.BDD) - (lstRqt.Count - lstDos_code.Count))
            ' The IBAN updates are subtracted from the reported count. Three accounts, two of them
            ' with updates, make 5 statements, and a report of 5 gives 5 - (5 - 3) = 3; smaller
            ' counts are floored at 0.
            TurboDLL.General.AddEntreeRapport(nb & " compte" & TurboDLL.General.Pluriel(nb, False) & " émetteur" & TurboDLL.General.Pluriel(nb, False) & " migré" & TurboDLL.General.Pluriel(nb, False) & " en SCT")
        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Erreur lors de la conversion des comptes domestiques de VIR en SCT : " & ex.Message & ex.StackTrace,,,)
        End Try

        Try
            'Conversion des compte domestiques travaillant actuellement en SDD via le module AVP
            '-Récupération de la liste des comptes domestiques (actuellement domestiiques)
            dtDomiciliations = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE", ModuleSociete.BDD, False)
            '-Récupération de la liste des comptes domestiques actuels (abonnements GTVW et SCT)

            lstDos_code = New List(Of Object)
            ' Keyed by DOS_CODE; holds the DOS_EMETTEUR of the account's GTAW row when it is not
            ' empty.
            Dim htemeteur As Hashtable = New Hashtable
            Dim lstDosSdd As New List(Of Integer)

            '- Récupération de la base des comptes domestiques
            lstRqt = New List(Of String)
            ht = New Hashtable
            If dtDomiciliations IsNot Nothing AndAlso dtDomiciliations.Rows.Count > 0 Then
                For Each dr As DataRow In dtDomiciliations.Rows
                    Dim dos As Integer = Integer.Parse(dr("DOMICILIATION_SOCIETE.DOS_CODE").ToString)
                    ' Same rule as for GTVW and SCT, applied here between GTAW and SDD.
                    If Not IsEmpty(dr("APPL_CODE")) AndAlso dr("APPL_CODE").ToString.ToUpper = "GTAW" Then
                        If Not lstDos_code.Contains(dos) AndAlso Not lstDosSdd.Contains(dos) Then
                            lstDos_code.Add(dos)
                        End If
                        If Not htemeteur.ContainsKey(dos) AndAlso Not IsEmpty(dr("DOS_EMETTEUR")) Then
                            htemeteur.Add(dos, dr("DOS_EMETTEUR").ToString)
                        End If
                    ElseIf Not IsEmpty(dr("APPL_CODE")) AndAlso dr("APPL_CODE").ToString.ToUpper = "SDD" Then
                        lstDosSdd.Add(dos)
                        If lstDos_code.Contains(dos) Then
                            lstDos_code.Remove(dos)
                        End If
                    End If
                    'IBAN Calculation - #632 
                    If IsEmpty(dr("DOS_IBAN")) Then
                        Try
                            If Not ht.ContainsKey(dos) Then
                                ht.Add(dos, dr("DOS_CB").ToString & dr("DOS_CG").ToString & dr("DOS_COMPTE").ToString & dr("DOS_CLERIB").ToString)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            End If
            'Insertion des comptes domestiques migrés
            For Each dos As Integer In lstDos_code
                ' An account with no GTAW emitter gives Nothing from the Hashtable, and that
                ' Nothing is what the conversion receives.
                Dim strEmet As String = TurboDLL.General.NumeroNationalEmetteurToICS(htemeteur(dos))

                '#632 Correction des Ids Emetteurs incorrects
                lstRqt.Add("INSERT INTO NO_EMETTEUR(DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (" & dos & ", 'SDD', '" & Replace(strEmet, "'", "''") & "')")
                'Calcul de l'IBAN/BIC
                If ht IsNot Nothing AndAlso ht.ContainsKey((dos)) Then
                    Dim iban As String = "FR" & TurboDLL.General.CalculerClefIban("FR00" & ht(dos)) & ht(dos)
                    Dim bic As String = TurboDLL.General.GetBicFromIban(iban)
                    lstRqt.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_IBAN = '" & Replace(iban, "'", "''") & "', DOS_BIC = '" & Replace(bic, "'", "''") & "' WHERE DOS_CODE = " & dos)
                End If
            Next
            ' Same count formula as for SCT.
            Dim nb As Integer = Math.Max(0, BaseDeDonnees.ExecuterTransaction(lstRqt.ToArray, ModuleSociete.BDD) - (lstRqt.Count - lstDos_code.Count))
            TurboDLL.General.AddEntreeRapport(nb & " compte" & TurboDLL.General.Pluriel(nb, False) & " émetteur" & TurboDLL.General.Pluriel(nb, False) & " migré" & TurboDLL.General.Pluriel(nb, False) & " en SDD")
        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Erreur lors de la conversion des comptes domestiques d'AVP en SDD : " & ex.Message & ex.StackTrace,,,)
        End Try

        '#452 migration des profils
        TurboDLL.General.AddEntreeRapport("Migration des profils en SCT / SDD")
        Try
            ' i and j index the profile and the authorisation, so each change is written through
            ' the collection items.
            Dim j As Integer = -1
            Dim i As Integer = -1
            Dim profilsAreOK As Boolean = True
            For Each profil As GestionFichierXML.PROFILS In ConfigXMLSe.PROFILSCollection
                i += 1
                j = -1
                For Each acces As GestionFichierXML.AUTORISATIONS In profil.AUTORISATIONSCollection
                    j += 1
                    ' The access flags are stored encrypted and are compared with "oui" and "non"
                    ' once decrypted.
                    If TurboDLL.General.DeCrypter(acces.ACCES_SDD) = "non" AndAlso TurboDLL.General.DeCrypter(acces.ACCES_PREL) = "oui" Then
                        ConfigXMLSe.PROFILSCollection.Item(i).AUTORISATIONSCollection.Item(j).ACCES_SDD = TurboDLL.General.Crypter("oui")
                        TurboDLL.General.AddEntreeRapport("Activation de SDD pour le profil " & profil.NOM,,,)
                        profilsAreOK = False
                    End If
                    If TurboDLL.General.DeCrypter(acces.ACCES_SCT) = "non" AndAlso TurboDLL.General.DeCrypter(acces.ACCES_VIR) = "oui" Then
                        ConfigXMLSe.PROFILSCollection.Item(i).AUTORISATIONSCollection.Item(j).ACCES_SCT = TurboDLL.General.Crypter("oui")
                        TurboDLL.General.AddEntreeRapport("Activation de SCT pour le profil " & profil.NOM,,,)
                        profilsAreOK = False
                    End If
                Next
            Next

            ' The XML is rewritten only when at least one access was switched on.
            If Not profilsAreOK Then
                'Modification du XML
                Try
                    ConfigXMLSe.Serialize(,)
                    TurboDLL.General.AddEntreeRapport("Mise à jour des profils pour ajout SCT / SDD effectuée",,,)
                Catch ex As Exception
                    TurboDLL.General.AddEntreeRapport("Erreur lors de la modification du Config XML : " & ex.Message & ex.StackTrace,,,)
                End Try
            End If

        Catch ex As Exception
            TurboDLL.General.AddEntreeRapport("Erreur lors de la mise à jour du Config XML : " & ex.Message & ex.StackTrace,,,)
        End Try
        ' Profiles with ACCES_VIR at -1 get ACCES_SCT at -1 and a new DATE_MODIF, whatever
        ' happened to the XML; a result of -1 from ExecuterRequete is reported as an error.
        If BaseDeDonnees.ExecuterRequete("UPDATE PROFILS_SE SET DATE_MODIF = " & TurboDLL.General.FormaterDate(Now) & ", ACCES_SCT = -1 WHERE ACCES_VIR = -1", ModuleSociete.BDD, False) = -1 Then
            TurboDLL.General.AddEntreeRapport("Erreur lors de la mise à jour des profils en base pour ajouter le SCT",,,)
        Else
            TurboDLL.General.AddEntreeRapport("Mise à jour des profils en SCT OK",,,)
        End If
        ' Same update as above, giving ACCES_SDD to profiles with ACCES_PREL at -1.
        If BaseDeDonnees.ExecuterRequete("UPDATE PROFILS_SE SET DATE_MODIF = " & TurboDLL.General.FormaterDate(Now) & ", ACCES_SDD = -1 WHERE ACCES_PREL = -1", ModuleSociete.BDD, False) = -1 Then
            TurboDLL.General.AddEntreeRapport("Erreur lors de la mise à jour des profils en base pour ajouter le SDD",,,)
        Else
            TurboDLL.General.AddEntreeRapport("Mise à jour des profils en SDD OK",,,)
        End If
    End Sub

End Module
