' Checks the XML configuration by writing it to a temporary file named with a new GUID and reading
' it back. The constructor points ConfigXMLSe.FichierConfig at that file and builds two profiles,
' _DEFAULT_ and COMPTABLE, each with companies, accounts, rights and one EBICS server certificate;
' Dispose deletes the file. Several tests serialize, clear the shared state, and read it back
' through ConfigXMLSe or CONFIG_SE.getInstance. Others check the comma lists, a write into a
' missing folder, the signature check and the NewDataSet wrapper.
Imports System.Xml.Serialization

Public Class ConfigurationTests
    Implements IDisposable

    Private ReadOnly strFichier As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & "_Config.XML")

    Public Sub New()
        ConfigXMLSe.FichierConfig = strFichier
        ' xUnit makes a new instance for each test, so clearing the collection here means each
        ' test starts with exactly the two profiles added below.
        ConfigXMLSe.PROFILSCollection = Nothing
        ConfigXMLSe.NUM_SERIE = "SERIE-TEST"
        ConfigXMLSe.PROFILSCollection.Add(Profil("_DEFAULT_", "/donnees/defaut", {"SOC1", "SOC2"}, {"CPT1", "CPT2"}))
        ConfigXMLSe.PROFILSCollection.Add(Profil("COMPTABLE", "/donnees/compta", {"SOC3"}, {"CPT3"}))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(strFichier)
    End Sub

    Private Shared Function Profil(ByVal nom As String, ByVal chemin As String, ByVal societes As String(), ByVal comptes As String()) As PROFILS
        Dim p As New PROFILS With {.NOM = nom, .PASSWORD = "mdp", .DROITS_ADMINISTRATEUR = "oui", .CHEMINDONNEES = chemin, .RESTREINDRE_SOCIETES_COMPTES = True}
        p.LISTE_SOCIETES_COMPTES = New LISTE_SOCIETES_COMPTES()
        ' Companies and accounts are paired by index, so both arrays must have the same length:
        ' SOC1 goes with CPT1 and SOC2 with CPT2.
        For i = 0 To societes.Length - 1
            p.LISTE_SOCIETES_COMPTES.Add(New SOCIETE_COMPTE With {.SOC_CODE = societes(i), .DOS_CODE = comptes(i)})
        Next
        p.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_SCT = "oui", .ACCES_SDD = "non"})
        Dim serveur As New SERVER With {.NOM_SERVEUR = "BANQUE"}
        Dim cert As New CONF_CERT()
        cert.NAME_CERTCollection.Add(New NAME_CERT With {.Value = "AUTH"})
        cert.VALUE_CERTCollection.Add(New VALUE_CERT With {.Value = "PKCS12;auth.p12"})
        serveur.CONF_CERTCollection.Add(cert)
        Dim ebics As New EBICS()
        ebics.Add(serveur)
        p.EBICSCollection.Add(ebics)
        Return p
    End Function

    <Fact>
    Public Sub Configuration_serialisee_puis_relue_a_l_identique()
        ConfigXMLSe.Serialize(Nothing, False)
        ' Both values are cleared after writing, so the asserts can only pass on what Deserialize
        ' reads back from the file.
        ConfigXMLSe.PROFILSCollection = Nothing
        ConfigXMLSe.NUM_SERIE = Nothing

        Assert.True(ConfigXMLSe.Deserialize(Nothing, False))
        Assert.Equal("SERIE-TEST", ConfigXMLSe.NUM_SERIE)
        Assert.Equal(strFichier, ConfigXMLSe.FichierConfig)
        Dim p As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("COMPTABLE"))
        Assert.Equal("/donnees/compta", p.CHEMINDONNEES)
        Assert.True(p.RESTREINDRE_SOCIETES_COMPTES)
        Assert.Equal("oui", p.AUTORISATIONSCollection(0).ACCES_SCT)
        Assert.Equal("SOC3", p.LISTE_SOCIETES_COMPTES(0).SOC_CODE)
        ' EBICSCollection(0) is an EBICS list of servers, so the second index picks its first
        ' SERVER.
        Dim serveur As SERVER = p.EBICSCollection(0)(0)
        Assert.Equal("BANQUE", serveur.NOM_SERVEUR)
        Assert.Equal("PKCS12;auth.p12", serveur.CONF_CERTCollection(0).VALUE_CERTCollection(0).Value)
    End Sub

    <Fact>
    Public Sub Deux_profils_relus_donnent_le_chemin_des_donnees_du_profil_DEFAULT()
        ConfigXMLSe.Serialize(Nothing, False)
        Dim config As CONFIG_SE = CONFIG_SE.getInstance()
        config.PROFILSCollection = Nothing
        Assert.True(config.Deserialize())
        ' The count is read from ConfigXMLSe after the read through CONFIG_SE, which shows that
        ' both give access to the same profiles.
        Assert.Equal(2, ConfigXMLSe.PROFILSCollection.Count)
        Assert.Equal("/donnees/defaut", ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES)
        ' An unknown profile gives -1, and a file that does not exist makes Deserialize return
        ' False instead of throwing.
        Assert.Equal(-1, ConfigXMLSe.RecupIndexProfils("INCONNU"))
        Assert.False(config.Deserialize(strFichier & ".absent"))
    End Sub

    <Fact>
    Public Sub RecupListeComptesAvecVirgules_donne_les_comptes_du_profil()
        Dim liste As New LISTE_SOCIETES_COMPTES()
        ' The profile is chosen by index or by name. Index 0 (_DEFAULT_) gives CPT1,CPT2,
        ' COMPTABLE gives CPT3, and giving neither yields an empty text.
        Assert.Equal("CPT1,CPT2", liste.RecupListeComptesAvecVirgules(0))
        Assert.Equal("CPT3", liste.RecupListeComptesAvecVirgules(, "COMPTABLE"))
        Assert.Equal("", liste.RecupListeComptesAvecVirgules())
    End Sub

    <Fact>
    Public Sub RecupListeSocietesAvecVirgules_donne_les_societes_du_profil()
        Dim liste As New LISTE_SOCIETES_COMPTES()
        Assert.Equal("SOC1,SOC2", liste.RecupListeSocietesAvecVirgules(, "_DEFAULT_"))
        ' Index 1 is COMPTABLE, the second profile added.
        Assert.Equal("SOC3", liste.RecupListeSocietesAvecVirgules(1))
    End Sub

    <Fact>
    Public Sub Configuration_enregistree_dans_un_dossier_absent_l_echec_remonte_a_l_appelant()
        ' The GUID-named folder is not created, so the write fails. The exception reaches the
        ' caller and no file is left behind.
        ConfigXMLSe.FichierConfig = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString(), "Config.XML")
        Assert.Throws(Of DirectoryNotFoundException)(Sub() ConfigXMLSe.Serialize(Nothing, False))
        Assert.False(File.Exists(ConfigXMLSe.FichierConfig))
    End Sub

    <Fact>
    Public Sub La_signature_du_fichier_de_configuration_detecte_une_modification()
        ConfigXMLSe.CLE = "CLE-PROFIL"
        ' Serialize called with no arguments writes a file that passes the CONFIG_SE signature
        ' check and keeps CLE as set.
        ConfigXMLSe.Serialize()
        Assert.True(GestionFichierXMLComparerHashingConfigXML(strFichier, "CONFIG_SE"))
        Dim relu As New XMLFile(strFichier)
        Assert.Equal("CLE-PROFIL", relu.GetElementValue("CONFIG_SE", "CLE", 0))

        ' Only the serial number text is changed and no new signature is written, so the same
        ' check must now fail.
        File.WriteAllText(strFichier, File.ReadAllText(strFichier).Replace("SERIE-TEST", "SERIE-AUTRE"))
        Assert.False(GestionFichierXMLComparerHashingConfigXML(strFichier, "CONFIG_SE"))
    End Sub

    <Fact>
    Public Sub Le_jeu_de_donnees_NewDataSet_se_relit_avec_ses_configurations()
        Dim jeu As New NewDataSet()
        jeu.Add(CONFIG_SE.getInstance())
        Dim serialiseur As New XmlSerializer(GetType(NewDataSet))
        Using ecrivain As New StringWriter()
            serialiseur.Serialize(ecrivain, jeu)
            Dim relu = CType(serialiseur.Deserialize(New StringReader(ecrivain.ToString())), NewDataSet)
            Assert.Equal(1, relu.Count)
            ' The SOC_CODE values of the first profile are joined back into SOC1,SOC2. This proves
            ' the nested company collection survived the XmlSerializer round trip.
            Assert.Equal("SOC1,SOC2", relu(0).PROFILSCollection(0).LISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection.Cast(Of SOCIETE_COMPTE)().Select(Function(s) s.SOC_CODE).Aggregate(Function(a, b) a & "," & b))
        End Using
    End Sub
End Class
