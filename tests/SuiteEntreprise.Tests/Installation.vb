''' <summary>
''' An install made for the try: the program's folder is the test's (the suite reads bpeuro.ini and
''' RalreRex.ini beside its exe), Config.XML and the data folder are in a temporary folder. The
''' configuration holds the profiles _DEFAULT_ and COMPTA (every right given, profiles managed or
''' not); the data folder's bases are made blank from their schemas as on a fresh install, with one
''' company. The temporary folder is taken away at the end.
''' </summary>
Public Class Installation
    Implements IDisposable

    Public Const PROFIL As String = "COMPTA"
    Public Const MOT_DE_PASSE As String = "Secret42"
    Public Const SOCIETE As String = "SOCIETE ESSAI"

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "se010_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Donnees As String = Path.Combine(Racine, "Donnees")
    Public ReadOnly Config As String = Path.Combine(Racine, "Config.XML")
    Public ReadOnly Programme As String = Path.GetDirectoryName(GetType(Mainform).Assembly.Location)

    ''' <summary>
    ''' Mono's Application.StartupPath is the folder of the process's first argument: while the
    ''' install lives, the test process is given the program's path, as when the suite is started
    ''' from its folder (it reads images.resources there), and gets its own back at the end.
    ''' </summary>
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function
    Private ReadOnly strArgumentsProcessus As String() = Environment.GetCommandLineArgs()

    ''' <summary>With blnConfiguration False, the folder is left as before a first run: no Config.XML, no bpeuro.ini.</summary>
    Public Sub New(Optional ByVal blnConfiguration As Boolean = True, Optional ByVal blnGestionDesProfils As Boolean = False)
        Directory.CreateDirectory(Racine)
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "Suite Entreprise.exe")})
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("fr-FR")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        File.Delete(Path.Combine(Programme, "bpeuro.ini"))
        ' The update server that the start page asks is this machine's, where none listens: the
        ' page opens without its news at once, as when the bank's server can't be reached.
        File.WriteAllLines(Path.Combine(Programme, "RalreRex.ini"), {"[INTERNET]", "ServeurTurboUpdate=http://127.0.0.1:9/"})
        Dim configuration As CONFIG_SE = CONFIG_SE.getInstance()
        configuration.FichierConfig = Config
        ' The configuration of an earlier test of the process is forgotten, as in a new process.
        configuration.PROFILSCollection = Nothing
        If Not blnConfiguration Then Return

        Directory.CreateDirectory(Donnees)
        ' The folders of the remittances and of the bank files, made beside the data folder at first run.
        Directory.CreateDirectory(Path.Combine(Racine, "AFB"))
        Directory.CreateDirectory(Path.Combine(Racine, "Remises"))
        Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees(Donnees, True, False))
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO SOCIETE (SOC_NOM, SOC_CODEPAYS) VALUES (?, 'FR')"
                cmd.Parameters.AddWithValue("@p0", SOCIETE)
                cmd.ExecuteNonQuery()
            End Using
        End Using

        Dim non As String = TurboDLL.General.Crypter("non")
        configuration.NUM_SERIE = "SERIE-ESSAI-010"
        configuration.GESTION_DES_PROFILS = TurboDLL.General.Crypter(If(blnGestionDesProfils, "oui", "non"))
        configuration.PARAMETRAGE_PAR_ADMINISTRATEUR = non
        configuration.PARTAGE_CONFIG = non
        configuration.SECURISER_CONFIG = non
        configuration.CONFIG_PATH = ""
        configuration.CLE = "CLE-ESSAI"
        configuration.PROFILSCollection = Nothing
        configuration.PROFILSCollection.Add(NouveauProfil("_DEFAULT_", ""))
        configuration.PROFILSCollection.Add(NouveauProfil(PROFIL, MOT_DE_PASSE))
        configuration.Serialize(Config, True)
    End Sub

    ''' <summary>
    ''' Gives the company a bank account (RIB, IBAN and BIC of a French bank) open to the modules of
    ''' the application codes given (NO_EMETTEUR: TPFW, GTVW, GTAW, TRVW, VIREUR, VIRINT, RFT, SCT,
    ''' SDD, B2B, SMR), as FormCompte records it; returns its DOS_CODE.
    ''' </summary>
    Public Function AjouterCompte(ByVal ParamArray strApplications As String()) As Integer
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Donnees, "SE_SOCW.accdb"))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_AGENCE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_BIC, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                    "SELECT SOC_CODE, 'COMPTE COURANT', 'BANQUE ESSAI', 'PARIS', '30004', '00123', '00012345678', '43', 'FR7630004001230001234567843', 'BNPAFRPPXXX', 'EUR', 'FR', 2 FROM SOCIETE"
                Assert.Equal(1, cmd.ExecuteNonQuery())
                cmd.CommandText = "SELECT MAX(DOS_CODE) FROM DOMICILIATION_SOCIETE"
                Dim intCompte As Integer = CInt(cmd.ExecuteScalar())
                cmd.CommandText = "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (?, ?, ?)"
                For Each strApplication As String In strApplications
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@p0", intCompte)
                    cmd.Parameters.AddWithValue("@p1", strApplication)
                    cmd.Parameters.AddWithValue("@p2", If(strApplication = "SDD" OrElse strApplication = "B2B", "FR12ZZZ123456", "123456"))
                    cmd.ExecuteNonQuery()
                Next
                Return intCompte
            End Using
        End Using
    End Function

    Private Function NouveauProfil(ByVal strNom As String, ByVal strMotDePasse As String) As PROFILS
        Dim oui As String = TurboDLL.General.Crypter("oui")
        Dim non As String = TurboDLL.General.Crypter("non")
        Dim p As New PROFILS With {.NOM = strNom, .CHEMINDONNEES = Donnees, .SOCIETE_DEFAUT = "-1",
            .CHEMINAFB = Path.Combine(Racine, "AFB"), .CHEMINREMISES = Path.Combine(Racine, "Remises"),
            .PASSWORD = TurboDLL.General.Crypter(strMotDePasse), .DROITS_ADMINISTRATEUR = oui, .DROITS_MANAGER_RISQUE = non,
            .INTERDIRE_GESTION_CLIENT = non, .INTERDIRE_HISTORIQUE = non}
        Dim a As New AUTORISATIONS With {.ACCES_PORT = oui, .ACCES_VIR = oui, .ACCES_VIREUR = oui, .ACCES_PREL = oui, .ACCES_REL = oui,
            .ACCES_TRANS = oui, .ACCES_SOC = oui, .ACCES_VIRINT = oui, .ACCES_OPESWIFT = oui, .ACCES_SCT = oui, .ACCES_SDD = oui}
        p.AUTORISATIONSCollection.Add(a)
        Return p
    End Function

    ''' <summary>
    ''' Starts the suite as LanceurGeneral.Main does, behind the serial number check: the test's own
    ''' call gives the modules of the serial number (what InitialiserAccesModule would have set for
    ''' a valid one), then the start goes on, through the loading window, to the main window, which
    ''' the answer of the test sees and closes.
    ''' </summary>
    Public Function Demarrer(ByVal modules As Action(Of AccesNumeroSerie), ByVal reponse As Func(Of Form, Boolean), Optional ByVal strArgument As String = Nothing) As Repondeur
        Dim r As New Repondeur(reponse, 120)
        ' The toolbar's items of an earlier start are forgotten, as in a new process: the new main
        ' window makes them again.
        For Each pi As Reflection.PropertyInfo In GetType(Toolbar1).GetProperties(Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            If GetType(DevExpress.XtraBars.BarItem).IsAssignableFrom(pi.PropertyType) OrElse GetType(DevExpress.XtraBars.PopupMenu).IsAssignableFrom(pi.PropertyType) Then pi.SetValue(Nothing, Nothing)
        Next
        ' So are the accounts of a reconciliation that an earlier start validated (its view disposed then).
        GetType(Trésorerie).GetField("dvDomiciliationSociete", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).SetValue(Nothing, Nothing)
        Try
            ' Main's head
            Internet.ActivationTLS()
            Logo.gestionLogo()
            Assert.True(General.TrouverSymbolesSeparateurs())
            General.gfrmFormSkinSuiteEntreprise = New FormSkinSuiteEntreprise
            Dim frmFormTemp As New FormSkinSpecialKrypton
            LanceurGeneral.strModuleALancer = ListeModule.ModulePageDemarrage.ValeurModule
            Assert.True(LanceurGeneral.LanceurGeneralTestPresenceConfiguration())
            TurboDLL.LanceurGeneral.ChargementConfigXML()
            Assert.True(ConfigXMLSe.Deserialize(Nothing, False))
            If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "non" Then
                TurboDLL.General.gblnGestionDesProfilsActivee = False
                General.gblnProfilEnCoursAdministrateur = True
                Dim p As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_"))
                TurboDLL.General.gstrCheminRemises = p.CHEMINREMISES
                TurboDLL.General.gstrCheminAFB = p.CHEMINAFB
                BaseDeDonnees.gstrCheminDonnees = p.CHEMINDONNEES
            Else
                TurboDLL.General.gblnGestionDesProfilsActivee = True
            End If
            TurboDLL.General.gintIdUtilisateur = TurboDLL.General.rnd.Next(0, 1000000000)

            ' Behind the serial number check
            TurboDLL.General.GeneralConstruireDictionnaire()
            If TurboDLL.General.gblnGestionDesProfilsActivee Then
                ' The login, as Main asks it: the answer of the test chooses the profile.
                Dim frmMdp As New FormDemandeMdp(False)
                Assert.Equal(DialogResult.OK, frmMdp.ShowDialog())
                Assert.True(CBool(frmMdp.Tag))
            End If
            Assert.True(General.ComparerHashingConfigXMLSe(False))
            TurboDLL.General.LanceurGeneralMAJPosteAccesModule()
            modules(AccesModule.NumeroSerie)
            General.LireFichierIniBpeuro()
            General.gstrModuleSelectionne = LanceurGeneral.strModuleALancer
            Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees())
            General.gfrmMainForm = New Mainform
            General.gfrmFormDonnees = New FormDonneesFrame2et3
            General.gfrmFormChargement = New FormChargement
            General.gfrmFormChargement.DialogResult = DialogResult.None
            General.gfrmFormChargement.Show()
            While General.gfrmFormChargement.DialogResult = DialogResult.None
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            End While
            LanceurGeneral.strModuleALancer = ListeModule.ModulePageDemarrage.ValeurModule
            Assert.Equal(DialogResult.OK, General.gfrmFormChargement.DialogResult)
            ' The start's argument as Main reads it: /ADMINLANGUES opens the language administration, then the program ends.
            If strArgument = "/ADMINLANGUES" Then
                Dim frmChargement As FormChargement = General.gfrmFormChargement
                LanguesDemarrageAdministrationLangues()
                ' The program ends there, and its loading window with it.
                frmChargement.Close()
            Else
                Application.Run(General.gfrmMainForm)
            End If
        Finally
            r.Dispose()
        End Try
        If r.Erreur IsNot Nothing Then Throw New Exception("Réponse aux fenêtres : " & r.Erreur.Message & " (fenêtres : " & String.Join(", ", r.Fenetres) & " ; messages : " & String.Join(" | ", r.Messages) & ")", r.Erreur)
        Return r
    End Function

    Private Shared ReadOnly actionsInterface As New Concurrent.BlockingCollection(Of Action)
    Private Shared filInterface As Threading.Thread

    ''' <summary>
    ''' Runs the suite's code on its interface thread, one for every test as Windows Forms keeps
    ''' its posting context on the first one. The thread is unnamed and, while it works, in the
    ''' foreground, as Main's thread is (Alerte shows its messages from such a thread directly).
    ''' </summary>
    Public Shared Sub SurLeFilDeLInterface(ByVal action As Action)
        If filInterface Is Nothing Then
            filInterface = New Threading.Thread(Sub()
                                                    For Each a As Action In actionsInterface.GetConsumingEnumerable()
                                                        Threading.Thread.CurrentThread.IsBackground = False
                                                        a()
                                                        Threading.Thread.CurrentThread.IsBackground = True
                                                    Next
                                                End Sub) With {.IsBackground = True}
            filInterface.SetApartmentState(Threading.ApartmentState.STA)
            filInterface.Start()
        End If
        Dim erreur As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using fini As New Threading.ManualResetEventSlim()
            actionsInterface.Add(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         erreur = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                         fini.Set()
                                     End Try
                                 End Sub)
            fini.Wait()
        End Using
        If erreur IsNot Nothing Then erreur.Throw()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BaseDeDonnees.FermetureBasesDeDonnees()
        BaseDeDonnees.PurgeBddMemoire()
        File.Delete(Path.Combine(Programme, "RalreRex.ini"))
        mono_runtime_set_main_args(strArgumentsProcessus.Length, strArgumentsProcessus)
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        Try
            If Directory.Exists(Racine) Then Directory.Delete(Racine, True)
        Catch
        End Try
    End Sub
End Class
