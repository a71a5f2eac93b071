Public Class ConversionVirementsTests
    Inherits Installation

    ''' <summary>A CFONB 160 file of ordinary transfers (code 02): one batch of one transfer of 123.45.</summary>
    Private Function FichierVirementsCfonb160() As String
        Return Fichier("VIR160.TXT",
            Enregistrement(160, 1, "0302", 13, "123456", 26, "15015", 31, "SOCIETE EMETTRICE", 55, "REF0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR),
            Enregistrement(160, 1, "0602", 13, "123456", 19, "VIR000000001", 31, "BENEFICIAIRE UN", 55, "AGENCE UN", 87, "00002", 92, "00098765432", 103, "0000000000012345", 119, "FACTURE 1", 150, BANQUE_BENEFICIAIRE),
            Enregistrement(160, 1, "0802", 13, "123456", 103, "0000000000012345"))
    End Function

    <Fact>
    Public Sub ConversionCFONB160_VirementsOrdinaires_EnSCTv3_FichierPain00100102()
        Dim strFichier As String = FichierVirementsCfonb160()
        General.gstrFileFrom = strFichier

        Dim ft As General.FormatDeFichierEnEntree = Pivot.GetFileType(strFichier)
        NewPivot.RemplirPivotCFONB_160(strFichier, ft)
        NewPivot.ToSCTv3(strFichier & ".SCT")

        Assert.Equal(General.FormatDeFichierEnEntree.Automatique, ft)
        Dim doc As New XmlDocument()
        doc.Load(strFichier & ".SCT")
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")
        Assert.Equal("123.45", doc.SelectSingleNode("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).InnerText)
        Assert.Equal(BIC_BENEFICIAIRE, doc.SelectSingleNode("//p:CdtTrfTxInf/p:CdtrAgt/p:FinInstnId/p:BIC", ns).InnerText)
        Assert.StartsWith("FR", doc.SelectSingleNode("//p:CdtTrfTxInf/p:CdtrAcct/p:Id/p:IBAN", ns).InnerText)
        Assert.True(File.Exists(strFichier & ".BAK"))
    End Sub

End Class
