' Integrates an SMR missive file in two steps that share state held outside this class. The
' constructor checks the file with Releves.IsSMRMissiveFile, deserializes it into docSMR, counts
' its missives, sets the blnIntegrerSmr_* flags (asking the user when more than one kind is found)
' and leaves the expected work count in intNbEcrituresTotal. ThreadLoop then reads docSMR and
' those flags, sends each missive to the matching Releves integration routine, and builds a
' per-missive result in strLigneCouranteRapport and summary lines in lstRapport. It ends by
' appending lstRapportFormate to a log file. The constructor must run first, because ThreadLoop
' does nothing with the file when docSMR is still Nothing.
Imports TurboDLL
Imports TurboDLL.Releve

Public Class ThreadIntegrationSEPAmail
    ''' <summary>
    ''' Filled by the IsSMRMissiveFile check and then replaced by the full deserialization in the
    ''' constructor; ThreadLoop reads it afterwards.
    ''' </summary>
    Private docSMR As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = Nothing
    ''' <summary>
    ''' Set to True in ThreadLoop as soon as a Report or Acknowledgement missive is met, even when
    ''' the Report flag is off; it is never set back to False here.
    ''' </summary>
    Public isFichierArchivable As Boolean = False
    Public Sub New(ByVal strPath As String)
        strFilePath = strPath
        If Releves.IsSMRMissiveFile(strPath, docSMR) Then
            Dim fsFichier As IO.FileStream = Nothing
            Dim xtrReader As Xml.XmlTextReader = Nothing
            Dim xs As System.Xml.Serialization.XmlSerializer = Nothing
            ' Any failure while reading or deserializing is caught and ignored, so the counts and
            ' flags keep whatever values they held when the exception was raised.
            Try
                'Construction de l'objet de conversion XML - Object
                xs = New System.Xml.Serialization.XmlSerializer(GetType(TurboDLL.SEPAMAIL.SEPAMAIL_Fichier))

                'Chargement du fichier XML
                fsFichier = New IO.FileStream(strPath, IO.FileMode.Open, IO.FileAccess.Read)
                xtrReader = New Xml.XmlTextReader(fsFichier)
                ' With no resolver, the reader does not fetch external resources such as DTDs or
                ' entities referenced by the file.
                xtrReader.XmlResolver = Nothing

                'Construction de l'objet
                docSMR = xs.Deserialize(xtrReader)

                'Get du nombre total d'entrées à traiter
                intNbEcrituresTotal = 0

                'Compteurs pour nombre d'entrées par type de MsgType
                Dim intNbEntreesPerType_P14 As Integer = 0
                ' These counters record how many missives of each kind were seen. Each is added to
                ' intNbEcrituresTotal only when the matching integration flag ends up True.
                Dim intNbEntreesPerType_P13 As Integer = 0
                Dim intNbEntreesPerType_Enroll As Integer = 0
                Dim intNbEntreesPerType_ACK As Integer = 0
                ' The boolean flags make each missive kind add only 1 to intNbEcrituresTotal
                ' during the loop, however many missives of that kind there are.
                Dim blnP13Incremente As Boolean = False
                Dim blnP14Incremente As Boolean = False
                Dim blnEnrollIncremente As Boolean = False
                Dim blnACKIncremente As Boolean = False
                Dim intNbEcrituresDispo As Integer = 0

                '''''Obtention du TypeMessage du SEPAMail
                Dim strMsgType_SMR As String = String.Empty
                'Check du TypeMessage du SEPAMail 
                If Not docSMR Is Nothing AndAlso docSMR.MsvCollection.Count > 0 Then
                    'Check du type de fichier Acknowledgement 
                    Dim MissiveType As TurboDLL.smr.MissiveType = docSMR.MsvCollection(0).sepamail_missive_001.MsvTyp
                    ' Ack and Nack missives are both grouped under the single label
                    ' "Acknowledgement". Any other missive type is classified by the MsgTyp in its
                    ' message header.
                    If MissiveType = TurboDLL.smr.MissiveType.ack_Acknowledgement Or MissiveType = TurboDLL.smr.MissiveType.nack_NegativeAcknowledgement Then
                        strMsgType_SMR = "Acknowledgement"
                    Else 'Missive de type Message, dans ce cas, check du type de Message 
                        ' The type is read from the first missive only and is then applied to
                        ' every missive in the loop below.
                        strMsgType_SMR = docSMR.MsvCollection(0).sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp.ToString
                    End If
                End If

                ' Because strMsgType_SMR does not change inside this loop, all missives fall into
                ' the same Case. For example, three camt_054 missives leave intNbEcrituresTotal at
                ' 1, blnP14Incremente True and intNbEntreesPerType_P14 at 3.
                For Each Missive_SMR As TurboDLL.smr.Missive In docSMR.MsvCollection
                    'Pas d'incrément si plusieurs "Missives" de même Type pour un  seul "Message", sinon incrément au total
                    Select Case strMsgType_SMR
                        Case smr.MessageType.camt_054_001_02.ToString 'SEPAmail Report
                            If Not blnP14Incremente Then
                                intNbEcrituresTotal += 1
                            End If
                            blnP14Incremente = True
                            intNbEntreesPerType_P14 += 1
                        Case smr.MessageType.pain_008_001_02.ToString 'SEPAmail Request
                            If Not blnP13Incremente Then
                                intNbEcrituresTotal += 1
                            End If
                            blnP13Incremente = True
                            intNbEntreesPerType_P13 += 1
                        Case smr.MessageType.sepamail_enroll_001.ToString 'SEPAmail Enroll
                            If Not blnEnrollIncremente Then
                                intNbEcrituresTotal += 1
                            End If
                            blnEnrollIncremente = True
                            intNbEntreesPerType_Enroll += 1
                        Case "Acknowledgement"
                            If Not blnACKIncremente Then
                                intNbEcrituresTotal += 1
                            End If
                            blnACKIncremente = True
                            intNbEntreesPerType_ACK += 1
                    End Select
                Next

                ' A total of 0 means the type matched no Case. Alert 1148 is shown and the
                ' blnIntegrerSmr_* flags are not assigned, so they keep their earlier values.
                If intNbEcrituresTotal = 0 Then
                    'Ajout, erreur impossible de détecter le type de SEPAmail 
                    Alerte1.AlerteAfficherMessage(1148)
                ElseIf intNbEcrituresTotal = 1 Then

                    'Init des flags d'intégration en fonction du MsgType
                    blnIntegrerSmr_Enroll = blnEnrollIncremente
                    ' When there is a single kind, it is integrated without asking the user.
                    blnIntegrerSmr_P13 = blnP13Incremente
                    blnIntegrerSmr_P14 = blnP14Incremente
                    blnIntegrerSmr_ACK = blnACKIncremente

                ElseIf intNbEcrituresTotal > 1 Then
                    'Demandes des flags d'intégration en fonction du nombre de "Missives" différentes si plus d'un seul "Message"
                    'Cas intégration SMR_Enroll
                    blnIntegrerSmr_Enroll = If(blnEnrollIncremente AndAlso Alerte1.AlerteAfficherMessage(69107) = MsgBoxResult.Yes, True, False)

                    'Cas intégration SMR_P13_Request
                    blnIntegrerSmr_P13 = If(blnP13Incremente AndAlso Alerte1.AlerteAfficherMessage(69109) = MsgBoxResult.Yes, True, False)

                    'Cas intégration SMR_P14_Report
                    blnIntegrerSmr_P14 = If(blnP14Incremente AndAlso Alerte1.AlerteAfficherMessage(69106) = MsgBoxResult.Yes, True, False)

                    'Cas intégration SMR_ACK
                    blnIntegrerSmr_ACK = If(blnACKIncremente AndAlso Alerte1.AlerteAfficherMessage(69108) = MsgBoxResult.Yes, True, False)

                End If

                ' The per-type counts are added on top of the 1 counted per kind. The
                ' three-missive Report example gives 1 + 3 = 4.
                If blnIntegrerSmr_Enroll Then
                    intNbEcrituresTotal += intNbEntreesPerType_Enroll
                End If

                If blnIntegrerSmr_P13 Then
                    intNbEcrituresTotal += intNbEntreesPerType_P13
                End If

                If blnIntegrerSmr_P14 Then
                    intNbEcrituresTotal += intNbEntreesPerType_P14
                End If

                If blnIntegrerSmr_ACK Then
                    intNbEcrituresTotal += intNbEntreesPerType_ACK
                End If

            Catch exxml As Exception
            Finally
                ' The reader is closed before the stream is disposed, and both are guarded because
                ' either may still be Nothing if an earlier step threw.
                If xtrReader IsNot Nothing Then
                    xtrReader.Close()
                End If
                If fsFichier IsNot Nothing Then
                    fsFichier.Dispose()
                End If
            End Try
        End If
        ' Runs whether or not the file was recognised, and any exception it throws is swallowed.
        Try
            archiverRapport()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Must run after the constructor, which sets docSMR and the blnIntegrerSmr_* flags. The form
    ''' is created only so the skins can be registered and is disposed at once.
    ''' </summary>
    Public Sub ThreadLoop()
        Dim FicherSkin As New FormSkinSuiteEntreprise
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        ' enable theming for this form
        DevExpress.Skins.SkinManager.EnableFormSkins()
        ' this is recommended for default XtraForm template (when the Ribbon UI is enabled)
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()
        FicherSkin.Dispose()


        'Chargement de la liste des Emetteurs récupérée dans la base
        Dim dtEmetteurs As DataTable
        ' The WHERE test on NO_EMETTEUR drops the rows the LEFT JOINs would otherwise keep without
        ' an emitter, so only companies with an 'SMR' emitter are returned.
        Dim sSQLEmetteurs As String = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_CODE, NO_EMETTEUR.DOS_EMETTEUR" & _
                                      " FROM  (SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) " & _
                                      " LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE" & _
                                      " WHERE NO_EMETTEUR.APPL_CODE = 'SMR'"
        ' The emitter table is loaded for every file, but only the Enroll integration receives it.
        dtEmetteurs = BaseDeDonnees.RecupererDonneesBase(sSQLEmetteurs, AccesModules.ListeModule.ModuleSociete.BDD(), False, Nothing, -1, Nothing, Nothing)

        ' Stays Nothing unless the file is an Enroll message, and is passed to the Enroll
        ' integration either way.
        Dim dtDestinataires As DataTable = Nothing

        'Nombre de demandes de paiement initial
        intNbSMR_P14Total = 0
        ' The counters are reset for each run. intNbSMR_ACK_Rapproches and intNbSMR_ACKTotal are
        ' not reset here.
        intNbSMR_P13Total = 0
        intNbSMR_EnrollTotal = 0
        intNbSMR_EnrollFait = 0
        intNbSMR_P13Fait = 0
        intNbSMR_P14_Rapproches = 0 'Nombre de demandes de paiement intégrés 

        'Réinitialisation ListMessageCouant
        lstMessagesCourant.Clear()

        'Récupération, si nécessaire initialisation des données suivantes dans le SEPAmail
        Dim strMsgType_SMR As String
        ' When the constructor could not deserialize the file, only the final write of
        ' lstRapportFormate takes place.
        If Not docSMR Is Nothing Then
            'Sauvegarde du MsgType du fichier s'il ne s'agit pas d'une missive de type Acknowledgement
            strMsgType_SMR = String.Empty
            If Not docSMR.MsvCollection Is Nothing AndAlso docSMR.MsvCollection.Count > 0 Then
                'Check du type de fichier Acknowledgement 
                Dim MissiveType As TurboDLL.smr.MissiveType = docSMR.MsvCollection(0).sepamail_missive_001.MsvTyp
                If MissiveType = TurboDLL.smr.MissiveType.ack_Acknowledgement Or MissiveType = TurboDLL.smr.MissiveType.nack_NegativeAcknowledgement Then
                    strMsgType_SMR = "Acknowledgement"
                Else 'Missive de type Message, dans ce cas, check du type de Message 
                    strMsgType_SMR = docSMR.MsvCollection(0).sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp.ToString
                    'Destinataires rapprochés du SEPAmail
                    If strMsgType_SMR = smr.MessageType.sepamail_enroll_001.ToString Then 'Only SMR_Enroll   
                        ' The recipient table is loaded once per file, before the loop, and then
                        ' shared by every Enroll missive.
                        dtDestinataires = SMRChargerDataTableDestinataires()
                    End If
                End If
            End If

            ' Cleared before the loop and then passed to every Enroll integration, so results can
            ' build up across the missives of one file.
            dtResultEnroll = Nothing

            'Compteur des Missives traitées dans le SEPAmail
            intNbEcrituresFaites = 0
            ' lstMessagesCourant is cleared for each missive, so each report line carries only
            ' the messages of its own missive.
            For Each Missive_SMR As TurboDLL.smr.Missive In docSMR.MsvCollection
                ' Each missive starts with an empty message list, so its report fragment holds
                ' only its own errors.
                lstMessagesCourant.Clear()
                'Boucle sur les MsgType de chaque Missive
                Select Case strMsgType_SMR
                    Case smr.MessageType.camt_054_001_02.ToString 'SEPAmail Report 
                        ' The file is marked as archivable even when blnIntegrerSmr_P14 is False.
                        isFichierArchivable = True

                        If blnIntegrerSmr_P14 Then
                            intNbSMR_P14Total += 1
                            ' The counter is passed to the integration by reference, and comparing
                            ' it before and after the call gives the 0/1 result of this missive.
                            Dim intNbSMR_P14_Rapproches_Before As Integer = intNbSMR_P14_Rapproches
                            AddEntreeRapport("Intégration d'un SEPAmail Report")
                            Dim strErr As String = String.Empty
                            ' A False result adds the returned error text to the missive's
                            ' messages instead of raising an exception.
                            If Not Releve.RelevesIntegrationSMR_P14(Missive_SMR, intNbSMR_P14_Rapproches, strErr, strFilePath, docSMR) Then
                                lstMessagesCourant.Add("Erreur lors de l'intégration de missive SEPAmail Report : " & strErr)
                            End If
                            ' Appends "1;;" when the match count rose and "0;;" otherwise. The
                            ' messages follow, joined with "|", so two errors A and B give
                            ' "0;;A|B".
                            strLigneCouranteRapport &= If(intNbSMR_P14_Rapproches_Before = intNbSMR_P14_Rapproches, 0, 1) & ";;"
                            ' blnFirst keeps the separator off the front, so a single message is
                            ' written with no "|".
                            Dim blnFirst As Boolean = True
                            For Each strMessage As String In lstMessagesCourant
                                If Not blnFirst Then
                                    strLigneCouranteRapport &= "|"
                                End If
                                blnFirst = False
                                strLigneCouranteRapport &= strMessage
                            Next
                            ' Counts missives actually processed, as opposed to
                            ' intNbEcrituresTotal, which the constructor estimated.
                            intNbEcrituresFaites += 1
                            lstRapport.AppendLine("")
                        End If

                    Case smr.MessageType.pain_008_001_02.ToString 'SEPAmail Request 
                        If blnIntegrerSmr_P13 Then
                            intNbSMR_P13Total += 1
                            ' Works like the Report case, but the result is read from
                            ' intNbSMR_P13Fait and the creation count goes to
                            ' intNbCreationDestSMR_P13.
                            Dim intNbSMR_P13Fait_Before As Integer = intNbSMR_P13Fait
                            AddEntreeRapport("Intégration d'un SEPAmail Request")
                            Dim strErr As String = String.Empty
                            ' The P13 routine gets neither docSMR nor the file path, unlike the
                            ' P14 and Enroll routines.
                            If Not Releves.RelevesIntegrationSMR_P13(Missive_SMR, intNbCreationDestSMR_P13, intNbSMR_P13Fait, strErr) Then
                                lstMessagesCourant.Add("Erreur lors de l'intégration de missive SEPAmail Request : " & strErr)
                            End If
                            strLigneCouranteRapport &= If(intNbSMR_P13Fait_Before = intNbSMR_P13Fait, 0, 1) & ";;"
                            Dim blnFirst As Boolean = True
                            For Each strMessage As String In lstMessagesCourant
                                If Not blnFirst Then
                                    strLigneCouranteRapport &= "|"
                                End If
                                blnFirst = False
                                strLigneCouranteRapport &= strMessage
                            Next
                            intNbEcrituresFaites += 1
                            lstRapport.AppendLine("")
                        End If

                    ' Enroll also passes the emitter table, the shared result table and the
                    ' recipient table loaded before the loop.
                    Case smr.MessageType.sepamail_enroll_001.ToString 'SEPAmail Enroll
                        If blnIntegrerSmr_Enroll Then
                            intNbSMR_EnrollTotal += 1
                            ' Taken before the call, and the comparison at the end of this case is
                            ' made before the extra increment below.
                            Dim intNbREELR_Fait_Before As Integer = intNbSMR_EnrollFait
                            AddEntreeRapport("Intégration d'un SEPAmail Enroll")
                            Dim strErr As String = String.Empty
                            If Not Releves.RelevesIntegrationSMR_Enroll(Missive_SMR, intNbCreationDestSMR_Enroll, intNbSMR_EnrollFait, strErr, dtEmetteurs, dtResultEnroll, dtDestinataires, strFilePath) Then
                                lstMessagesCourant.Add("Erreur lors de l'intégration de missive SEPAmail Enroll : " & strErr)
                            End If
                            strLigneCouranteRapport &= If(intNbREELR_Fait_Before = intNbSMR_EnrollFait, 0, 1) & ";;"
                            Dim blnFirst As Boolean = True
                            For Each strMessage As String In lstMessagesCourant
                                If Not blnFirst Then
                                    strLigneCouranteRapport &= "|"
                                End If
                                blnFirst = False
                                strLigneCouranteRapport &= strMessage
                            Next
                            ' intNbSMR_EnrollFait is raised here as well as possibly inside the
                            ' integration call, so the summary count includes this increment for
                            ' every Enroll missive handled.
                            intNbSMR_EnrollFait += 1
                            intNbEcrituresFaites += 1
                            lstRapport.AppendLine("")
                        End If

                    ' This case does not check blnIntegrerSmr_ACK and adds nothing to
                    ' strLigneCouranteRapport or intNbEcrituresFaites. Only the summary below
                    ' depends on the flag.
                    Case "Acknowledgement"
                        'pas de nombre 
                        isFichierArchivable = True
                        Dim msg As String = String.Empty
                        ' Unlike the other kinds, this call receives the whole docSMR together
                        ' with the missive.
                        If Not RelevesIntegrationSMR_ACK(docSMR, Missive_SMR, intNbSMR_ACK_Rapproches, msg, strFilePath) Then
                            lstMessagesCourant.Add("Erreur lors de l'intégration de missive SEPAmail Acknowledgement : " & msg)
                        End If

                End Select
            Next

            ' Summary lines are passed with blnEnd = True, so they carry only the timestamp and no
            ' Remise/Lot/Opération indices.
            If blnIntegrerSmr_P14 Then
                ' The zero case is handled as its own sentence. With 2 matched, the text reads "2
                ' demande… rapprochée…" with the Pluriel suffix added to the words.
                AddEntreeRapport(If(intNbSMR_P14_Rapproches = 0, "Aucun ActivationReport rapproché avec des demandes de règlement existantes", intNbSMR_P14_Rapproches & " demande" & TurboDLL.General.Pluriel(intNbSMR_P14_Rapproches) & " rapprochée" & TurboDLL.General.Pluriel(intNbSMR_P14_Rapproches)).ToString, True)
                AddEntreeRapport(intNbSMR_P14_Rapproches & " ActivationReport" & TurboDLL.General.Pluriel(intNbSMR_P14_Rapproches) & " SEPAmail rapproché" & TurboDLL.General.Pluriel(intNbSMR_P14_Rapproches) & " sur " & intNbSMR_P14Total & " ActivationReport" & TurboDLL.General.Pluriel(intNbSMR_P14Total) & " SEPAmail présent" & TurboDLL.General.Pluriel(intNbSMR_P14Total), True)
            End If
            If blnIntegrerSmr_P13 Then
                AddEntreeRapport(If(intNbSMR_P13Fait = 0, "Aucun ActivationRequest intégrée", intNbSMR_P13Fait & " demande" & TurboDLL.General.Pluriel(intNbSMR_P13Fait) & " de règlement intégrée" & TurboDLL.General.Pluriel(intNbSMR_P13Fait)).ToString, True)
                AddEntreeRapport(intNbSMR_P13Fait & " demande" & TurboDLL.General.Pluriel(intNbSMR_P13Fait) & " de règlement intégrée" & TurboDLL.General.Pluriel(intNbSMR_P13Fait) & " sur " & intNbSMR_P13Total & " demande" & TurboDLL.General.Pluriel(intNbSMR_P13Total) & " présente" & TurboDLL.General.Pluriel(intNbSMR_P13Total), True)
            End If
            If blnIntegrerSmr_Enroll Then
                AddEntreeRapport(If(intNbSMR_EnrollFait = 0, "Aucun ActivationEnroll intégré", intNbSMR_EnrollFait & " ActivationEnroll" & TurboDLL.General.Pluriel(intNbSMR_EnrollFait) & " intégré" & TurboDLL.General.Pluriel(intNbSMR_EnrollFait)).ToString, True)
                AddEntreeRapport(intNbSMR_EnrollFait & " ActivationEnroll" & TurboDLL.General.Pluriel(intNbSMR_EnrollFait) & " intégré" & TurboDLL.General.Pluriel(intNbSMR_EnrollFait) & " sur " & intNbSMR_EnrollTotal & " ActivationEnroll" & TurboDLL.General.Pluriel(intNbSMR_EnrollTotal) & " présent" & TurboDLL.General.Pluriel(intNbSMR_EnrollTotal), True)
            End If
            ' The ACK totals shown here come from counters that this method does not reset.
            If blnIntegrerSmr_ACK Then
                AddEntreeRapport(If(intNbSMR_ACK_Rapproches = 0, "Aucun Acknowledgement intégré", intNbSMR_ACK_Rapproches & " Acknowledgement" & TurboDLL.General.Pluriel(intNbSMR_ACK_Rapproches) & " rapproché" & TurboDLL.General.Pluriel(intNbSMR_ACK_Rapproches)).ToString, True)
                AddEntreeRapport(intNbSMR_ACK_Rapproches & " Acknowledgement" & TurboDLL.General.Pluriel(intNbSMR_ACK_Rapproches) & " intégré" & TurboDLL.General.Pluriel(intNbSMR_ACK_Rapproches) & " sur " & intNbSMR_ACKTotal & " Acknowledgement" & TurboDLL.General.Pluriel(intNbSMR_ACKTotal) & " présent" & TurboDLL.General.Pluriel(intNbSMR_ACKTotal), True)
            End If
        End If

        'Ecriture du fichier contenant le rapport sur chaque ligne
        If lstRapportFormate.Count > 0 Then
            '''''Writing
            'Creation du fichier réception et lecture des données 
            Using sw As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\log\RapportFormate.txt", True)
                ' Lines are appended to log\RapportFormate.txt exactly as they are, without a
                ' header, and the file is created if it is missing.
                For Each laLigneFormate As String In lstRapportFormate
                    sw.WriteLine(laLigneFormate)
                Next
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Detail lines get the current Remise, Lot and Opération indices from shared state. End lines
    ''' (blnEnd True) keep only the timestamp and the text.
    ''' </summary>
    Public Sub AddEntreeRapport(ByVal strTexte As String, Optional ByVal blnEnd As Boolean = False)
        lstRapport.AppendLine(Now.ToString & " - " & If(blnEnd = False, "Remise n°" & intIndiceNotif & ", Lot n°" & intIndiceEntry & ", Opération n°" & intIndiceTransaction & " - ", "") & strTexte)
    End Sub

    ''' <summary>
    ''' Decides SEPA from the debtor account alone. The IBAN must be non-empty and start with a
    ''' letter, so "FR76…" returns True while a value starting with a digit returns False.
    ''' </summary>
    Public Function IsSepa(ByVal txDtls As TurboDLL.camt_054_001_02.EntryTransaction2) As Boolean
        'ATTENTION : En tout ou partie ne pas traiter les chèques et effets
        If Not IsEmpty(txDtls.RltdPties.DbtrAcct.Id.IBAN) AndAlso txDtls.RltdPties.DbtrAcct.Id.IBAN.Length > 0 AndAlso Char.IsLetter(txDtls.RltdPties.DbtrAcct.Id.IBAN(0)) Then
            ' Opération SEPA si il y a un IBAN complet
            Return True
        End If
        ' Cheques and bills with no letter-led debtor IBAN arrive here and are reported as not
        ' SEPA.
        Return False
    End Function

End Class
