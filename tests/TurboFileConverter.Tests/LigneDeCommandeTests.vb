''' <summary>
''' Runs the converter executable with various command lines and checks its exit code, what it
''' prints and log\RapportDeConversion.txt, read through RapportDeConversion. Help ends with code 0.
''' Each refused run ends with code 1: a missing /fileFrom, a format or conversion refused without a
''' serial number, or /ics without /creationCompteAuto. Refused runs also check that no output
''' appears or the source stays unchanged.
''' </summary>
Public Class LigneDeCommandeTests
    Inherits Installation

    <Fact>
    Public Sub Aide_ArgumentPointDInterrogation_ListeLesArgumentsEtCode0()
        ' Help goes to standard output, which LancerConvertisseur returns as Item2.
        Dim resultat = LancerConvertisseur("/?")

        Assert.Equal(0, resultat.Item1)
        Assert.Contains("/fileFrom=", resultat.Item2)
        Assert.Contains("/creationCompteAuto", resultat.Item2)
    End Sub

    <Fact>
    Public Sub SansFileFrom_ConversionRefuseeAvecCode1()
        ' Only /fileTo is given, and the run must stop before creating it.
        Dim resultat = LancerConvertisseur("/fileTo=" & Path.Combine(strDossier, "SORTIE.SCT"))

        Assert.Equal(1, resultat.Item1)
        Assert.Contains("Erreur : ", RapportDeConversion())
        Assert.False(File.Exists(Path.Combine(strDossier, "SORTIE.SCT")))
    End Sub

    <Fact>
    Public Sub Pain00100203_DepuisLaLigneDeCommande_ReconnuEtNonConvertiSansNumeroDeSerie()
        ' The German pain.001.002.03 is brought to pain.001.001.03 behind the SEPACreditTransfert
        ' right of the serial number; without a valid serial the run ends in error (this format
        ' is reported as not supported) and the file is left as it is.
        Dim strFichier As String = FichierSCTv4("DE.XML", 10D, 20.5D)
        ' Only the namespace changes, which turns the file into pain.001.002.03.
        File.WriteAllText(strFichier, File.ReadAllText(strFichier).Replace("pain.001.001.03", "pain.001.002.03"))
        Dim strAvant As String = File.ReadAllText(strFichier)

        Dim resultat = LancerConvertisseur("/fileFrom=" & strFichier)

        ' Detection is checked in process after the run, on the untouched file.
        Assert.Equal(General.FormatDeFichierEnEntree.SEPA_SCT_DE, Pivot.GetFileType(strFichier))
        Assert.Equal(1, resultat.Item1)
        Assert.Contains("Format de fichier non supporté", RapportDeConversion())
        Assert.Equal(strAvant, File.ReadAllText(strFichier))
    End Sub

    <Fact>
    Public Sub Cfonb160_DepuisLaLigneDeCommande_SansNumeroDeSerie_ConversionNonAutorisee()
        Dim strFichier As String = Fichier("VIR160.TXT",
            Enregistrement(160, 1, "0302", 13, "123456", 26, "15015", 31, "SOCIETE EMETTRICE", 55, "REF0001", 80, "E", 87, "00001", 92, "00012345678", 150, BANQUE_EMETTEUR),
            Enregistrement(160, 1, "0602", 13, "123456", 19, "VIR000000001", 31, "BENEFICIAIRE UN", 87, "00002", 92, "00098765432", 103, "0000000000012345", 150, BANQUE_BENEFICIAIRE),
            Enregistrement(160, 1, "0802", 13, "123456", 103, "0000000000012345"))

        Dim resultat = LancerConvertisseur("/fileFrom=" & strFichier, "/fromSev2")

        Assert.Equal(1, resultat.Item1)
        Assert.Contains("Conversion non autorisé pour le numéro de série", RapportDeConversion())
        ' No .SCT output may appear beside the source.
        Assert.False(File.Exists(strFichier & ".SCT"))
    End Sub

    <Fact>
    Public Sub IcsSansCreationCompteAuto_ConversionImpossibleAvecCode1()
        ' PRE160.TXT is never created, and the expected message is the /creationCompteAuto rule.
        Dim resultat = LancerConvertisseur("/fileFrom=" & Path.Combine(strDossier, "PRE160.TXT"), "/ics=FR19ZZZ654321")

        Assert.Equal(1, resultat.Item1)
        Assert.Contains("la création de compte en auto (/creationCompteAuto) n'est pas activée", RapportDeConversion())
    End Sub

End Class
