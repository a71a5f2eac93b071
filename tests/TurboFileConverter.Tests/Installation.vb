''' <summary>
''' A fresh installation for each test: Config.XML with the _DEFAULT_ profile on a new data folder
''' (its bases made from the schemas, as at the first start), the bank directories of the
''' programs' folder holding the banks of the test files, and the converter's state as at start.
''' </summary>
Public MustInherit Class Installation
    Implements IDisposable

    Protected ReadOnly strDossier As String = Path.Combine(Path.GetTempPath(), "TurboFileConverter.Tests." & Guid.NewGuid().ToString("N"))
    Protected ReadOnly strDonnees As String = Path.Combine(strDossier, "donnees")

    ' The two banks of the test files: bank code, BIC.
    Protected Const BANQUE_EMETTEUR As String = "30002"
    Protected Const BIC_EMETTEUR As String = "CRLYFRPP"
    Protected Const BANQUE_BENEFICIAIRE As String = "30003"
    Protected Const BIC_BENEFICIAIRE As String = "SOGEFRPP"

    Protected Sub New()
        Directory.CreateDirectory(strDonnees)
        ' The program's log folder, which the converter makes beside its exe at its first report
        ' (here the test host's folder is another one) and where it writes the formatted report.
        Directory.CreateDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "log"))
        ConfigXMLSe.FichierConfig = Path.Combine(strDossier, "Config.XML")
        File.WriteAllText(ConfigXMLSe.FichierConfig, "<CONFIG_SE><PROFILS><NOM>_DEFAULT_</NOM><CHEMINDONNEES>" & strDonnees & "</CHEMINDONNEES></PROFILS></CONFIG_SE>")
        Assert.True(LanceurGeneral.ChargementConfigXML("_DEFAULT_"))
        BaseDeDonnees.gstrCheminDonnees = strDonnees
        Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees(strDonnees, True, False))

        ' The directories of the programs' folder are shared by the tests: emptied, then filled.
        For Each strRequete As String In {"DELETE FROM BANQUE", "DELETE FROM TAILLE_CODE_BANQUE",
                                          "INSERT INTO TAILLE_CODE_BANQUE (CODE_PAYS, TAILLE, BankIdentifierPosition) VALUES ('FR', 5, 5)"}
            Assert.True(ExecuterRequete(strRequete, ListeBDD.SWIFT_BICPlusIBAN, False) >= 0)
        Next
        Assert.True(ExecuterRequete("DELETE FROM LISTE_BIC_SEPA", ListeBDD.BPBICSEPA, False) >= 0)
        Assert.True(ExecuterRequete("DELETE FROM BANQUE", ListeBDD.BPBQUEAG, False) >= 0)
        Assert.True(ExecuterRequete("DELETE FROM AGENCE", ListeBDD.BPBQUEAG, False) >= 0)
        For Each banque As String() In {New String() {BANQUE_EMETTEUR, BIC_EMETTEUR}, New String() {BANQUE_BENEFICIAIRE, BIC_BENEFICIAIRE}}
            ExecuterRequete("INSERT INTO BANQUE (IbanCountryCode, UniqueIbanNationalId, IbanBicCode, UniqueBicCode, ParentBankCode, InstitutionName) VALUES ('" & Crypter("FR") & "', '" & Crypter(banque(0)) & "', '" & Crypter(banque(1)) & "', '" & Crypter(banque(1)) & "', '" & Crypter(banque(0)) & "', '" & Crypter("BANQUE " & banque(0)) & "')", ListeBDD.SWIFT_BICPlusIBAN, False)
            ExecuterRequete("INSERT INTO BANQUE (CODE_BANQUE, NOM_BANQUE, BIC) VALUES ('" & Crypter(banque(0)) & "', 'BANQUE " & banque(0) & "', '" & Crypter(banque(1)) & "')", ListeBDD.BPBQUEAG, False)
            ExecuterRequete("INSERT INTO AGENCE (CODE_BANQUE, CODE_AGENCE, LIBELLE2_AGENCE) VALUES ('" & Crypter(banque(0)) & "', '" & Crypter("00001") & "', 'AGENCE CENTRALE')", ListeBDD.BPBQUEAG, False)
            For Each strSchema As String In {"SCT", "SDD"}
                ExecuterRequete("INSERT INTO LISTE_BIC_SEPA (CODE_BIC, SCHEME, DATE_VALIDITE) VALUES ('" & Crypter(banque(1)) & "', '" & Crypter(strSchema) & "', #1/1/2000#)", ListeBDD.BPBICSEPA, False)
            Next
        Next

        ' The converter as at start (Main opens Bpeuro.ini beside the program first).
        ModuleMain.GBPEuroIni = New GestionDesFichiersIni.GestionFichierIni(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bpeuro.ini"))
        General.NewPivot = New Pivot
        General.gstrFileFrom = "" : General.gstrFileTo = "" : General.gstrFileErr = "" : General.gstrFileBak = ""
        General.gstrFileRapportFormate = "" : General.gstrFileRapportConversion = ""
        General.GblnErreurDetectee = False
        General.gblnCreationCompteAuto = False : General.gintLimitMandat = -1 : General.gintNbMandat = 0
        General.gIntMaxNbLignesCFONB = -1
        General.gblnReferenceMandatManuelle = False : General.gRefMandatManuelle = Nothing
        Assert.True(BaseDeDonnees.OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False))
    End Sub

    ''' <summary>A CFONB record: the texts at their 1-based columns, blanks elsewhere.</summary>
    Protected Shared Function Enregistrement(ByVal intLongueur As Integer, ByVal ParamArray zones() As Object) As String
        Dim chars() As Char = New String(" "c, intLongueur).ToCharArray()
        For i As Integer = 0 To zones.Length - 1 Step 2
            Dim strTexte As String = CStr(zones(i + 1))
            strTexte.CopyTo(0, chars, CInt(zones(i)) - 1, strTexte.Length)
        Next
        Return New String(chars)
    End Function

    ''' <summary>Writes lines to a file of the test folder (CRLF, as the bank files).</summary>
    Protected Function Fichier(ByVal strNom As String, ByVal ParamArray lignes() As String) As String
        Dim strChemin As String = Path.Combine(strDossier, strNom)
        File.WriteAllText(strChemin, String.Join(vbCrLf, lignes) & vbCrLf, Text.Encoding.ASCII)
        Return strChemin
    End Function

    Protected Const NS_PAIN_001_001_03 As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"

    ''' <summary>A pain.001.001.03 file: one batch of two transfers, to each bank of the tests.</summary>
    Protected Function FichierSCTv4(ByVal strNom As String, ByVal decMontant1 As Decimal, ByVal decMontant2 As Decimal, Optional ByVal strBic2 As String = "NOIPFRPP") As String
        Dim strTransfert As String = "<CdtTrfTxInf><PmtId><EndToEndId>{0}</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">{1}</InstdAmt></Amt>" &
            "<CdtrAgt><FinInstnId><BIC>{2}</BIC></FinInstnId></CdtrAgt><Cdtr><Nm>BENEFICIAIRE {0}</Nm></Cdtr><CdtrAcct><Id><IBAN>FR7630003000020009876543217</IBAN></Id></CdtrAcct></CdtTrfTxInf>"
        Dim strXml As String = "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""" & NS_PAIN_001_001_03 & """><CstmrCdtTrfInitn>" &
            "<GrpHdr><MsgId>MSG 0001</MsgId><CreDtTm>2025-01-15T10:00:00</CreDtTm><NbOfTxs>2</NbOfTxs><CtrlSum>" & (decMontant1 + decMontant2).ToString(Globalization.CultureInfo.InvariantCulture) & "</CtrlSum><InitgPty><Nm>SOCIETE EMETTRICE</Nm></InitgPty></GrpHdr>" &
            "<PmtInf><PmtInfId>LOT1</PmtInfId><PmtMtd>TRF</PmtMtd><NbOfTxs>2</NbOfTxs><CtrlSum>" & (decMontant1 + decMontant2).ToString(Globalization.CultureInfo.InvariantCulture) & "</CtrlSum>" &
            "<PmtTpInf><SvcLvl><Cd>SEPA</Cd></SvcLvl><LclInstrm><Cd>TRF</Cd></LclInstrm></PmtTpInf><ReqdExctnDt>2025-01-15</ReqdExctnDt>" &
            "<Dbtr><Nm>SOCIETE EMETTRICE</Nm></Dbtr><DbtrAcct><Id><IBAN>FR7630002000010001234567814</IBAN></Id></DbtrAcct><DbtrAgt><FinInstnId><BIC>" & BIC_EMETTEUR & "</BIC></FinInstnId></DbtrAgt>" &
            String.Format(strTransfert, "E2E1", decMontant1.ToString(Globalization.CultureInfo.InvariantCulture), BIC_BENEFICIAIRE) &
            String.Format(strTransfert, "E2E2", decMontant2.ToString(Globalization.CultureInfo.InvariantCulture), strBic2) &
            "</PmtInf></CstmrCdtTrfInitn></Document>"
        Dim strChemin As String = Path.Combine(strDossier, strNom)
        File.WriteAllText(strChemin, strXml)
        Return strChemin
    End Function

    Protected Shared Function Montants(ByVal strFichier As String) As String()
        Dim doc As New XmlDocument()
        doc.Load(strFichier)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("p", NS_PAIN_001_001_03)
        Return doc.SelectNodes("//p:CdtTrfTxInf/p:Amt/p:InstdAmt", ns).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function

    ''' <summary>
    ''' Runs TurboFileConverter.exe from the command line, as a user or SEv2 does, on this
    ''' installation (its Config.XML beside the program); the exit code and what it wrote.
    ''' </summary>
    Protected Function LancerConvertisseur(ByVal ParamArray args() As String) As Tuple(Of Integer, String)
        BaseDeDonnees.FermetureBasesDeDonnees()
        Dim strDossierProgramme As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(ConfigXMLSe.FichierConfig, Path.Combine(strDossierProgramme, "Config.XML"), True)
        Try
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(strDossierProgramme, "TurboFileConverter.exe") & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = strDossier}
            info.EnvironmentVariables("MONO_IOMAP") = "all"
            Using p As Process = Process.Start(info)
                Dim strSortie As String = p.StandardOutput.ReadToEnd()
                Assert.True(p.WaitForExit(60000))
                Return Tuple.Create(p.ExitCode, strSortie)
            End Using
        Finally
            File.Delete(Path.Combine(strDossierProgramme, "Config.XML"))
        End Try
    End Function

    ''' <summary>The last conversion report of the program (log\RapportDeConversion.txt).</summary>
    Protected Shared Function RapportDeConversion() As String
        Dim strRapport As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "log", "RapportDeConversion.txt")
        Return If(File.Exists(strRapport), File.ReadAllText(strRapport), "")
    End Function

    ''' <summary>The entries of the conversion report kept by the pivot, one a line (for the failure messages).</summary>
    Protected Shared Function RapportPivot() As String
        Return String.Join(vbLf, NewPivot.Rapport.Select(Function(e) e.Contenu))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        BaseDeDonnees.PurgeBddMemoire()
        BaseDeDonnees.FermetureBasesDeDonnees()
        Try
            Directory.Delete(strDossier, True)
        Catch
        End Try
    End Sub

End Class
