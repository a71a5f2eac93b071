''' <summary>
''' Checks that ControleCoherenceBIC_IBAN rewrites the file itself when a creditor BIC disagrees
''' with the bank of its IBAN. It also checks that the old and corrected BIC are logged in
''' NewPivot.Rapport.
''' </summary>
Public Class CorrectionBicIbanTests
    Inherits Installation

    <Fact>
    Public Sub ControleCoherenceBIC_IBAN_SCTv4_BICIncoherentCorrigeDansLeFichier()
        ' The second transfer goes to the bank 30003 (SOGEFRPP in the directory) under another BIC.
        Dim strFichier As String = FichierSCTv4("CORR.SCT", 10D, 20.5D, "BNPAFRPP")
        General.gstrFileFrom = strFichier
        BaseDeDonnees.gblnOnlyFR = False

        General.ControleCoherenceBIC_IBAN(Pivot.GetFileType(strFichier), strFichier, General.gblnModeSansAcces)

        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", NS_PAIN_001_001_03)
        ' Both creditor agents must now read SOGEFRPP, the directory BIC of bank 30003 held in the
        ' IBAN.
        Assert.Equal({BIC_BENEFICIAIRE, BIC_BENEFICIAIRE}, doc.SelectNodes("//p:CdtTrfTxInf/p:CdtrAgt/p:FinInstnId/p:BIC", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray())
        Assert.Contains(NewPivot.Rapport, Function(e) e.Contenu.Contains("Ancien BIC : BNPAFRPP. BIC corrigé : " & BIC_BENEFICIAIRE))
    End Sub

End Class
