' Checks what the SE2005 conversion carries over from the old installation besides the bases. The
' values of the old bpeuro.ini and bp_etew.ini go into the program's own files. The profile
' folders go into a Config.XML whose hash check passes. Convertir only closes the conversion
' window with btnQuitter; any other window is answered False. The second test shows that without
' an old bpeuro.ini the program's file stays exactly as it was, while the bases are still
' converted.
Imports ConvBasesSuiteEntreprise
Imports TurboDLL.GestionDesFichiersIni

Public Class RepriseConfigurationTests

    Private Shared Sub Convertir(ByVal inst As Installation)
        Installation.LancerProgramme(Function(f) TypeOf f Is FormConversionSE2005 AndAlso Cliquer(f, "btnQuitter"),
                                     "SE2005", inst.AncienneGamme, inst.NouvelleGamme)
    End Sub

    <Fact>
    Public Sub Reprise_des_fichiers_ini_et_des_chemins_dans_le_Config_XML_signe()
        Using inst As New Installation()
            inst.ConfigAncienne(False)
            inst.BaseAncienne("BPSOCW", "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM) VALUES (1, 'Dupont SA')")
            ' Values written here in the old folder are expected after conversion in the ini files
            ' under inst.Programme.
            File.WriteAllLines(Path.Combine(inst.AncienneGamme, "bpeuro.ini"), {"[GENERAL]", "Historique=365", "[INTERNET]", "Type_Proxy=Proxy_Manuel", "AdresseProxy=proxy.exemple.fr", "PortProxy=8080"})
            File.WriteAllLines(Path.Combine(inst.AncienneGamme, "bp_etew.ini"), {"[GENERAL]", "NUI=123456"})

            Convertir(inst)

            Dim strBpeuro As String = Path.Combine(inst.Programme, "bpeuro.ini")
            Assert.Equal("365", LireFichierINI(strBpeuro, "GENERAL", "Historique", ""))
            Assert.Equal("Proxy_Manuel", LireFichierINI(strBpeuro, "INTERNET", "Type_Proxy", ""))
            Assert.Equal("proxy.exemple.fr", LireFichierINI(strBpeuro, "INTERNET", "AdresseProxy", ""))
            ' A key the old file lacks gets its default.
            Assert.Equal("http://www.cofacerating.fr", LireFichierINI(strBpeuro, "CofaceRating", "URL", ""))
            Assert.Equal("123456", LireFichierINI(Path.Combine(inst.Programme, "bp_etew.ini"), "GENERAL", "NUI", ""))

            ' The folders of the profile, in a Config.XML whose signature holds.
            Dim objConfig As New CONFIG_SE()
            Assert.True(objConfig.Deserialize(inst.ConfigNouvelle, False))
            Dim objDefaut As PROFILS = objConfig.PROFILSCollection(objConfig.RecupIndexProfils("_DEFAULT_"))
            ' The data folder is expected at NouvellesDonnees, the remittance and AFB folders
            ' under the new range folder.
            Assert.Equal({inst.NouvellesDonnees, Path.Combine(inst.NouvelleGamme, "Remises"), Path.Combine(inst.NouvelleGamme, "AFB")}, {objDefaut.CHEMINDONNEES, objDefaut.CHEMINREMISES, objDefaut.CHEMINAFB})
            Assert.True(GestionFichierXMLComparerHashingConfigXML(inst.ConfigNouvelle, "CONFIG_SE"))
            ' The two folders must also exist on disk, not only be written in the file.
            Assert.True(Directory.Exists(objDefaut.CHEMINAFB) AndAlso Directory.Exists(objDefaut.CHEMINREMISES))
        End Using
    End Sub

    <Fact>
    Public Sub Sans_bpeuro_ini_dans_la_Suite_Entreprise_2005_celui_de_la_SEv2_reste_tel_quel()
        Using inst As New Installation()
            inst.ConfigAncienne(False)
            inst.BaseAncienne("BPSOCW", "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM) VALUES (1, 'Dupont SA')")
            Dim strBpeuro As String = Path.Combine(inst.Programme, "bpeuro.ini")
            ' Read before the conversion, so this test expects a bpeuro.ini already present in the
            ' program folder.
            Dim strAvant As String = File.ReadAllText(strBpeuro)

            Convertir(inst)

            ' Compared as whole text, so any change to the file fails the test.
            Assert.Equal(strAvant, File.ReadAllText(strBpeuro))
            Assert.True(File.Exists(Path.Combine(inst.NouvellesDonnees, "SE_SOCW.accdb")))
        End Using
    End Sub

End Class
