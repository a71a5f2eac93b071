''' <summary>
''' Runs the converter executable through LancerConvertisseur and checks the files it leaves in the
''' test folder. /fileToCut cuts a pain.001.001.03 file into pieces named with a __NNNN suffix.
''' /convertIP sorts transfers into _IP and _NonIP files by the BICs in the REFBIP table. Inputs
''' come from FichierSCTv4, whose first transfer goes to SOGEFRPP and second to NOIPFRPP by default.
''' Outputs are read back with Montants or Lots, and the tests also check that the source is moved
''' to a .bak file.
''' </summary>
Public Class DecoupageEtInstantPaymentTests
    Inherits Installation

    <Fact>
    Public Sub FileToCut_MonoOperation_UnFichierParVirementEtSourceEnBak()
        Dim strFichier As String = FichierSCTv4("VIRS.SCT", 10D, 20.5D)

        ' /monooperation gives one file per transfer, so the two amounts land in __0001 and
        ' __0002.
        Dim resultat = LancerConvertisseur("/fileToCut=" & strFichier, "/monooperation")

        Assert.Equal(0, resultat.Item1)
        Assert.Equal({"10"}, Montants(Path.Combine(strDossier, "VIRS__0001.SCT")))
        Assert.Equal({"20.5"}, Montants(Path.Combine(strDossier, "VIRS__0002.SCT")))
        Assert.True(File.Exists(strFichier & ".bak"))
        ' The source is gone: only its .bak copy remains.
        Assert.False(File.Exists(strFichier))
    End Sub

    <Fact>
    Public Sub ConvertIP_VirementsTriesEnIPEtNonIPSelonREFBIP()
        ' Only the bank of the debtor and the beneficiary bank SOGEFRPP take instant payments.
        Assert.True(ExecuterRequete("DELETE FROM REFBIP", ListeBDD.BPEURO, False) >= 0)
        ' REFBIP keeps only CRLYFRPP and SOGEFRPP. So the 10 to SOGEFRPP counts as instant and the
        ' 20.5 to NOIPFRPP does not.
        For Each strBic As String In {BIC_EMETTEUR, BIC_BENEFICIAIRE}
            ExecuterRequete("INSERT INTO REFBIP (BIC) VALUES ('" & strBic & "')", ListeBDD.BPEURO, False)
        Next
        Dim strFichier As String = FichierSCTv4("PAIE.SCT", 10D, 20.5D)

        Dim resultat = LancerConvertisseur("/convertIP=" & strFichier)

        Assert.Equal(0, resultat.Item1)
        Assert.Equal({"10"}, Montants(Path.Combine(strDossier, "PAIE_IP.SCT")))
        Assert.Equal({"20.5"}, Montants(Path.Combine(strDossier, "PAIE_NonIP.SCT")))
        Assert.True(File.Exists(strFichier & ".bak"))

        ' A second file of the same name: its outputs take the next suffix, and it replaces the first backup.
        FichierSCTv4("PAIE.SCT", 30D, 40D)
        Assert.Equal(0, LancerConvertisseur("/convertIP=" & strFichier).Item1)
        ' The first run's outputs had no suffix, so the second run inserts _0001 before _IP.
        Assert.Equal({"30"}, Montants(Path.Combine(strDossier, "PAIE_0001_IP.SCT")))
        Assert.False(File.Exists(strFichier))
        ' The backup is read as a pain file and holds the second source's 30 and 40.
        Assert.Equal({"30", "40"}, Montants(strFichier & ".bak"))
    End Sub

    ''' <summary>Each payment block of a file as "debtor BIC:amounts", then the header's "count/sum".</summary>
    Private Shared Function Lots(ByVal strFichier As String) As String()
        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", NS_PAIN_001_001_03)
        ' Example: a batch with debtor BIC CRLYFRPP and amounts 10 and 20.5 gives
        ' CRLYFRPP:10,20.5. CtrlSum is reparsed as a Double, so 61.0 and 61 both print 61.
        Return doc.SelectNodes("//p:PmtInf", ns).Cast(Of XmlNode).Select(Function(l) l.SelectSingleNode("p:DbtrAgt/p:FinInstnId/p:BIC", ns).InnerText & ":" &
            String.Join(",", l.SelectNodes("p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText))).Concat(
            {doc.SelectSingleNode("//p:GrpHdr/p:NbOfTxs", ns).InnerText & "/" & Double.Parse(doc.SelectSingleNode("//p:GrpHdr/p:CtrlSum", ns).InnerText, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)}).ToArray()
    End Function

    <Fact>
    Public Sub ConvertIP_BanqueDuDonneurDOrdreHorsREFBIP_SonLotEntierEnNonIP_LeLotSuivantSousSonPropreCompte()
        Assert.True(ExecuterRequete("DELETE FROM REFBIP", ListeBDD.BPEURO, False) >= 0)
        For Each strBic As String In {BIC_EMETTEUR, BIC_BENEFICIAIRE}
            ExecuterRequete("INSERT INTO REFBIP (BIC) VALUES ('" & strBic & "')", ListeBDD.BPEURO, False)
        Next
        ' Two batches of the same two transfers: the first one's debtor bank (NOIPFRPP) is not in REFBIP.
        Dim strFichier As String = FichierSCTv4("PAIE.SCT", 10D, 20.5D)
        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", NS_PAIN_001_001_03)
        Dim lot As XmlNode = doc.SelectSingleNode("//p:PmtInf", ns)
        ' The clone is placed first with debtor BIC NOIPFRPP, giving two batches of the same two
        ' transfers.
        Dim premierLot As XmlNode = lot.Clone()
        premierLot.SelectSingleNode("p:DbtrAgt/p:FinInstnId/p:BIC", ns).InnerText = "NOIPFRPP"
        lot.ParentNode.InsertBefore(premierLot, lot)
        doc.SelectSingleNode("//p:GrpHdr/p:NbOfTxs", ns).InnerText = "4"
        ' The header is kept consistent: 4 transfers totalling 61, that is 2 × (10 + 20.5).
        doc.SelectSingleNode("//p:GrpHdr/p:CtrlSum", ns).InnerText = "61"
        doc.Save(strFichier)

        Assert.Equal(0, LancerConvertisseur("/convertIP=" & strFichier).Item1)

        ' The whole NOIPFRPP batch goes to NonIP, including its transfer to SOGEFRPP. The second
        ' batch keeps its own block with only 20.5. The header is recounted to 3 transfers summing
        ' 51.
        Assert.Equal({"NOIPFRPP:10,20.5", BIC_EMETTEUR & ":20.5", "3/51"}, Lots(Path.Combine(strDossier, "PAIE_NonIP.SCT")))
        ' Only the 10 of the second batch is instant, so the header reads 1/10.
        Assert.Equal({BIC_EMETTEUR & ":10", "1/10"}, Lots(Path.Combine(strDossier, "PAIE_IP.SCT")))
    End Sub

    <Fact>
    Public Sub FileToCut_MorceauEtBakDUnePremiereDecoupeDejaLa_RienNEstEcraseEtSourceEnBak()
        ' A piece and the backup of an earlier file of the same name, not yet sent.
        FichierSCTv4("VIRS__0001.SCT", 1D, 2D)
        Dim strFichier As String = FichierSCTv4("VIRS.SCT", 10D, 20.5D)
        File.WriteAllText(strFichier & ".bak", "")

        ' Without /monooperation both transfers go into a single piece.
        Assert.Equal(0, LancerConvertisseur("/fileToCut=" & strFichier).Item1)

        ' The earlier piece keeps 1 and 2, so the new piece takes the next free number, __0002.
        Assert.Equal({"1", "2"}, Montants(Path.Combine(strDossier, "VIRS__0001.SCT")))
        Assert.Equal({"10", "20.5"}, Montants(Path.Combine(strDossier, "VIRS__0002.SCT")))
        Assert.False(File.Exists(strFichier))
    End Sub

End Class
