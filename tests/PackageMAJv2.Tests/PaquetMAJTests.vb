' Runs PaquetMAJ.exe against a fresh installation built for each test and then checks what the run
' left behind. Each test first seeds the program folder and profile folders, and where needed
' writes a Config.XML that lists those folders. It then calls Lancer and reads the results back as
' files, ini lines and Access query results through the Installation helpers. Empreintes captures
' a folder's contents by hash, so that a second run can be shown to leave up-to-date bases byte
' for byte unchanged.
Imports System.Security.Cryptography

''' <summary>
''' PaquetMAJ.exe started as 010 starts it (no argument, from the program's folder), on installs
''' made for each test; what it leaves in the program's folder and the data folders is read after.
''' </summary>
Public Class PaquetMAJTests

    ''' <summary>
    ''' Maps each file name directly in the folder to the Base64 SHA-256 of its bytes. Subfolders
    ''' are not read, because GetFiles is called without a search option. Two maps are equal only
    ''' when the same files exist with the same contents, so any added, removed or rewritten file
    ''' shows up.
    ''' </summary>
    Private Shared Function Empreintes(ByVal strDossier As String) As Dictionary(Of String, String)
        Using sha As SHA256 = SHA256.Create()
            ' ToDictionary runs at once, inside the Using, so the single SHA256 instance is used
            ' for every file before it is disposed. A lazy query returned from here would hash
            ' with a disposed object.
            Return Directory.GetFiles(strDossier).ToDictionary(Function(f) Path.GetFileName(f), Function(f) Convert.ToBase64String(sha.ComputeHash(File.ReadAllBytes(f))))
        End Using
    End Function

    <Fact>
    Public Sub MAJDesDifferentsFichiers_DossiersRapportTurboratingDesignXsd3EtDonnees()
        ' Disposing the installation at the end of the Using removes what the test created,
        ' including when an assertion fails.
        Using inst As New Installation()
            ' The previous report (with js/main.js) and a schema file already in xsd3.
            Dim strMainJs As String = Path.Combine(inst.Programme, "rapportturborating", "js", "main.js")
            ' The directory must exist before WriteAllText, which does not create missing folders.
            Directory.CreateDirectory(Path.GetDirectoryName(strMainJs))
            ' main.js is planted so the run can be shown to replace the report folder rather than
            ' merge into it.
            File.WriteAllText(strMainJs, "ancien rapport")
            Dim strXsdPresent As String = Path.Combine(inst.Programme, "xsd3", "modele.xsd")
            Directory.CreateDirectory(Path.GetDirectoryName(strXsdPresent))
            ' This file exists before the run, so its content can show whether xsd3 entries are
            ' overwritten.
            File.WriteAllText(strXsdPresent, "schéma déjà là")

            ' Lancer starts the program the way the class summary describes, and everything
            ' checked below is read after it returns.
            inst.Lancer()

            ' DOSSIER RAPPORT TURBORATING: the new report, without js/main.js; the archive removed.
            Assert.True(File.Exists(Path.Combine(inst.Programme, "rapportturborating", "index.html")))
            ' If the old file were still there, the new report would have been added next to the
            ' old one instead of replacing it.
            Assert.False(File.Exists(strMainJs))
            Assert.False(File.Exists(Path.Combine(inst.Programme, "rapportturborating", "rapport.zip")))
            ' DOSSIER DESIGN: the layout model in Design and in Design\Defaut.
            For Each strDossier As String In {Path.Combine(inst.Programme, "Design"), Path.Combine(inst.Programme, "Design", "Defaut")}
                ' The same layout marker is expected in both the Design folder and its Defaut
                ' subfolder.
                Assert.Contains("<NavBarLayout", File.ReadAllText(Path.Combine(strDossier, "nbcModulesFrame1.xml")))
            Next
            ' DOSSIER XSD3: written only when missing.
            Assert.True(File.Exists(Path.Combine(inst.Programme, "xsd3", "modele.dtd")))
            ' The text written before the run is unchanged, so an existing schema is kept while a
            ' missing one (modele.dtd) is added.
            Assert.Equal("schéma déjà là", File.ReadAllText(strXsdPresent))
            ' DOSSIER DONNEES: the program's own data folder gets the bases and the letter it lacks.
            Dim strBases As String = Path.Combine(inst.Programme, "Donnees", "Bases")
            ' Valeurs returns the query's rows as strings, so the array must hold exactly one row
            ' with this version number.
            Assert.Equal({"2"}, Installation.Valeurs(Path.Combine(strBases, "SE_SEPA_DD.accdb"), "SELECT NUM_VERSION FROM VERSION"))
            Assert.Equal({"1"}, Installation.Valeurs(Path.Combine(strBases, "SE_LOGW.accdb"), "SELECT NUM_VERSION FROM VERSION"))
            ' Only the RTF header is checked: the letter must be a real RTF document, not the
            ' placeholder text the other test writes.
            Assert.StartsWith("{\rtf1", File.ReadAllText(Path.Combine(strBases, "LettreMigration.rtf")))
            ' The ini file, and no obsolete bank code found.
            Assert.Contains("CHGT_NUMERO_SERIE=TRUE", inst.Ini("bpeuro.ini"))
            Assert.Contains("ServeurTurboUpdate=https://update.example/se2/TurboUpdate/", inst.Ini("bpeuro.ini"))
            Assert.Contains("CODEBANQUE_OBSOLETE=FALSE", inst.Ini("bpeuro.ini"))
        End Using
    End Sub

    <Fact>
    Public Sub MAJDesDonnees_BasesDeChaqueProfilALaNouvelleStructure_UneBaseAJourLaisseeTelleQuelle()
        Using inst As New Installation()
            ' Old-version profile folders are built under the installation; the second one gets
            ' the extra argument {"SE_PaysDevise"}.
            Dim strProfil1 As String = inst.DossierAncienneVersion("Donnees1")
            Dim strProfil2 As String = inst.DossierAncienneVersion("Donnees2", {"SE_PaysDevise"})
            ' Both folders are listed in the local configuration so the program treats each one as
            ' a profile to update.
            Installation.EcrireConfig(inst.Config, {strProfil1, strProfil2})

            inst.Lancer()

            ' Nouveau Pays/Devise, in each profile.
            For Each strDossier As String In {strProfil1, strProfil2}
                Dim strPaysDevise As String = Path.Combine(strDossier, "SE_PaysDevise.accdb")
                ' The ordered list must match exactly, so a missing or extra currency fails the
                ' test, not only a wrong one.
                Assert.Equal({"CDF", "CNY", "EUR", "RON"}, Installation.Valeurs(strPaysDevise, "SELECT DEV_ISO_DEVISE FROM DEVISE ORDER BY DEV_ISO_DEVISE"))
                ' Joins PAYS to DEVISE on ID_DEVISE and yields "country ISO, space, currency
                ' label". Two rows are expected, which checks both the country rows and their link
                ' to the right currency.
                Assert.Equal({"CD FRANC CONGOLAIS", "FR EURO"}, Installation.Valeurs(strPaysDevise, "SELECT PAYS.DEV_ISO_PAYS & ' ' & DEVISE.DEV_INTITULE_DEVISE FROM PAYS, DEVISE WHERE PAYS.ID_DEVISE = DEVISE.ID_DEVISE ORDER BY PAYS.DEV_ISO_PAYS"))
            Next
            ' ServeurSwift: the SWIFT tables; the EBICS URL, the B2B format of bank 30003 and the
            ' statement format of the server at palatine corrected.
            Dim strEtew As String = Path.Combine(strProfil1, "SE_ETEW.accdb")
            ' Tables lists the base's table names, so this checks that the SWIFT tables were
            ' created.
            Assert.Contains("SERV_SWIFT", Installation.Tables(strEtew))
            Assert.Contains("OPE_SWIFT", Installation.Tables(strEtew))
            Assert.Contains("https://www.ebics.bpce.fr", Installation.Valeurs(strEtew, "SELECT URL FROM SERV_EBICS"))
            ' The old EBICS URL must be gone as well as the new one being present, so the entry is
            ' replaced and not duplicated.
            Assert.DoesNotContain("https://ebics.natixis.com", Installation.Valeurs(strEtew, "SELECT URL FROM SERV_EBICS"))
            ' A one-element array means the table holds a single row, and its format was
            ' corrected.
            Assert.Equal({"pain.008.001.02.sdd"}, Installation.Valeurs(strEtew, "SELECT FILE_FORMAT FROM CORRESPONDANCE_OPE"))
            Assert.Equal({"camt.xxx.cfonb120.stm"}, Installation.Valeurs(strEtew, "SELECT FILE_FORMAT FROM OPE_EBICS"))
            ' SE_SEPA_DD in version 1 and SE_LOGW in version 0 replaced by the bases carried.
            Assert.Equal({"2"}, Installation.Valeurs(Path.Combine(strProfil1, "SE_SEPA_DD.accdb"), "SELECT NUM_VERSION FROM VERSION"))
            ' The replacement base arrives empty: none of the old base's domiciliation rows
            ' survive.
            Assert.Empty(Installation.Valeurs(Path.Combine(strProfil1, "SE_SEPA_DD.accdb"), "SELECT DOD_IBAN FROM DOMICILIATION_DESTINATAIRE"))
            Assert.Equal({"1"}, Installation.Valeurs(Path.Combine(strProfil1, "SE_LOGW.accdb"), "SELECT NUM_VERSION FROM VERSION"))

            ' Started again on bases now up to date: each one stays as it is, and the migrations
            ' done stay recorded.
            Dim empreintes1 As Dictionary(Of String, String) = Empreintes(strProfil1)
            Dim empreintes2 As Dictionary(Of String, String) = Empreintes(strProfil2)
            ' The hashes were taken after the first run. A second run on bases already up to date
            ' must leave every top-level file in both profiles identical.
            inst.Lancer()
            Assert.Equal(empreintes1, Empreintes(strProfil1))
            Assert.Equal(empreintes2, Empreintes(strProfil2))
            ' Single throws if there is no MIGRATION= line or more than one, so the run must also
            ' keep that key unique.
            Dim strMigration As String = inst.Ini("bpeuro.ini").Single(Function(l) l.StartsWith("MIGRATION="))
            For Each strMigrationFaite As String In {"16607", "11907", "pala2"}
                ' Only substring containment is checked, so the order and separators of the
                ' recorded migrations are free.
                Assert.Contains(strMigrationFaite, strMigration)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PartageConfig_Oui_ProfilsDeLaConfigurationEnReseau()
        Using inst As New Installation()
            Dim strLocal As String = inst.DossierAncienneVersion("DonneesLocales", {"SE_PaysDevise"})
            Dim strReseau As String = inst.DossierAncienneVersion("DonneesReseau", {"SE_PaysDevise"})
            ' A second Config.XML, in its own folder, lists only the network profile, and the
            ' local configuration points to it.
            Dim strConfigReseau As String = Path.Combine(inst.Racine, "Reseau", "Config.XML")
            Installation.EcrireConfig(strConfigReseau, {strReseau})
            ' PARTAGE_CONFIG as 010 writes it when the configuration is shared.
            Installation.EcrireConfig(inst.Config, {strLocal}, TurboDLL.General.Crypter("oui"), strConfigReseau)

            ' With the shared flag set to encrypted "oui", the profiles come from the network
            ' Config.XML, not from the local one.
            inst.Lancer()

            ' CNY appears only in a migrated Pays/Devise base, so it shows which of the two
            ' profiles the run updated.
            Assert.Contains("CNY", Installation.Valeurs(Path.Combine(strReseau, "SE_PaysDevise.accdb"), "SELECT DEV_ISO_DEVISE FROM DEVISE"))
            Assert.DoesNotContain("CNY", Installation.Valeurs(Path.Combine(strLocal, "SE_PaysDevise.accdb"), "SELECT DEV_ISO_DEVISE FROM DEVISE"))
        End Using
    End Sub

    <Fact>
    Public Sub PartageConfig_Non_ProfilsDuConfigXMLLocal()
        Using inst As New Installation()
            Dim strLocal As String = inst.DossierAncienneVersion("DonneesLocales", {"SE_PaysDevise"})
            Dim strReseau As String = inst.DossierAncienneVersion("DonneesReseau", {"SE_PaysDevise"})
            Dim strConfigReseau As String = Path.Combine(inst.Racine, "Reseau", "Config.XML")
            Installation.EcrireConfig(strConfigReseau, {strReseau})
            ' The same setup with encrypted "non": the network file is still referenced, but the
            ' local profile list must be used instead.
            Installation.EcrireConfig(inst.Config, {strLocal}, TurboDLL.General.Crypter("non"), strConfigReseau)

            inst.Lancer()

            Assert.Contains("CNY", Installation.Valeurs(Path.Combine(strLocal, "SE_PaysDevise.accdb"), "SELECT DEV_ISO_DEVISE FROM DEVISE"))
            ' The network base keeps its old content, so the referenced file was ignored.
            Assert.DoesNotContain("CNY", Installation.Valeurs(Path.Combine(strReseau, "SE_PaysDevise.accdb"), "SELECT DEV_ISO_DEVISE FROM DEVISE"))
        End Using
    End Sub

    <Fact>
    Public Sub MigrationEbicsFusionBanque_ServeurDuCode12939CopieSous16607_DomiciliationsRenommees()
        Using inst As New Installation()
            Dim strDonnees As String = inst.DossierAncienneVersion("Donnees")
            Installation.EcrireConfig(inst.Config, {strDonnees})

            inst.Lancer()

            ' The server of bank 12939 copied for 16607, with its profile and its URL.
            Dim strEtew As String = Path.Combine(strDonnees, "SE_ETEW.accdb")
            ' The parameter is positional, matching the ? placeholder. Exactly one server must
            ' exist under code 16607, so a second run or a double copy would fail.
            Dim dtServeurs As DataTable = Installation.Lire(strEtew, "SELECT ID_SERVEUR, NOM_SERVEUR, LOGIN_CONFIRMATION FROM SERVEUR WHERE CODE_BANQUE = ?", "16607")
            Assert.Equal(1, dtServeurs.Rows.Count)
            Assert.Equal("BANQUE A1_MIGRATION0", dtServeurs.Rows(0)("NOM_SERVEUR"))
            Assert.Equal("CLIENT", dtServeurs.Rows(0)("LOGIN_CONFIRMATION"))
            ' The new server's ID connects it to the profile and URL rows copied along with it.
            Dim intNouveau As Integer = CInt(dtServeurs.Rows(0)("ID_SERVEUR"))
            Dim dtProfil As DataTable = Installation.Lire(strEtew, "SELECT PARTNERID, USERID, CERT_AUTH_CONFIG, CERT_ENCR_CONFIG FROM SERV_EBICS_PROFIL WHERE ID_SERVEUR = ?", intNouveau)
            Assert.Equal(1, dtProfil.Rows.Count)
            ' The certificate field is null in the base (checked next), yet Texte gives "" for it,
            ' so Texte turns DBNull into an empty string.
            Assert.Equal({"PARTENAIRE", "UTILISATEUR", "PKCS12;cle.p12", ""}, Installation.Texte(dtProfil.Rows(0)))
            Assert.True(IsDBNull(dtProfil.Rows(0)("CERT_ENCR_CONFIG")))
            ' URL and PROFIL_T_RETOUR are joined with a space in the query. The result "... 2"
            ' checks both fields of the single row for the new server.
            Assert.Equal({"https://ebics.banque-a.example 2"}, Installation.Valeurs(strEtew, "SELECT URL & ' ' & PROFIL_T_RETOUR FROM SERV_EBICS WHERE ID_SERVEUR = ?", intNouveau))
            ' The account of bank 12939 takes the name and address of the merged bank.
            Dim dtCompte As DataTable = Installation.Lire(Path.Combine(strDonnees, "SE_SOCW.accdb"), "SELECT DOS_BANQUE, DOS_SIEGE, DOS_AD1, DOS_AD2, DOS_CB FROM DOMICILIATION_SOCIETE")
            ' DOS_SIEGE is the two address lines joined by a space: "1 RUE EXEMPLE" + " " + "00001
            ' VILLE A". DOS_CB stays 12939, so only the name and address change. Only the first
            ' row is read.
            Assert.Equal({"BANQUE A", "1 RUE EXEMPLE 00001 VILLE A", "1 RUE EXEMPLE", "00001 VILLE A", "12939"}, Installation.Texte(dtCompte.Rows(0)))
            ' Detection_CodeBanque_Obsolete: the beneficiary still at bank 11907.
            Assert.Contains("CODEBANQUE_OBSOLETE=TRUE", inst.Ini("bpeuro.ini"))
        End Using
    End Sub

    <Fact>
    Public Sub LettreMigration_RemplaceeSeulementSiEcriteAvantLe26112012()
        Using inst As New Installation()
            ' These folders hold no bases, only the letter, so this test is about the letter
            ' alone.
            Dim strAncienne As String = Path.Combine(inst.Racine, "Donnees1")
            Dim strRecente As String = Path.Combine(inst.Racine, "Donnees2")
            ' Both folders start with the same client text and differ only by the file's
            ' last-write time.
            For Each strDossier As String In {strAncienne, strRecente}
                Directory.CreateDirectory(strDossier)
                File.WriteAllText(Path.Combine(strDossier, "LettreMigration.rtf"), "lettre du client")
            Next
            ' The two times fall one day before the cutoff in the test's name and on the cutoff
            ' day itself. So the boundary day counts as recent and is kept.
            File.SetLastWriteTime(Path.Combine(strAncienne, "LettreMigration.rtf"), New Date(2012, 11, 25))
            File.SetLastWriteTime(Path.Combine(strRecente, "LettreMigration.rtf"), New Date(2012, 11, 26))
            Installation.EcrireConfig(inst.Config, {strAncienne, strRecente})

            inst.Lancer()

            ' The older letter is replaced with the RTF shipped by the package.
            Assert.StartsWith("{\rtf1", File.ReadAllText(Path.Combine(strAncienne, "LettreMigration.rtf")))
            ' The letter dated on the cutoff keeps the client's text exactly.
            Assert.Equal("lettre du client", File.ReadAllText(Path.Combine(strRecente, "LettreMigration.rtf")))
        End Using
    End Sub

    <Fact>
    Public Sub LogoIni_Logo12SansNomProduit_ValeursDuProduitEcrites()
        Using inst As New Installation()
            ' The starting logo.ini has only a section header and Logo=12, with no product name
            ' keys.
            File.WriteAllText(Path.Combine(inst.Programme, "logo.ini"), "[LOGO]" & vbCrLf & "Logo=12" & vbCrLf)

            inst.Lancer()

            ' Each expected key must be present as an exact, whole line.
            Dim strLogo As String() = inst.Ini("logo.ini")
            Assert.Contains("NomProduit=Gestion Flux Banque Exemple", strLogo)
            Assert.Contains("AfficherLogoTurbo=False", strLogo)
            Assert.Contains("ThemeProduit=Seven Classic", strLogo)
        End Using
    End Sub

End Class
