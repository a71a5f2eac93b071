Public Class DecoupageEtInstantPaymentTests
    Inherits Installation

    Private Const NS_PAIN_001_001_03 As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"

    ''' <summary>A pain.001.001.03 file: one batch of two transfers, to each bank of the tests.</summary>
    Private Function FichierSCTv4(ByVal strNom As String, ByVal decMontant1 As Decimal, ByVal decMontant2 As Decimal) As String
        Dim strTransfert As String = "<CdtTrfTxInf><PmtId><EndToEndId>{0}</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">{1}</InstdAmt></Amt>" &
            "<CdtrAgt><FinInstnId><BIC>{2}</BIC></FinInstnId></CdtrAgt><Cdtr><Nm>BENEFICIAIRE {0}</Nm></Cdtr><CdtrAcct><Id><IBAN>FR7630003000020009876543217</IBAN></Id></CdtrAcct></CdtTrfTxInf>"
        Dim strXml As String = "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""" & NS_PAIN_001_001_03 & """><CstmrCdtTrfInitn>" &
            "<GrpHdr><MsgId>MSG 0001</MsgId><CreDtTm>2025-01-15T10:00:00</CreDtTm><NbOfTxs>2</NbOfTxs><CtrlSum>" & (decMontant1 + decMontant2).ToString(Globalization.CultureInfo.InvariantCulture) & "</CtrlSum><InitgPty><Nm>SOCIETE EMETTRICE</Nm></InitgPty></GrpHdr>" &
            "<PmtInf><PmtInfId>LOT1</PmtInfId><PmtMtd>TRF</PmtMtd><NbOfTxs>2</NbOfTxs><CtrlSum>" & (decMontant1 + decMontant2).ToString(Globalization.CultureInfo.InvariantCulture) & "</CtrlSum>" &
            "<PmtTpInf><SvcLvl><Cd>SEPA</Cd></SvcLvl><LclInstrm><Cd>TRF</Cd></LclInstrm></PmtTpInf><ReqdExctnDt>2025-01-15</ReqdExctnDt>" &
            "<Dbtr><Nm>SOCIETE EMETTRICE</Nm></Dbtr><DbtrAcct><Id><IBAN>FR7630002000010001234567814</IBAN></Id></DbtrAcct><DbtrAgt><FinInstnId><BIC>" & BIC_EMETTEUR & "</BIC></FinInstnId></DbtrAgt>" &
            String.Format(strTransfert, "E2E1", decMontant1.ToString(Globalization.CultureInfo.InvariantCulture), BIC_BENEFICIAIRE) &
            String.Format(strTransfert, "E2E2", decMontant2.ToString(Globalization.CultureInfo.InvariantCulture), "NOIPFRPP") &
            "</PmtInf></CstmrCdtTrfInitn></Document>"
        Dim strChemin As String = Path.Combine(strDossier, strNom)
        File.WriteAllText(strChemin, strXml)
        Return strChemin
    End Function

    Private Shared Function Montants(ByVal strFichier As String) As String()
        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", NS_PAIN_001_001_03)
        Return doc.SelectNodes("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function

    <Fact>
    Public Sub FileToCut_MonoOperation_UnFichierParVirementEtSourceEnBak()
        Dim strFichier As String = FichierSCTv4("VIRS.SCT", 10D, 20.5D)

        Dim resultat = LancerConvertisseur("/fileToCut=" & strFichier, "/monooperation")

        Assert.Equal(0, resultat.Item1)
        Assert.Equal({"10"}, Montants(Path.Combine(strDossier, "VIRS__0001.SCT")))
        Assert.Equal({"20.5"}, Montants(Path.Combine(strDossier, "VIRS__0002.SCT")))
        Assert.True(File.Exists(strFichier & ".bak"))
        Assert.False(File.Exists(strFichier))
    End Sub

    <Fact>
    Public Sub ConvertIP_VirementsTriesEnIPEtNonIPSelonREFBIP()
        ' Only the bank of the debtor and the beneficiary bank SOGEFRPP take instant payments.
        Assert.True(ExecuterRequete("DELETE FROM REFBIP", ListeBDD.BPEURO, False) >= 0)
        For Each strBic As String In {BIC_EMETTEUR, BIC_BENEFICIAIRE}
            ExecuterRequete("INSERT INTO REFBIP (BIC) VALUES ('" & strBic & "')", ListeBDD.BPEURO, False)
        Next
        Dim strFichier As String = FichierSCTv4("PAIE.SCT", 10D, 20.5D)

        Dim resultat = LancerConvertisseur("/convertIP=" & strFichier)

        Assert.Equal(0, resultat.Item1)
        Assert.Equal({"10"}, Montants(Path.Combine(strDossier, "PAIE_IP.SCT")))
        Assert.Equal({"20.5"}, Montants(Path.Combine(strDossier, "PAIE_NonIP.SCT")))
        Assert.True(File.Exists(strFichier & ".bak"))
    End Sub

End Class
