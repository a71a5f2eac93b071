Public Class LigneDeCommandeTests
    Inherits Installation

    <Fact>
    Public Sub Aide_ArgumentPointDInterrogation_ListeLesArgumentsEtCode0()
        Dim resultat = LancerConvertisseur("/?")

        Assert.Equal(0, resultat.Item1)
        Assert.Contains("/fileFrom=", resultat.Item2)
        Assert.Contains("/creationCompteAuto", resultat.Item2)
    End Sub

    <Fact>
    Public Sub SansFileFrom_ConversionRefuseeAvecCode1()
        Dim resultat = LancerConvertisseur("/fileTo=" & Path.Combine(strDossier, "SORTIE.SCT"))

        Assert.Equal(1, resultat.Item1)
        Assert.Contains("Erreur : ", RapportDeConversion())
        Assert.False(File.Exists(Path.Combine(strDossier, "SORTIE.SCT")))
    End Sub

End Class
