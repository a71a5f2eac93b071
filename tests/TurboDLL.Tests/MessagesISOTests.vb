' Checks that TurboDLL's ISO 20022 and SEPAmail message classes read bank files the way the suite
' reads them. Lire writes the XML to a temporary file and deserializes it with XmlSerializer over
' an XmlTextReader. The SEPAmail tests go through SEPAMAIL_Fichier, written with Serialize and
' read back with the constructor that takes a path and an error string. The assertions cover
' status codes, reject reasons, amounts and the Specified flags of optional values. They also
' cover which members stay Nothing or empty when the XML leaves them out.
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' The bank files that 010 reads and writes through TurboDLL's message classes, read and written
''' as 010 does it (XmlSerializer over an XmlTextReader, SEPAMAIL_Fichier.Serialize / New).
''' </summary>
Public Class MessagesISOTests

    ''' <summary>
    ''' The XML goes through a real file so the reader sees a FileStream as in the suite; the Return
    ''' leaves the Using first, closing the stream, and the Finally then deletes the file, even when
    ''' deserialization throws.
    ''' </summary>
    Private Shared Function Lire(Of T)(ByVal strXml As String) As T
        Dim strChemin As String = Path.GetTempFileName()
        Try
            File.WriteAllText(strChemin, strXml)
            Using fs As New FileStream(strChemin, FileMode.Open, FileAccess.Read), xmlRds As New XmlTextReader(fs)
                Return CType(New XmlSerializer(GetType(T)).Deserialize(xmlRds), T)
            End Using
        Finally
            File.Delete(strChemin)
        End Try
    End Function

    <Fact>
    Public Sub IsPain213_StatutDeRemise_StatutsMotifsEtMandatLus()
        ' A pain.002.001.03 report: group status PART with one transaction rejected for AC04,
        ' carrying the original amount, mandate and creditor account.
        Dim doc = Lire(Of pain_002_001_03.Document)(
            "<Document xmlns='urn:iso:std:iso:20022:tech:xsd:pain.002.001.03'><CstmrPmtStsRpt>" &
            "<GrpHdr><MsgId>R1</MsgId><CreDtTm>2024-03-01T09:30:00</CreDtTm><InitgPty><Id><OrgId><BICOrBEI>BNPAFRPP</BICOrBEI></OrgId></Id></InitgPty></GrpHdr>" &
            "<OrgnlGrpInfAndSts><OrgnlMsgId>EBICS</OrgnlMsgId><OrgnlMsgNmId>pain.008.001.02</OrgnlMsgNmId><GrpSts>PART</GrpSts></OrgnlGrpInfAndSts>" &
            "<OrgnlPmtInfAndSts><OrgnlPmtInfId>P1</OrgnlPmtInfId><TxInfAndSts><OrgnlEndToEndId>E1</OrgnlEndToEndId><TxSts>RJCT</TxSts>" &
            "<StsRsnInf><Rsn><Cd>AC04</Cd></Rsn><AddtlInf>Compte clos</AddtlInf></StsRsnInf>" &
            "<OrgnlTxRef><Amt><InstdAmt Ccy='EUR'>150.25</InstdAmt></Amt><MndtRltdInf><MndtId>RUM1</MndtId><DtOfSgntr>2023-05-02</DtOfSgntr></MndtRltdInf>" &
            "<CdtrAcct><Id><IBAN>FR7630001007941234567890185</IBAN></Id></CdtrAcct></OrgnlTxRef></TxInfAndSts></OrgnlPmtInfAndSts></CstmrPmtStsRpt></Document>")

        With doc.CstmrPmtStsRpt
            Assert.Equal("BNPAFRPP", .GrpHdr.InitgPty.Id.OrgId.BICOrBEI)
            ' The Specified flag is True because GrpSts is in the XML; OrgnlCtrlSum is absent, so
            ' its flag stays False.
            Assert.True(.OrgnlGrpInfAndSts.objGrpStsSpecified)
            Assert.Equal(pain_002_001_03.TransactionGroupStatus3Code.PART, .OrgnlGrpInfAndSts.GrpSts)
            Assert.False(.OrgnlGrpInfAndSts.objOrgnlCtrlSumSpecified)
            Dim tx As pain_002_001_03.PaymentTransactionInformation25 = .OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0)
            Assert.Equal(pain_002_001_03.TransactionIndividualStatus3Code.RJCT, tx.TxSts)
            ' The reason code is read as text through objCd.
            Assert.Equal("AC04", tx.StsRsnInfCollection(0).Rsn.objCd)
            Assert.Equal("Compte clos", tx.StsRsnInfCollection(0).AddtlInfCollection(0))
            ' The amount is a Decimal taken from the element text; the Ccy attribute does not
            ' change it.
            Assert.Equal(150.25D, tx.OrgnlTxRef.Amt.InstdAmt.Value)
            ' DtOfSgntr is present, so its Specified flag is set.
            Assert.True(tx.OrgnlTxRef.MndtRltdInf.objDtOfSgntrSpecified)
            Assert.Equal("RUM1", tx.OrgnlTxRef.MndtRltdInf.MndtId)
            ' The XML gives no creditor scheme id, so this member is Nothing.
            Assert.Null(tx.OrgnlTxRef.CdtrSchmeId)
        End With
    End Sub

    <Fact>
    Public Sub IsPain212_StatutDeRemise_CodeDeRejetEtEmetteur()
        ' Version 2 wraps the report in a pain.002.001.02 element, reached through the
        ' pain_002_001_02 member.
        Dim doc = Lire(Of pain_002_001_02.Document)(
            "<Document xmlns='urn:iso:std:iso:20022:tech:xsd:pain.002.001.02'><pain.002.001.02>" &
            "<GrpHdr><MsgId>R2</MsgId><CreDtTm>2024-03-01T09:30:00</CreDtTm><InitgPty><Nm>BANQUE</Nm></InitgPty></GrpHdr>" &
            "<OrgnlGrpInfAndSts><OrgnlMsgId>M1</OrgnlMsgId><OrgnlMsgNmId>pain.001.001.02</OrgnlMsgNmId><GrpSts>RJCT</GrpSts>" &
            "<StsRsnInf><StsRsn><Cd>AM05</Cd></StsRsn><AddtlStsRsnInf>Doublon</AddtlStsRsnInf></StsRsnInf></OrgnlGrpInfAndSts>" &
            "</pain.002.001.02></Document>")

        With doc.pain_002_001_02
            ' InitgPty has only a name in this XML, yet Id and OrgId are walked without a null
            ' check, so those objects exist and only BIC is Nothing.
            Assert.Null(.GrpHdr.InitgPty.Id.OrgId.BIC)
            ' The name is read through the __pain_002_001_02 member.
            Assert.Equal("BANQUE", doc.__pain_002_001_02.GrpHdr.InitgPty.Nm)
            Assert.Equal(pain_002_001_02.TransactionGroupStatus1Code.RJCT, .OrgnlGrpInfAndSts.GrpSts)
            ' The reject reason is parsed into the TransactionRejectReason2Code enum and the extra
            ' text into a collection.
            Assert.Equal(pain_002_001_02.TransactionRejectReason2Code.AM05, .OrgnlGrpInfAndSts.StsRsnInfCollection(0).StsRsn.Cd)
            Assert.Equal("Doublon", .OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlStsRsnInfCollection(0))
        End With
    End Sub

    <Fact>
    Public Sub SMRCreerMissives_FichierRelu_TypeDeMessageReconnuParChaqueIntegration()
        ' Built as SEPAmailModule.SMRCreerMissives and GenerationPain013 build it.
        Dim docSEPAmail As New SEPAMAIL.SEPAMAIL_Fichier
        docSEPAmail.MsgId = "REM1"
        ' The nested members below are used without being created here, so a new Missive already
        ' holds its missive, header, body and message objects.
        Dim objMissive As New smr.Missive
        With objMissive.sepamail_missive_001
            .MsvId = "20240301093000000_0"
            .MsvTyp = smr.MissiveType.MESSAGE
            .MsvPri = smr.PriorityCode.NORMAL
            .MsvHdr.Snd.BIC = "CCBPFRPPXXX"
            .MsvHdr.Rcv.IBAN = "QX1234"
            With .MsvBdy.sepamail_message_001
                .MsgHdr.MsgTyp = smr.MessageType.sepamail_message_payment_activation_request_001
                With .MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl
                    ' The pain.013 request likewise comes with its group header ready; only the
                    ' collection items are added by hand.
                    Dim objRequete As New pain013.CreditorPaymentActivationRequestV01
                    objRequete.GrpHdr.InitgPty.Nm = "SOCIETE"
                    objRequete.PmtInfCollection.Add(New pain013.PaymentInstruction5)
                    objRequete.PmtInfCollection(0).ReqdExctnDt = New Date(2024, 3, 15)
                    objRequete.PmtInfCollection(0).CdtTrfTxCollection.Add(New pain013.CreditTransferTransactionInformation14)
                    objRequete.PmtInfCollection(0).CdtTrfTxCollection(0).Amt.InstdAmt.Value = 99.9D
                    objRequete.PmtInfCollection(0).CdtTrfTxCollection(0).ChrgBr = pain013.ChargeBearerType1Code.SLEV
                    .Request = objRequete
                    .Complements.PmtCond.ImmPmtAccepted = True
                    .Complements.TrfNature = smr.TransferNature.IMMEDIATE
                    .Complements.CustRefCollection.Add(New smr.CustRef)
                    .Complements.CustRefCollection(0).Value = "CLIENT42"
                End With
            End With
        End With
        docSEPAmail.MsvCollection.Add(objMissive)
        ' NbMsv is taken from the collection so the count written to the file matches the missives
        ' in it.
        docSEPAmail.NbMsv = docSEPAmail.MsvCollection.Count
        Dim strChemin As String = Path.GetTempFileName()
        Try
            ' Serialize writes the file; the constructor reads it back and leaves strErreur
            ' Nothing when reading succeeds.
            docSEPAmail.Serialize(strChemin)
            Dim strErreur As String = Nothing
            Dim docLu As New SEPAMAIL.SEPAMAIL_Fichier(strChemin, strErreur)

            Assert.Null(strErreur)
            With docLu.MsvCollection(0).sepamail_missive_001
                Dim strMsgType As String = .MsvBdy.sepamail_message_001.MsgHdr.MsgTyp.ToString
                ' ThreadIntegrationSEPAmail, SEPAmailModule and General.creerComptesAvantIntegration each test the kind
                ' under their own name.
                Assert.Equal(smr.MessageType.pain_008_001_02.ToString, strMsgType)
                ' This check and the one before compare one string to two names, and the next
                ' gives the value 9. So pain_008_001_02 and
                ' sepamail_message_payment_activation_request_001 share that value, and ToString
                ' gives one name for both.
                Assert.Equal(smr.MessageType.sepamail_message_payment_activation_request_001.ToString, strMsgType)
                Assert.Equal(9, CInt(.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp))
                ' The missive type survives the round trip.
                Assert.Equal(smr.MissiveType.MESSAGE, .MsvTyp)
                With .MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001.ReqCompl
                    ' The requested execution date, the amount and the customer reference come
                    ' back as written.
                    Assert.Equal(New Date(2024, 3, 15), .Request.PmtInfCollection(0).ReqdExctnDt)
                    Assert.Equal(99.9D, .Request.PmtInfCollection(0).CdtTrfTxCollection(0).Amt.InstdAmt.Value)
                    Assert.Equal("CLIENT42", .Complements.CustRefCollection(0).Value)
                    ' TrfNature was set before writing, so its Specified flag is True after
                    ' reading.
                    Assert.True(.Complements.__TrfNatureSpecified)
                    Assert.False(.Complements.__ImmPmtSpecified)
                End With
            End With
        Finally
            File.Delete(strChemin)
        End Try
    End Sub

    <Fact>
    Public Sub IntegrationSEPAmail_MissiveAck_TraiteeCommeAcquittement()
        Dim strChemin As String = Path.GetTempFileName()
        Try
            ' A negative acknowledgement missive: type nack and acknowledgement status rejected,
            ' with no message body.
            File.WriteAllText(strChemin, "<SEPAMAIL_Fichier><MsgId>M1</MsgId><NbMsv>1</NbMsv><Msv><sepamail_missive_001><MsvHdr><SndDtTm>2024-01-05T10:00:00</SndDtTm>" &
                              "<Snd><BIC>BNPAFRPP</BIC></Snd></MsvHdr><MsvTyp>nack</MsvTyp><MsvAcq><AcqSta>rejected</AcqSta></MsvAcq></sepamail_missive_001></Msv></SEPAMAIL_Fichier>")
            Dim strErreur As String = Nothing
            Dim missive As smr.sepamail_missive_001 = New SEPAMAIL.SEPAMAIL_Fichier(strChemin, strErreur).MsvCollection(0).sepamail_missive_001

            ' All three checks hold on the one value read, so the three asserted names share the
            ' value that nack gives.
            Assert.Equal(smr.MissiveType.nack_NegativeAcknowledgement, missive.MsvTyp)
            Assert.Equal(smr.MissiveType.NegativeAcknowledgment, missive.MsvTyp)
            Assert.Equal(smr.MissiveType.CLIENT_BANK_DETAILS_UPDATE, missive.MsvTyp)
            ' AcqSta holds an enum whose name is compared in upper case, so rejected in the file
            ' gives REJECTED.
            Assert.Equal("REJECTED", missive.MsvAcq.AcqSta.ToString.ToUpper)
        Finally
            File.Delete(strChemin)
        End Try
    End Sub

    <Fact>
    Public Sub IsAcmt02z_MobiliteBancaire_ComptesEtOperationsLus()
        ' An acmt.02z account-switching report: one modification with its reference, the old and
        ' updated accounts, and a transaction report with a family code and a creditor name.
        Dim doc = Lire(Of acmt_02z_001_01.Document)(
            "<Document xmlns='urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01'><AcctSwtchngInfSvcRptV01>" &
            "<Assgnmt><MsgId>A1</MsgId><CreDtTm>2024-03-01T00:00:00</CreDtTm><Assgne><Agt><FinInstnId><BICFI>AGRIFRPP</BICFI></FinInstnId></Agt></Assgne></Assgnmt>" &
            "<Mod><AcctSwtchngRef><AcctSwtchngId>MOB1</AcctSwtchngId></AcctSwtchngRef>" &
            "<OrgnlPtyAndAcctId><Pty><Nm>DUPONT</Nm></Pty><Acct><IBAN>FR1</IBAN></Acct><Agt><FinInstnId><BICFI>OLDBFRPP</BICFI></FinInstnId></Agt></OrgnlPtyAndAcctId>" &
            "<UpdtdPtyAndAcctId><Acct><IBAN>FR2</IBAN></Acct></UpdtdPtyAndAcctId>" &
            "<TxRprt><TxsSummry><TtlNtriesPerBkTxCd><BkTxCd><Domn><Fmly><Cd>IDDT</Cd></Fmly></Domn></BkTxCd></TtlNtriesPerBkTxCd></TxsSummry>" &
            "<TxDtls><RltdPties><Cdtr><Nm>EDF</Nm></Cdtr></RltdPties></TxDtls></TxRprt></Mod></AcctSwtchngInfSvcRptV01></Document>")

        Dim rpt = doc.AcctSwtchngInfSvcRptV01
        ' Assgne carries only an agent in the XML, yet Pty.Nm is reached without error and is
        ' empty, so the party object exists without a name.
        Assert.True(TurboDLL.General.IsEmpty(rpt.Assgnmt.Assgne.Pty.Nm, True))
        Assert.Equal("AGRIFRPP", rpt.Assgnmt.Assgne.Agt.FinInstnId.BICFI)
        ' Each Mod element becomes an item of ModCollection; TxRprt and TxDtls below are indexed
        ' the same way.
        Dim identModif As acmt_02z_001_01.IdentificationModification2 = rpt.ModCollection(0)
        Assert.Equal("MOB1", identModif.AcctSwtchngRef.AcctSwtchngId)
        Assert.Equal("FR2", identModif.UpdtdPtyAndAcctId.Acct.IBAN)
        Assert.Contains("IDDT", identModif.TxRprt(0).TxsSummry.TtlNtriesPerBkTxCd(0).BkTxCd.Domn.Fmly.Cd)
        Assert.Equal("EDF", identModif.TxRprt(0).TxDtls(0).RltdPties.Cdtr.Nm)
        ' No ultimate debtor is given, so this member is Nothing.
        Assert.Null(identModif.TxRprt(0).TxDtls(0).RltdPties.UltmtDbtr)
    End Sub

End Class
