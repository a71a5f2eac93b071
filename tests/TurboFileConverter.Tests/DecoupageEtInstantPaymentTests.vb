Public Class DecoupageEtInstantPaymentTests
    Inherits Installation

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
