' Removes one batch (remise) from a payment file and starts an external signing program on
' remittance files. The first TransmissionSupprimerRemise drops a 1-based inclusive range of lines
' from a text file under gstrCheminRemises. The second reads a SEPA XML file, removes the
' intRemise-th payment information block, rebuilds the group header totals and writes the file
' back. Both first ask through message 6940 whether to discard an existing parapheur signature,
' and stop on No. The two signing routines take the executable path from the ETEBAC key of
' RalreRex.ini and launch it with /msign or /sign, adding the current profile.
Imports System.Xml.XPath
Imports System.Xml
Imports System.IO
Imports System.IO.Path
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BouncyCastle.Utilities.Encoders
Imports System.Xml.Serialization
Imports System.Text
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.GestionLogs
Imports TurboDLL.ParapheurValideur
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.ListeFichier

Partial Module Transmission


    Public Sub TransmissionSupprimerRemise(strFichierDeRemise As String, intDebutRemise As Integer, intFinRemise As Integer)
        Dim objFichierXML As FileInfo
        Dim cptLigne As Integer = 0
        Dim strContenu_Fichier As Text.StringBuilder
        Dim strLigneEnCours As String = ""
        strContenu_Fichier = New Text.StringBuilder

        If System.IO.File.Exists(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise)) Then
            objFichierXML = New FileInfo(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise))
            ' The signature file is deleted before the content changes, so no signature remains
            ' beside the modified content; answering No leaves both the file and its signature
            ' untouched.
            If Parapheur_fct_Parapheur_Active() = True _
               AndAlso Parapheur_fct_Presence_Fichier_Signature(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise)) = True Then
                Dim Reponse As MsgBoxResult = Alerte1.AlerteAfficherMessage(6940, "", "", "")
                If Reponse = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Parapheur_fct_Suppression_Fichier_Signature(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise))
                End If
            End If
            ' Reads with Encoding.Default and byte order mark detection; the rewrite below also
            ' uses Encoding.Default.
            Dim objStreamReader As New StreamReader(objFichierXML.FullName, System.Text.Encoding.Default, True)
            Dim objFStream As FileStream
            Dim objStreamWriter As StreamWriter
            'charger les lignes du fichier de remise hors de la plage a supprimer
            cptLigne = 0
            Try

                ' Peek returns -1 at end of stream, which ends the loop. Each kept line is
                ' re-terminated with vbCrLf, so LF-only lines come back as CRLF and the rewritten
                ' file always ends with a line break.
                While objStreamReader.Peek >= 0
                    strLigneEnCours = objStreamReader.ReadLine
                    cptLigne += 1
                    If cptLigne < intDebutRemise OrElse cptLigne > intFinRemise Then
                        strContenu_Fichier.Append(strLigneEnCours + vbCrLf)
                    End If
                End While
                ' The reader must be closed before FileMode.Create reopens the same path, or the
                ' handle it still holds would make the FileStream open fail.
                objStreamReader.Close()
                objStreamReader = Nothing
                'écrire le contenu 
                objFStream = New FileStream(objFichierXML.FullName, FileMode.Create)
                ' FileMode.Create truncates the existing file, and the whole kept content is then
                ' written in one pass from the StringBuilder.
                objStreamWriter = New StreamWriter(DirectCast(objFStream, Stream), System.Text.Encoding.Default)
                objStreamWriter.Write(strContenu_Fichier.ToString())
                objStreamWriter.Close()
                objFStream = Nothing
            Catch ex As Exception
                ' Any read or write exception, such as a locked file, is reported with message
                ' 8420 and is not rethrown.
                Alerte1.AlerteAfficherMessage(8420, "", "", "")
            End Try

        End If


    End Sub
    ''' <summary>
    ''' XML-based removal: intRemise is the 1-based position of the payment information block to
    ''' drop. The name of the root's first child selects one of three schemas. For each schema, the
    ''' transactions of the blocks that are kept are summed to rebuild GrpHdr.CtrlSum and NbOfTxs,
    ''' and the document is then serialised back.
    ''' </summary>
    Public Sub TransmissionSupprimerRemise(strFichierDeRemise As String, intRemise As Integer)
        Dim objXMLFile As TurboDLL.GestionFichierXML.XMLFile
        Dim gstClasseCreditTransfert As SCT.Document
        Dim gstClasseCreditTransfertSCTv4 As SCTv4.Document
        Dim gstClasseDebitDirect As SDD.Document
        Dim objGestionFichier As GestionFichier
        Dim objRootElement As XmlElement
        Dim objXMLSerializer As XmlSerializer
        Dim objStreamWriter As StreamWriter
        ' Unlike the line-based overload, existence is tested on strFichierDeRemise as given. The
        ' output path uses Path.Combine with gstrCheminRemises, which returns strFichierDeRemise
        ' unchanged when it is rooted, so with a full path the file read and the file written are
        ' the same.
        If System.IO.File.Exists(strFichierDeRemise) Then
            If Parapheur_fct_Parapheur_Active() = True AndAlso Parapheur_fct_Presence_Fichier_Signature(strFichierDeRemise) = True Then
                Dim Reponse As MsgBoxResult = Alerte1.AlerteAfficherMessage(6940, "", "", "")
                If Reponse = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Parapheur_fct_Suppression_Fichier_Signature(strFichierDeRemise)
                End If
            End If
            ' This XMLFile is used only to read the root element name; Finally closes it in every
            ' path.
            objXMLFile = New TurboDLL.GestionFichierXML.XMLFile(strFichierDeRemise)
            gstClasseCreditTransfert = Nothing
            gstClasseCreditTransfertSCTv4 = Nothing
            gstClasseDebitDirect = Nothing
            objGestionFichier = Nothing
            objRootElement = Nothing
            objXMLSerializer = Nothing
            objStreamWriter = Nothing
            Try
                ' When the document could not be loaded, the routine exits without writing or
                ' logging, and Finally still runs.
                If Not IsNothing(objXMLFile.XDoc) Then

                    objRootElement = objXMLFile.GetRootElement

                    ' pain.001.001.02 selects the SCT classes, CstmrDrctDbtInitn the SDD classes,
                    ' and CstmrCdtTrfInitn the SCTv4 classes. Any other name leaves the file
                    ' unchanged but still reaches the log entry below.
                    Select Case objRootElement.FirstChild.Name
                        Case "pain.001.001.02" 'Credit transfer
                            objGestionFichier = New GestionDesFichiers.GestionFichier(System.IO.Path.GetDirectoryName(strFichierDeRemise), System.IO.Path.GetFileName(strFichierDeRemise))
                            ' When deserialisation returns Nothing, this case writes nothing.
                            gstClasseCreditTransfert = CreditTransfert.DeserialiserXMLCreditTransfert(objGestionFichier, objGestionFichier.RecupererCheminFichierRemise, Nothing)
                            If Not IsNothing(gstClasseCreditTransfert) Then
                                If Not IsNothing(gstClasseCreditTransfert.pain00100102.PmtInf) Then
                                    ' creation d'une variable de type array sans la rémise a supprimer
                                    Dim tabCreditTransfert() As SCT.PaymentInstructionInformation1 = Nothing
                                    Dim compteurNewArray As Integer = 0
                                    Dim compteurOperationCredit As Integer = 0
                                    Dim montantTotalRemise As Double = 0.0
                                    ' boucler sur la remise a supprimé
                                    For indexRemise As Integer = 0 To gstClasseCreditTransfert.pain00100102.PmtInf.Length - 1
                                        ' indexRemise is 0-based while intRemise is 1-based, and
                                        ' the kept array grows one slot at a time with ReDim
                                        ' Preserve. Example: three blocks totalling 100, 50 and 25
                                        ' over 2, 1 and 1 transactions, with intRemise = 2, keep
                                        ' blocks 1 and 3, giving CtrlSum 125 and NbOfTxs 3.
                                        If indexRemise <> (intRemise - 1) Then
                                            ReDim Preserve tabCreditTransfert(compteurNewArray)
                                            tabCreditTransfert(compteurNewArray) = gstClasseCreditTransfert.pain00100102.PmtInf(indexRemise)
                                            compteurNewArray += 1
                                            For Each c As SCT.CreditTransferTransactionInformation1 In gstClasseCreditTransfert.pain00100102.PmtInf(indexRemise).CdtTrfTxInf
                                                ' The cast expects each transaction's Amt.Item to be
                                                ' a CurrencyAndAmount; any other item type raises an
                                                ' exception, which ends in the Catch with message
                                                ' 8420 before anything is written.
                                                Dim montantCredit As SCT.CurrencyAndAmount = CType(c.Amt.Item, SCT.CurrencyAndAmount)
                                                montantTotalRemise += CType(montantCredit.Value, Double)
                                                compteurOperationCredit += 1
                                            Next
                                        End If
                                    Next

                                    ' supprimer la remise
                                    gstClasseCreditTransfert.pain00100102.PmtInf = tabCreditTransfert
                                    ' recalcul du montant total et du nombre d'operations de la remise courante
                                    gstClasseCreditTransfert.pain00100102.GrpHdr.CtrlSum = montantTotalRemise
                                    ' The totals cover only the kept blocks. Removing the only
                                    ' block leaves PmtInf as Nothing, with CtrlSum 0 and NbOfTxs
                                    ' 0. An intRemise outside 1 to Length removes nothing, but the
                                    ' totals are still recomputed over all blocks.
                                    gstClasseCreditTransfert.pain00100102.GrpHdr.NbOfTxs = compteurOperationCredit

                                End If

                                objXMLSerializer = New XmlSerializer(GetType(SCT.Document))
                                ' Append False overwrites the file, and UTF8Encoding(False) writes
                                ' no byte order mark. The writer is closed in Finally, which
                                ' flushes the serialised text.
                                objStreamWriter = New StreamWriter(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise), False, New UTF8Encoding(False))
                                objXMLSerializer.Serialize(DirectCast(objStreamWriter, TextWriter), gstClasseCreditTransfert)
                            End If
                        Case "CstmrDrctDbtInitn" 'Debit Direct
                            objGestionFichier = New GestionDesFichiers.GestionFichier(System.IO.Path.GetDirectoryName(strFichierDeRemise), System.IO.Path.GetFileName(strFichierDeRemise))
                            gstClasseDebitDirect = DebitDirect.DeserialiserXMLDebitDirect(objGestionFichier, objGestionFichier.RecupererCheminFichierRemise, Nothing)
                            If Not IsNothing(gstClasseDebitDirect) Then
                                If Not IsNothing(gstClasseDebitDirect.CstmrDrctDbtInitn.PmtInfCollection) Then
                                    ' creation d'une variable de type array sans la rémise a supprimer
                                    Dim tabDDirect() As SDD.PaymentInstructionInformation4 = Nothing
                                    Dim compteurNewArray As Integer = 0
                                    Dim compteurOperationDebit As Integer = 0
                                    Dim montantTotalRemise As Double = 0.0
                                    ' A counter tracks the position because the collection is
                                    ' walked with For Each. If intRemise matches no block,
                                    ' indexRemiseASupprimer stays -1 and the lookup below throws,
                                    ' so nothing is written and message 8420 is shown.
                                    Dim indexRemiseEncours As Integer = 0
                                    Dim indexRemiseASupprimer As Integer = -1
                                    For Each remise As SDD.PaymentInstructionInformation4 In gstClasseDebitDirect.CstmrDrctDbtInitn.PmtInfCollection
                                        If indexRemiseEncours <> (intRemise - 1) Then
                                            compteurNewArray += 1
                                            For Each debitDirect As SDD.DirectDebitTransactionInformation9 In gstClasseDebitDirect.CstmrDrctDbtInitn.PmtInfCollection(indexRemiseEncours).DrctDbtTxInfCollection
                                                montantTotalRemise += CType(debitDirect.InstdAmt.Value, Double)
                                                compteurOperationDebit += 1
                                            Next

                                        Else
                                            indexRemiseASupprimer = indexRemiseEncours
                                        End If
                                        indexRemiseEncours += 1
                                    Next
                                    '' SEQUENCE FIRST - (PREMIER PRELEVEMENT SUIVANT LE MANDAT)
                                    Dim listeReq As New List(Of String)

                                    Dim debitDebitB2B As Boolean = False
                                    Dim listeReqUpdateHisto As New List(Of String)
                                    Dim remiseDebitDirect As SDD.PaymentInstructionInformation4 = gstClasseDebitDirect.CstmrDrctDbtInitn.PmtInfCollection(indexRemiseASupprimer)
                                    ' A B2B local instrument selects ModuleSEPADebitDirectB2B.BDD
                                    ' instead of ModuleSEPADebitDirect.BDD, both for the mandate
                                    ' lookup and for the transaction below.
                                    debitDebitB2B = If(remiseDebitDirect.PmtTpInf.LclInstrm.Cd.ToString() = "B2B", True, False)
                                    ' Only a FRST sequence produces database requests; any other
                                    ' sequence type leaves listeReqUpdateHisto empty, so no
                                    ' confirmation is asked.
                                    Dim sequenceType As String = remiseDebitDirect.PmtTpInf.SeqTp.ToString()
                                    Select sequenceType
                                        Case "FRST"
                                            For Each debitDirect As SDD.DirectDebitTransactionInformation9 In remiseDebitDirect.DrctDbtTxInfCollection
                                                ' motifRejet holds the transaction's mandate
                                                ' identifier, which is matched against MANDAT_REF.
                                                Dim motifRejet As String = debitDirect.DrctDbtTx.MndtRltdInf.MndtId.ToString()

                                                Dim objRequeteUpdateM_State As New TurboDLL.CLSRequeteUpdate("MANDAT")
                                                objRequeteUpdateM_State.add("ETAT_MANDAT", "FRST", 0)
                                                objRequeteUpdateM_State.addBoolean("MANDAT_FIRST", "True")
                                                objRequeteUpdateM_State.addWhere("MANDAT_REF", motifRejet)
                                                ' Each transaction adds two requests, an update of
                                                ' MANDAT and then an insert into HISTO_MANDAT, kept
                                                ' in that order in the list.
                                                listeReqUpdateHisto.Add(objRequeteUpdateM_State.toRequeteString(False, False))
                                                objRequeteUpdateM_State = Nothing

                                                Dim objRequeteInsertHisto As New TurboDLL.CLSRequeteInsert("HISTO_MANDAT")
                                                ' The mandate reference is embedded in the condition
                                                ' with its single quotes doubled, so it stays a
                                                ' valid SQL string literal.
                                                objRequeteInsertHisto.addInteger("ID_MANDAT", CStr(RecupererDonneeChamp(If(debitDebitB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" + motifRejet.Replace("'", "''") + "'", "", Nothing)))
                                                objRequeteInsertHisto.add("PROFIL_SE", gstrNomUtilisateurProfilEnCours, 0, True, "", False)
                                                ' addBrut takes the value as raw SQL, which is why
                                                ' the apostrophe of l'état is written doubled inside
                                                ' the quoted literal.
                                                objRequeteInsertHisto.addBrut("LIBELLE", "'Passage à l" + "''état" + " -Première utilisation du mandat (FRST)-'")
                                                objRequeteInsertHisto.addInteger("Conversion", "0")
                                                listeReqUpdateHisto.Add(objRequeteInsertHisto.ToRequeteString(False, False))
                                                objRequeteInsertHisto = Nothing
                                            Next
                                        Case Else
                                    End Select
                                    ' The user confirms with message 64442. On any answer but Yes,
                                    ' the mandate requests are dropped, yet the block is still
                                    ' removed below.
                                    If listeReqUpdateHisto.Count > 0 Then
                                        Dim resultat As MsgBoxResult = Alerte1.AlerteAfficherMessage(64442, "", "", "")
                                        If resultat = MsgBoxResult.Yes Then
                                            ' All requests run together against the chosen base. A
                                            ' result above 2 shows 11443, above 1 shows 11442, and
                                            ' 1 or less shows nothing.
                                            Dim nbrXreq As Integer = TurboDLL.BaseDeDonnees.ExecuterTransaction(listeReqUpdateHisto.ToArray(), If(debitDebitB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
                                            If nbrXreq > 2 Then
                                                Alerte1.AlerteAfficherMessage(11443, "", "", "")
                                            ElseIf nbrXreq > 1 Then
                                                Alerte1.AlerteAfficherMessage(11442, "", "", "")
                                            End If
                                        End If

                                    End If
                                    ' supprimer la remise
                                    gstClasseDebitDirect.CstmrDrctDbtInitn.PmtInfCollection.RemoveAt(indexRemiseASupprimer)
                                    ' recalcul du montant total et du nombre d'operations de la remise courante
                                    gstClasseDebitDirect.CstmrDrctDbtInitn.GrpHdr.CtrlSum = montantTotalRemise
                                    ' RemoveAt comes after the totals loop, which already skipped
                                    ' this block, so CtrlSum and NbOfTxs describe only the
                                    ' remaining blocks.
                                    gstClasseDebitDirect.CstmrDrctDbtInitn.GrpHdr.NbOfTxs = compteurOperationDebit

                                End If
                                ' The file is serialised whenever deserialisation succeeded,
                                ' including when PmtInfCollection was Nothing and nothing was
                                ' removed.
                                objXMLSerializer = New XmlSerializer(GetType(SDD.Document))
                                objStreamWriter = New StreamWriter(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise), False, New UTF8Encoding(False))
                                objXMLSerializer.Serialize(DirectCast(objStreamWriter, TextWriter), gstClasseDebitDirect)
                            End If
                        Case "CstmrCdtTrfInitn"
                            objGestionFichier = New GestionDesFichiers.GestionFichier(System.IO.Path.GetDirectoryName(strFichierDeRemise), System.IO.Path.GetFileName(strFichierDeRemise))
                            ' This deserialiser takes only the file path, not the GestionFichier
                            ' object.
                            gstClasseCreditTransfertSCTv4 = CreditTransfert.DeserialiserXMLCreditTransferSCTv4(objGestionFichier.RecupererCheminFichierRemise, Nothing)
                            If Not IsNothing(gstClasseCreditTransfertSCTv4) Then
                                If Not IsNothing(gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.PmtInfCollection) Then
                                    ' creation d'une variable de type array sans la rémise a supprimer
                                    Dim tabCreditTransfert() As SCTv4.PaymentInstructionInformation3 = Nothing
                                    Dim compteurNewArray As Integer = 0
                                    Dim compteurOperationCredit As Integer = 0
                                    Dim montantTotalRemise As Double = 0.0
                                    ' boucler sur la remise a supprimé
                                    Dim indexRemiseEncours As Integer = 0
                                    Dim indexRemiseASupprimer As Integer = -1
                                    For Each remise As SCTv4.PaymentInstructionInformation3 In gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.PmtInfCollection
                                        ' The logic matches the direct debit case, without mandate
                                        ' requests. An intRemise matching no block leaves -1,
                                        ' which makes RemoveAt throw into the Catch.
                                        If indexRemiseEncours <> (intRemise - 1) Then
                                            compteurNewArray += 1
                                            For Each c As SCTv4.CreditTransferTransactionInformation10 In gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.PmtInfCollection(indexRemiseEncours).CdtTrfTxInfCollection
                                                montantTotalRemise += CType(c.Amt.InstdAmt.Value, Double)
                                                compteurOperationCredit += 1
                                            Next

                                        Else
                                            indexRemiseASupprimer = indexRemiseEncours
                                        End If
                                        indexRemiseEncours += 1
                                    Next
                                    'supprimer la remise
                                    gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.PmtInfCollection.RemoveAt(indexRemiseASupprimer)
                                    ' recalcul du montant total et du nombre d'operations de la remise courante
                                    gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.GrpHdr.CtrlSum = montantTotalRemise
                                    ' The totals are rebuilt from the blocks that were not
                                    ' removed.
                                    gstClasseCreditTransfertSCTv4.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = compteurOperationCredit


                                End If

                                objXMLSerializer = New XmlSerializer(GetType(SCTv4.Document))
                                objStreamWriter = New StreamWriter(System.IO.Path.Combine(gstrCheminRemises, strFichierDeRemise), False, New UTF8Encoding(False))
                                objXMLSerializer.Serialize(DirectCast(objStreamWriter, TextWriter), gstClasseCreditTransfertSCTv4)
                            End If
                    End Select

                    ' The log is written after the Select, so it runs whatever case matched,
                    ' including none. It does not run when an exception jumps to the Catch.
                    GestionLog.InsertLog(Traduire("Transmission"), CodeActionLog.Modification, TypeElementLog.Autre, "", True, Nothing, True, Nothing, Nothing, Traduire("Une remise du fichier") & " " & strFichierDeRemise & " " & Traduire(" a été supprimée par") & " " & gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)

                Else

                    Exit Sub
                End If
            Catch ex As Exception
                Alerte1.AlerteAfficherMessage(8420, "", "", "")
            Finally
                ' Finally closes the XMLFile and the writer in every path, including the early
                ' Exit Sub, so the serialised XML is flushed and no handle stays open.
                objXMLFile.CloseFile()
                If objStreamWriter IsNot Nothing Then
                    objStreamWriter.Close()
                End If
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Sends every file waiting in the parapheur grid to the external program in a single run. The
    ''' file list goes through an XML file in the program's log folder, not on the command line.
    ''' </summary>
    Public Sub TransmissionSignerToutFichierDeRemise()
        Dim pathEtebac As String
        Dim objGestionFichierIni As GestionDesFichiersIni.GestionFichierIni
        Dim dtbFichierAsigner As DataTable
        Dim listeFichier As Liste_Fichier
        Dim unFichier As Fichier
        Dim cheminFichierPrecedent As String = ""
        Dim cheminLog As String = Nothing
        Dim strProfils As String = ""
        ' RalreRex.ini in the application folder gives the executable path. A missing key yields
        ' -1, which passes the empty check but fails the File.Exists test below.
        objGestionFichierIni = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        pathEtebac = objGestionFichierIni.LireINI("GENERAL", "ETEBAC", "-1")
        If pathEtebac = "" Then
            Alerte1.AlerteAfficherMessage(8120, "", "", "")
            Exit Sub
        End If
        ' The grid's DataSource must be a DataView. Rows are de-duplicated against the previous
        ' row only, so rows A, A, B, A give the list A, B, A.
        dtbFichierAsigner = TryCast(DataGrid1.gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).ToTable()
        listeFichier = New Liste_Fichier()
        For Each dRow As DataRow In dtbFichierAsigner.Rows
            If dRow("CHEMIN_COMPLET").ToString() <> cheminFichierPrecedent Then
                unFichier = New Fichier()
                unFichier.Value = dRow("CHEMIN_COMPLET").ToString()
                listeFichier.Add(unFichier)
                cheminFichierPrecedent = dRow("CHEMIN_COMPLET").ToString()
            End If
        Next

        '' Ajout de cheminLog si  fichier .ini est present dans le dossier EbicsTrans
        cheminLog = Nothing
        ' The log folder comes from PATH_LOG_TECHNIQUE in a bp_etew.ini beside the executable,
        ' with a log folder under the startup path as default. Without bp_etew.ini, it is a log
        ' folder beside the executable.
        If File.Exists(pathEtebac) Then
            Dim cheminEBICSTrans As String = Path.Combine(Path.GetDirectoryName(pathEtebac), "bp_etew.ini")
            Dim objGestionFichierInitemp As GestionDesFichiersIni.GestionFichierIni

            If File.Exists(cheminEBICSTrans) Then
                objGestionFichierInitemp = New GestionDesFichiersIni.GestionFichierIni(cheminEBICSTrans)
                cheminLog = objGestionFichierInitemp.LireINI("LOG", "PATH_LOG_TECHNIQUE", Application.StartupPath & "\log\")

            Else

                ' This re-reads the same ETEBAC key, so it gives the same value as pathEtebac.
                cheminLog = IO.Path.Combine(Path.GetDirectoryName(objGestionFichierIni.LireINI("GENERAL", "ETEBAC", "-1")), "log")
            End If

            ' The folder is created so that the serialisation below can write into it.
            If Not IO.Directory.Exists(cheminLog) Then
                IO.Directory.CreateDirectory(cheminLog)
            End If
        Else
            Alerte1.AlerteAfficherMessage(8120, "", "", "")
            Exit Sub
        End If
        ' The list is written before the process starts, because /msign carries no file names and
        ' this file is the only place the list goes.
        SerializeObjectToFileXML(Path.Combine(cheminLog, gstrNomFichierXMLToutSigner), listeFichier, GetType(Liste_Fichier))
        ' Here a missing profile only omits the /profils argument, whereas the single-file signer
        ' stops with a message.
        If gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" Then
            strProfils = " /profils+""" + gstrNomUtilisateurProfilEnCours + """"
        Else
            strProfils = ""
        End If
        LancerProcessus(pathEtebac, gfrmMainForm, "/msign " & strProfils)
    End Sub
    ''' <summary>
    ''' Signs one file: the full path given, or the remittance selected in the interface when the
    ''' argument is omitted.
    ''' </summary>
    Public Sub TransmissionSignerFichierDeRemise(Optional strNomFichierRemiseComplet As String = Nothing)
        Dim pathEtebac As String
        Dim objGestionFichierIni As GestionDesFichiersIni.GestionFichierIni
        Dim strProfils As String = ""
        objGestionFichierIni = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        pathEtebac = objGestionFichierIni.LireINI("GENERAL", "ETEBAC", "-1")
        ' The selection is fetched before the configuration checks. If it stays Nothing, no
        ' process starts and no message is shown.
        If IsNothing(strNomFichierRemiseComplet) Then
            strNomFichierRemiseComplet = TransmissionRecupererFichierDeRemiseSelectionne(True)
        End If

        ' Only an empty ETEBAC value stops the routine at this point.
        If pathEtebac = "" Then
            Alerte1.AlerteAfficherMessage(8120, "", "", "")
            Exit Sub
        End If
        ' A profile is required here: without active profile management and a current user,
        ' message 8156 is shown and nothing is launched.
        If gblnGestionDesProfilsActivee AndAlso gstrNomUtilisateurProfilEnCours <> "" Then
            strProfils = " /profils+""" + gstrNomUtilisateurProfilEnCours + """"
        Else
            Alerte1.AlerteAfficherMessage(8156, "", "", "")
            Exit Sub
        End If
        If Not IsNothing(strNomFichierRemiseComplet) Then
            ' The path is wrapped in double quotes so that spaces stay inside one argument, and
            ' strProfils begins with a space that separates it from the path.
            LancerProcessus(pathEtebac, gfrmMainForm, " /sign /pathfichier=""" + strNomFichierRemiseComplet + """" & strProfils)
        End If
    End Sub

End Module
