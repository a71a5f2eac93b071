''' <summary>
''' Splits an SCTv4 credit transfer XML file into an instant-payment file and a standard file. The
''' input is deserialized once and cloned twice, and both clones are emptied of transfers and
''' totals. Each source transfer is then appended to the matching payment block of one clone, chosen
''' by REFBIP lookups on the debtor and creditor BICs and by the amount limit. Empty blocks are
''' removed, each non-empty clone is written beside the input, and the input is renamed to .bak. Any
''' failure lands in the single Catch, which only logs.
''' </summary>
Module InstantPayment
    Public Sub IpIserSCTv4(ByVal gstrFichierAConvertir As String)

        Dim objSCT As SCTv4.Document
        Dim objSCTSTD As SCTv4.Document
        Dim Reader As System.IO.StreamReader

        Dim BaseClient As DataRowView()
        Dim BaseRemplacement As DataRowView()

        Dim strFichierOrigine As String
        Dim strNomFichierSangExtension As String
        Dim ExtCompte As String
        Dim objSCTSTD2 As SCTv4.Document


        Try


            objSCT = New SCTv4.Document
            ' The reader is opened on the input path itself, and XmlSerializer maps the whole XML
            ' document onto SCTv4.Document.
            Reader = New System.IO.StreamReader(gstrFichierAConvertir)
            Dim Serial As New System.Xml.Serialization.XmlSerializer(objSCT.GetType)
            objSCT = CType(Serial.Deserialize(Reader), SCTv4.Document)
            Reader.Close()


            BaseClient = Nothing
            BaseRemplacement = Nothing
            strFichierOrigine = gstrFichierAConvertir


            strNomFichierSangExtension = IO.Path.GetFileNameWithoutExtension(gstrFichierAConvertir)

            ExtCompte = ""

            ' Finds an output suffix that neither result file uses yet. For example, for
            ' virement.xml, if virement_IP.SCT or virement_NonIP.SCT exists, ExtCompte becomes
            ' _0001 and the test repeats on virement_0001. At the tenth collision the suffix is
            ' _00010, because the counter is appended to a fixed _000.
            For intCompteur As Integer = 0 To 999
                If IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(gstrFichierAConvertir), strNomFichierSangExtension & ExtCompte & "_IP" & ".SCT")) _
                    OrElse IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(gstrFichierAConvertir), strNomFichierSangExtension & ExtCompte & "_NonIP" & ".SCT")) Then
                    ExtCompte = "_000" & (intCompteur + 1).ToString
                Else

                    Exit For
                End If
            Next

            objSCTSTD = New SCTv4.Document
            objSCTSTD2 = New SCTv4.Document


            ' The routing loop addresses all three documents with one shared index, so both clones
            ' must keep the source's payment blocks in the same order. Clearing the clones'
            ' transfer lists must also leave objSCT's lists intact, because those are the lists
            ' being iterated.
            objSCTSTD = objSCT.Clone(objSCT)
            objSCTSTD2 = objSCT.Clone(objSCT)


            objSCTSTD.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = 0
            objSCTSTD.CstmrCdtTrfInitn.GrpHdr.CtrlSum = 0.0
            ' The new MsgId is a timestamp followed by the original MsgId from its first space
            ' onward. The original must contain a space; otherwise IndexOf returns -1, Substring
            ' throws and the run ends in the Catch.
            objSCTSTD.CstmrCdtTrfInitn.GrpHdr.MsgId = Date.Now.ToString("ddMMyyyyhhmmssfffffff") & objSCT.CstmrCdtTrfInitn.GrpHdr.MsgId.Substring(objSCT.CstmrCdtTrfInitn.GrpHdr.MsgId.IndexOf(" "))
            objSCTSTD2.CstmrCdtTrfInitn.GrpHdr.NbOfTxs = 0
            objSCTSTD2.CstmrCdtTrfInitn.GrpHdr.CtrlSum = 0.0
            ' Uses a time one second later, so the instant file gets a MsgId different from the
            ' standard file even when both are built in the same instant.
            objSCTSTD2.CstmrCdtTrfInitn.GrpHdr.MsgId = DateAdd(DateInterval.Second, 1, Date.Now).ToString("ddMMyyyyhhmmssfffffff") & objSCT.CstmrCdtTrfInitn.GrpHdr.MsgId.Substring(objSCT.CstmrCdtTrfInitn.GrpHdr.MsgId.IndexOf(" "))

            Dim ListeIndiceVidePaiementSeuil As New List(Of Integer)
            Dim ListeIndiceVidePaiementNonLimite As New List(Of Integer)

            ' Empties every block of the standard clone, so it is refilled only by the routing
            ' loop below.
            For Each objPaiement As SCTv4.PaymentInstructionInformation3 In objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection
                objPaiement.NbOfTxs = 0
                objPaiement.CtrlSum = 0.0
                objPaiement.CdtTrfTxInfCollection.Clear()
            Next

            For Each objPaiement As SCTv4.PaymentInstructionInformation3 In objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection
                objPaiement.NbOfTxs = 0
                objPaiement.CtrlSum = 0.0
                ' Marks every block of the instant clone with local instrument INST. Each block
                ' must already have PmtTpInf.LclInstrm, or a NullReferenceException sends the run
                ' to the Catch.
                objPaiement.PmtTpInf.LclInstrm.Cd = "INST"
                objPaiement.CdtTrfTxInfCollection.Clear()
            Next
            ' Starts at 0 and advances once per source block, so it always gives that block's
            ' position in both clones.
            Dim intIndice As Integer
            For Each objPaiement As SCTv4.PaymentInstructionInformation3 In objSCT.CstmrCdtTrfInitn.PmtInfCollection

                ' Looks up the debtor BIC in REFBIP. When it is absent, every transfer of the block
                ' goes to the non-instant file.
                BaseClient = TurboDLL.BaseDeDonnees.RecupererDonneesBaseMemoire(New String() {objPaiement.DbtrAgt.FinInstnId.BIC}, New String() {"BIC"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.REFBIP, True, Nothing)

                    For Each objCreditTrans As SCTv4.CreditTransferTransactionInformation10 In objPaiement.CdtTrfTxInfCollection
                        BaseRemplacement = TurboDLL.BaseDeDonnees.RecupererDonneesBaseMemoire(New String() {objCreditTrans.CdtrAgt.FinInstnId.BIC}, New String() {"BIC"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.REFBIP, True, Nothing)
                        ' A transfer goes to the standard file when the debtor or creditor BIC is
                        ' not in REFBIP or the amount is above LIMITE_MONTANT_IP. An amount exactly
                        ' equal to the limit stays instant.
                        If (BaseClient Is Nothing OrElse BaseClient.Length = 0) OrElse (BaseRemplacement Is Nothing OrElse BaseRemplacement.Length = 0) OrElse objCreditTrans.Amt.InstdAmt.Value > TurboDLL.General.LIMITE_MONTANT_IP Then

                            objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection(intIndice).CdtTrfTxInfCollection.Add(objCreditTrans)
                            objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs = CStr(CInt(objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs) + 1)
                            objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection(intIndice).CtrlSum += objCreditTrans.Amt.InstdAmt.Value

                            objSCTSTD.CstmrCdtTrfInitn.GrpHdr.NbOfTxs += 1
                            objSCTSTD.CstmrCdtTrfInitn.GrpHdr.CtrlSum += objCreditTrans.Amt.InstdAmt.Value

                        Else
                            objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection(intIndice).CdtTrfTxInfCollection.Add(objCreditTrans)
                            objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs = CStr(CInt(objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs) + 1)
                            objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection(intIndice).CtrlSum += objCreditTrans.Amt.InstdAmt.Value

                            objSCTSTD2.CstmrCdtTrfInitn.GrpHdr.NbOfTxs += 1
                            objSCTSTD2.CstmrCdtTrfInitn.GrpHdr.CtrlSum += objCreditTrans.Amt.InstdAmt.Value
                        End If
                    Next

                    ' A block that received no transfer on one side is recorded, so it can be
                    ' removed from that clone after the loop. A source block with no transfers at
                    ' all is recorded for both clones.
                    If objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs = 0 Then
                        ListeIndiceVidePaiementSeuil.Add(intIndice)
                    End If
                    If objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection(intIndice).NbOfTxs = 0 Then
                        ListeIndiceVidePaiementNonLimite.Add(intIndice)
                    End If
                    intIndice += 1

            Next

            If ListeIndiceVidePaiementSeuil.Count > 0 Then
                ' Removes from the highest recorded index down, because RemoveAt shifts later
                ' items. For example, removing index 1 first and then 3 would actually drop what
                ' was originally index 4.
                For interationindice As Integer = ListeIndiceVidePaiementSeuil.Count - 1 To 0 Step -1
                    objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection.RemoveAt(ListeIndiceVidePaiementSeuil(interationindice))
                Next


            End If

            If ListeIndiceVidePaiementNonLimite.Count > 0 Then
                For interationindice As Integer = ListeIndiceVidePaiementNonLimite.Count - 1 To 0 Step -1
                    objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection.RemoveAt(ListeIndiceVidePaiementNonLimite(interationindice))
                Next


            End If

            ' From here on, gstrFichierAConvertir holds the output base path without extension;
            ' the Catch logs this value if a later step fails.
            gstrFichierAConvertir = IO.Path.Combine(IO.Path.GetDirectoryName(gstrFichierAConvertir), strNomFichierSangExtension & ExtCompte)

            ' A result file is written only when its clone still holds a block. A run where every
            ' transfer is instant therefore produces no _NonIP file, and the reverse holds for
            ' _IP.
            If objSCTSTD.CstmrCdtTrfInitn.PmtInfCollection.Count > 0 Then

                Dim Writer As New System.IO.StreamWriter(gstrFichierAConvertir & "_NonIP" & ".SCT")
                Dim Serializer As New System.Xml.Serialization.XmlSerializer(objSCTSTD.GetType)

                Serializer = New System.Xml.Serialization.XmlSerializer(objSCTSTD.GetType)
                Serializer.Serialize(Writer, objSCTSTD)

                Writer.Close()

            End If

            If objSCTSTD2.CstmrCdtTrfInitn.PmtInfCollection.Count > 0 Then
                Dim Writer As New System.IO.StreamWriter(gstrFichierAConvertir & "_IP" & ".SCT")
                Dim Serializer As New System.Xml.Serialization.XmlSerializer(objSCTSTD2.GetType)

                Serializer = New System.Xml.Serialization.XmlSerializer(objSCTSTD2.GetType)
                Serializer.Serialize(Writer, objSCTSTD2)

                Writer.Close()
            End If

            ' Rename cannot overwrite an existing file, so a .bak left by an earlier run is
            ' deleted first. The original keeps its extension, so virement.xml becomes
            ' virement.xml.bak.
            If IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(strFichierOrigine), IO.Path.GetFileName(strFichierOrigine) & ".bak")) Then
                IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(strFichierOrigine), IO.Path.GetFileName(strFichierOrigine) & ".bak"))
            End If

            Rename(strFichierOrigine, IO.Path.Combine(IO.Path.GetDirectoryName(strFichierOrigine), IO.Path.GetFileName(strFichierOrigine) & ".bak"))

        Catch ex As Exception
            ' Every exception type gets this same message, whether the input was missing, the XML
            ' did not deserialize, or a write failed.
            TurboDLL.General.AddEntreeRapport("TurboFileConverter : Impossible de convertir le fichier, car il n'existe pas : " & gstrFichierAConvertir, "SEv2Erreur.log", True, False, False)
        End Try


    End Sub

End Module
